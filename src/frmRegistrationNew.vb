Imports CISPLLicense
Imports Newtonsoft.Json
''' <summary>
''' Windows form that shows, activates, surrenders and imports product licenses, keeping the
''' RegistrationDetails table and the shared license globals (LicenseUserId, LicenseSiteKey,
''' LicenseFY, LicenseLocation, LicenseType and others) in step. On load it fills its fields from
''' those globals and lists every stored registration in the grid by decrypting each row's
''' LicenseKey with that row's SiteKey. Importing reads an encrypted license file, decrypts it with
''' the server-bound site key, updates the globals and fields, and then updates or inserts the
''' matching table row. Surrendering calls the registration API and deletes the local row only when
''' the API reports success.
''' </summary>
Public Class frmRegistrationNew

    Private Shared m_FormDefInstance As frmRegistrationNew
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Lazily creates the single shared form instance, and makes a new one whenever the previous
    ''' instance has been disposed (for example after the form was closed). The initializing flag is
    ''' raised only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As frmRegistrationNew
        Get
            If m_FormDefInstance Is Nothing OrElse m_FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_FormDefInstance = New frmRegistrationNew()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_FormDefInstance
        End Get
        Set(ByVal value As frmRegistrationNew)
            m_FormDefInstance = value
        End Set
    End Property

    Private strServerBondSiteKey As String
    ''' <summary>
    ''' Holds the first four characters of the first entry in frmAssesseeIndex.cboFY, evaluated when
    ''' the instance is constructed. Construction therefore needs that combo to hold at least one
    ''' item.
    ''' </summary>
    Private strProductAY As String = Microsoft.VisualBasic.Left(frmAssesseeIndex.cboFY.Items(0).ToString, 4)

    ''' <summary>
    ''' Doubles each single quote so values can sit inside the quoted SQL literals built below, e.g.
    ''' a'b becomes a''b.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Shows the current global license values, chooses the server PC name and fills the grid. An
    ''' error while loading the grid is shown in a message box so the form still opens.
    ''' </summary>
    Private Sub frmRegistrationNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.KeyPreview = True

        TextBackColor(Panel1)
        TextBackColor(GroupBox1)
        TextBackColor(GroupBox2)
        TextBackColor(Me)

        txtLicenseComputer.Text = Environment.MachineName

        ' Kept for the import handler, which uses it as the decryption key for license files.
        strServerBondSiteKey = LicenseKey.GetServerBoundSiteKey

        txtRegisteredUserID.Text = LicenseUserId
        txtRegisteredSiteKey.Text = LicenseSiteKey
        txtLicenseProductName.Text = LicenseProductName
        txtLicenseAY.Text = LicenseFY
        txtLicenseLocation.Text = LicenseLocation

        ' Uses the ServerPCName application setting when one exists; otherwise it falls back to
        ' this machine's name in upper case. The import handler repeats the same rule.
        If dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'").Length > 0 Then
            txtServerPCName.Text = dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'")(0)("KeyValue")
        Else
            txtServerPCName.Text = UCase(SystemInformation.ComputerName)
        End If

        txtLocation.Text = LicenseLocation
        txtSiteKey.Text = LicenseKey.GetServerBoundSiteKey
        txtPassword.Text = LicensePWD

        ' Places GroupBox2 exactly over GroupBox3 so they share one area.
        GroupBox2.Location = GroupBox3.Location
        GroupBox2.Size = GroupBox3.Size

        Try
            loadLicenseProductDetails()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All activation work, including the online check, is handed to clsLicenseDtls using the
    ''' values currently typed in the fields.
    ''' </summary>
    Private Sub btnActivateLicense_Click(sender As Object, e As EventArgs) Handles btnActivateLicense.Click

        Dim isPasswordSaved As Boolean = False

        Dim oRegon As New clsLicenseDtls
        oRegon.CheckOnlineLicense(txtRegisteredUserID.Text, txtPassword.Text, txtSiteKey.Text, txtLocation.Text, txtServerPCName.Text, txtLicenseComputer.Text, True, isPasswordSaved)

    End Sub

    ''' <summary>
    ''' The password must be non-empty before the API is called. The local row is deleted using the
    ''' registered user, location and site key fields, not the editable ones, and only when the API
    ''' reports success.
    ''' </summary>
    Private Sub btnSurrenderLicense_Click(sender As Object, e As EventArgs) Handles btnSurrenderLicense.Click

        Me.Cursor = Cursors.WaitCursor
        Try

            If String.IsNullOrEmpty(txtPassword.Text) Then
                MsgBox("Please enter valid password")
                ' Resets the cursor here because Exit Sub skips the reset at the end.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Dim oTxnResp As TxnResp
            oTxnResp = RegistrationApi.SurrenderLicense(txtRegisteredUserID.Text, txtPassword.Text, ApiProductName, txtRegisteredSiteKey.Text, txtLicenseLocation.Text)

            If oTxnResp.isSuccess Then
                strsql = "Delete From RegistrationDetails Where UserID='" & SqlText(txtRegisteredUserID.Text) & "' And UserLocation ='" & SqlText(txtLicenseLocation.Text) & "' And SiteKey ='" & SqlText(txtRegisteredSiteKey.Text) & "'"
                RunSql(strsql)

                ShowMessage("License Surrendered Successfully")
            Else
                MsgBox(oTxnResp.ErrorCode & " - " & oTxnResp.txnOutCome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the password reset page in the default browser, passing the registered user ID as a
    ''' query parameter.
    ''' </summary>
    Private Sub btnResetPassword_Click(sender As Object, e As EventArgs) Handles btnResetPassword.Click
        Try
            System.Diagnostics.Process.Start("https://crm.vendor.example/CRM/CrmResetPassword?UserID=" & txtRegisteredUserID.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnImportLicense_Click(sender As Object, e As EventArgs) Handles btnImportLicense.Click

        ' Resolved before the dialog opens. It is stored as LicenseComputerName and shown as the
        ' server PC name.
        Dim strComputer As String
        If dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'").Length > 0 Then
            strComputer = dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'")(0)("KeyValue")
        Else
            strComputer = UCase(SystemInformation.ComputerName)
        End If

        Me.Cursor = Cursors.WaitCursor
        strsql = "Select * from RegistrationDetails"
        ' Loaded before the file is chosen; it is used only to decide whether to update or insert.
        Dim dtRegster As DataTable = GetTable(strsql)

        Dim ofd As OpenFileDialog = New OpenFileDialog
        ofd.Filter = "All Files (*.json)|*.json"

        If ofd.ShowDialog() = DialogResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim oRegDet As RegistrationDetails = New RegistrationDetails
        oRegDet = JsonConvert.DeserializeObject(Of RegistrationDetails)(System.IO.File.ReadAllText(ofd.FileName))

        ' Nothing happens when the file deserializes to nothing or carries no encrypted detail.
        ' Only the cursor is reset.
        If Not IsNothing(oRegDet) AndAlso Not String.IsNullOrEmpty(oRegDet.EncLicDetail) Then
            Dim decSiteKey As String = strServerBondSiteKey

            Dim oLicDetail As LicenseDetailsV2 = Nothing
            Try
                ' Skips the first three characters of the stored text before AES decryption with
                ' the server-bound key. If decryption or parsing fails, the error is shown and
                ' oLicDetail stays Nothing, so nothing below runs.
                oLicDetail = JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(oRegDet.EncLicDetail.Substring(3), decSiteKey))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Dim flgFYAY As Boolean = False

            If Not IsNothing(oLicDetail) Then

                txtRegisteredUserID.Text = oRegDet.UserId
                LicenseUserId = oRegDet.UserId
                txtRegisteredSiteKey.Text = decSiteKey
                LicenseSiteKey = txtRegisteredSiteKey.Text
                txtLicenseProductName.Text = oLicDetail.PN
                txtLicenseAY.Text = oLicDetail.Ver

                If LicenseFY <> oLicDetail.Ver Then flgFYAY = True

                LicenseFY = oLicDetail.Ver

                txtLicenseLocation.Text = oLicDetail.LO

                LicenseLocation = oLicDetail.LO

                If oLicDetail.IsLicenseBlocked = True Then
                    chkIsLicenseBlocked.Checked = True
                    IsLicenseBlocked = True
                Else
                    chkIsLicenseBlocked.Checked = False
                    IsLicenseBlocked = False
                End If

                If oLicDetail.IsMultiuser = True Then
                    chkMultiuser.Checked = True
                Else
                    chkMultiuser.Checked = False
                End If

                ' Both txtLicenseAY and LicenseFY were just set from Ver, so the first test holds
                ' whenever the license is not blocked. A blocked license falls through to Demo
                ' with DEMO_ACTIVE. An active license gets LIC_VERSION only for one specific
                ' product name and DEMO_EXPIRED for any other.
                If ((txtLicenseAY.Text >= LicenseFY) And IsLicenseBlocked = False) Then
                    txtLicenseStatus.Text = "Active"

                    If txtLicenseProductName.Text = "GalreRen Challan" Then
                        LicenseType = License_Type.LIC_VERSION
                    Else
                        LicenseType = License_Type.DEMO_EXPIRED
                    End If
                ElseIf ((txtLicenseAY.Text = CStr(Val(LicenseFY) - 1)) And IsLicenseBlocked = False) Then
                    txtLicenseStatus.Text = "Active"
                    If txtLicenseProductName.Text = "GalreRen Challan" Then
                        LicenseType = License_Type.LIC_VERSION
                    Else
                        LicenseType = License_Type.DEMO_EXPIRED
                    End If
                Else
                    txtLicenseStatus.Text = "Demo"
                    LicenseType = License_Type.DEMO_ACTIVE
                End If

                txtServerPCName.Text = strComputer

                txtLicenseComputer.Text = Environment.MachineName
                LicenseSiteKeyComputerName = Environment.MachineName

                txtSiteKey.Text = decSiteKey
                txtLocation.Text = oLicDetail.LO

                ' A row counts as existing when UserID, UserLocation and SiteKey all match. An
                ' update refreshes the computer names, key and flags but leaves the stored
                ' password as is. An insert also stores the password currently typed in the field.
                If dtRegster.Select("UserID ='" & SqlText(txtRegisteredUserID.Text) & "' And UserLocation='" & SqlText(LicenseLocation) & "' And SiteKey='" & SqlText(LicenseSiteKey) & "'").Length > 0 Then
                    strsql = "Update RegistrationDetails Set LicenseComputerName ='" & SqlText(strComputer) & "', SiteKeyComputerName='" & SqlText(Environment.MachineName) & "', LicenseKey='" & SqlText(oRegDet.EncLicDetail) & "', BlockLicense=" & IIf(oLicDetail.IsLicenseBlocked = True, 1, 0) & ", IsMultiuser =" & IIf(oLicDetail.IsMultiuser = True, 1, 0) & " Where UserID ='" & SqlText(txtRegisteredUserID.Text) & "' And UserLocation='" & SqlText(LicenseLocation) & "' And SiteKey='" & SqlText(LicenseSiteKey) & "'"
                Else
                    strsql = "Insert into RegistrationDetails(UserID,UserLocation,UserPassword,LicenseComputerName,SiteKeyComputerName,SiteKey,LicenseKey,BlockLicense,IsMultiuser) " &
                          "Values ('" & SqlText(txtRegisteredUserID.Text) & "','" & SqlText(LicenseLocation) & "','" & SqlText(txtPassword.Text) & "','" & SqlText(strComputer) & "','" & SqlText(Environment.MachineName) & "','" & SqlText(decSiteKey) & "','" & SqlText(Trim(oRegDet.EncLicDetail)) & "'," & IIf(oLicDetail.IsLicenseBlocked = True, 1, 0) & "," & IIf(oLicDetail.IsMultiuser = True, 1, 0) & ")"
                End If

                RunSql(strsql)
                Me.Cursor = Cursors.WaitCursor
                MsgBox("License File Imported Successfully")
            End If
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Lists every stored registration in the grid. A row whose key cannot be decrypted or parsed
    ''' throws out of the loop, and rows already filled stay shown.
    ''' </summary>
    Private Sub loadLicenseProductDetails()

        strsql = "Select * from RegistrationDetails"
        Dim shtLic As DataTable = GetTable(strsql)

        Dim rowLic As DataRow

        For iRow As Int16 = 0 To shtLic.Rows.Count - 1

            rowLic = shtLic.Rows(iRow)

            Dim oLicDetail As LicenseDetailsV2 = JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(rowLic.Item("LicenseKey").ToString.Substring(3), rowLic.Item("SiteKey").ToString))

            ' Keeps one spare row after the last filled one. With RowCount 2, row 0 leaves it at 2
            ' and row 1 raises it to 3.
            If (iRow >= sprLicenseProduct_Sheet1.RowCount - 1) Then
                sprLicenseProduct_Sheet1.RowCount += 1
            End If

            sprLicenseProduct_Sheet1.Cells(iRow, 0).Text = shtLic.Rows(iRow).Item("UserID").ToString
            sprLicenseProduct_Sheet1.Cells(iRow, 1).Text = oLicDetail.LO
            sprLicenseProduct_Sheet1.Cells(iRow, 2).Text = oLicDetail.PN
            ' Shows the global site key computer name on every row, not a value from the stored
            ' row.
            sprLicenseProduct_Sheet1.Cells(iRow, 3).Text = LicenseSiteKeyComputerName

            ' Cells are written only for true flags; for false flags they are left unchanged.
            If oLicDetail.IsMultiuser = True Then
                sprLicenseProduct_Sheet1.Cells(iRow, 4).Text = "Yes"
            End If
            If oLicDetail.IsLicenseBlocked = True Then
                sprLicenseProduct_Sheet1.Cells(iRow, 5).Text = "Yes"
            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes every registration row without any filter. The grid is emptied, then given two blank
    ''' rows.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If ShowDialogMSG("Are you sure want to delete License detsils.") = DialogResult.Yes Then
            strsql = "Delete from RegistrationDetails"
            RunSql(strsql)
            ShowMessage("Data Deleted Successful..")

            sprLicenseProduct_Sheet1.RowCount = 0
            sprLicenseProduct_Sheet1.RowCount = 2
        End If
    End Sub

    ''' <summary>
    ''' Switches the password field between masked and plain text.
    ''' </summary>
    Private Sub chkShowPwd_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowPwd.CheckedChanged
        If chkShowPwd.Checked = True Then
            txtPassword.PasswordChar = ""
        Else
            txtPassword.PasswordChar = "*"
        End If
    End Sub
End Class
