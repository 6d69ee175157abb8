Imports System.IO
Imports System.Diagnostics
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Xml
Imports System.Text
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Mail


Partial Public Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level state kept for the life of the form; it starts as False and empty strings.
    ''' </summary>
    Dim blnRenewalDoneAndPresent As Boolean = False
    Dim strFileClientPCName As String = ""
    Dim strFileUnlimitedClientFlag As String = ""

    'Required by the Windows Form Designer

    Private Sub picHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelp.Click, picHelpMouseOver.Click
        ' With On Error Resume Next, a failure to start the process is ignored and the click does
        ' nothing visible.
        On Error Resume Next

        ' Passing a URL to explorer opens it with the system's default handler, and MaximizedFocus
        ' asks for a maximised, focused window.
        Shell("explorer https://downloads.vendor.example/Temp/GalreRen%20e-TDS%20Professional.pps", AppWinStyle.MaximizedFocus)



    End Sub

    Private Sub picFaceBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFaceBook.Click
        On Error Resume Next
        Shell("explorer https://www.facebook.com/exampleprofile", AppWinStyle.MaximizedFocus)

    End Sub

    Private Sub picGTalk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGTalk.Click
        On Error Resume Next
        ' Starts the browser from a fixed executable path rather than through explorer. If that
        ' path does not exist on the machine, the error is swallowed by the handler above.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE   https://plus.google.com/000000000000000000000/posts?hl=en", AppWinStyle.MaximizedFocus)


    End Sub

    Public Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' A backup that fails is shown, and the program stays open.
        On Error GoTo L1
        ' Yes backs up and then exits. Cancel leaves the form open. No falls to Case Else and ends
        ' the process.
        Select Case MsgBox("Do you want to take the Backup of GalreRen Challan?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
            Case MsgBoxResult.Yes
                ' The shared connection is closed before copying so the database file is not held
                ' open while DBBackUp reads it. If the backup then fails, the connection stays
                ' closed.
                cnChallan.Close()
                DBBackUp()
                Application.Exit()
            Case MsgBoxResult.Cancel
                ''do nothing
            Case Else
                End
        End Select
L0:
        Exit Sub
L1:
        ' Err.Description holds the message of whichever call in the Yes branch failed.
        MsgBox("Error at frmAssesseeIndex : btnExit_Click" & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Sub

    Private Sub btnExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseHover

    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave

    End Sub

    Private Sub picLiveUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLiveUpdate.Click, picLiveUpdateMouseOver.Click
        ' Versions are compared with plain string inequality, so any difference counts as out of
        ' date, whichever way it differs.
        If strSWversion <> strOnlineVersion Then
            If MsgBox("Your Version in not updated, Do you want to download the Updated Version?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' Placing the handler here means it only covers the Shell call and the rest of the
                ' method.
                On Error Resume Next
                Shell("explorer " & strUpdateLink, AppWinStyle.MaximizedFocus)
            End If
        Else
            MsgBox("Your Software Version Updated. No further action required")
        End If

    End Sub

    Private Sub picAutoBAckup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAutoBAckup.Click, picAutoBackupMouseover.Click

        ' Answering No leaves everything untouched. Yes closes the connection and backs up, but
        ' unlike btnExit this does not exit, so cnChallan remains closed afterwards.
        If MsgBox("You need to close GalreRen Challan Software before starting Backup & Restore Utility.Click Yes to close application Or No to run  backup at later time.", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        cnChallan.Close()
        DBBackUp()

    End Sub

    ''' <summary>
    ''' Reads the backup folder from the settings table row whose KeyName is DBBackupPath. It then
    ''' copies the database file from DBPath into that folder under a name that carries the current
    ''' date.
    ''' </summary>
    Private Sub DBBackUp()
        Dim strDBBackupPath As String

        ' The same Select filter runs twice: once to check that the row exists and once to read
        ' its KeyValue.
        If dsApplicationSetting.Tables(0).Select("KeyName ='DBBackupPath'").Length > 0 Then
            strDBBackupPath = dsApplicationSetting.Tables(0).Select("KeyName ='DBBackupPath'")(0).Item("KeyValue")
        End If

        If Directory.Exists(strDBBackupPath) Then
            ' If the folder exists but the database file does not, nothing is copied and no
            ' message is shown.
            If Directory.Exists(strDBBackupPath) = True _
            And File.Exists(DBPath & "\GalreRen Challan.mdb") = True Then

                Dim strSaveAs As String
                ' Format with "dd MMM yyyy" gives a two-digit day, the abbreviated month name in
                ' the current culture, and a four-digit year. A second backup on the same day
                ' therefore gets the same name.
                strSaveAs = strDBBackupPath & "\GalreRen Challan" & "-" & Format(Date.Now, "dd MMM yyyy") & ".mdb"
                ' The overwrite argument True replaces an existing same-day backup instead of
                ' throwing.
                File.Copy(DBPath & "\GalreRen Challan.mdb", strSaveAs, True)
                ShowMessage("Backup Done SuccessFully in " & strSaveAs)

            End If
        Else
            ShowMessage("Back Path not exitst " & strDBBackupPath)
        End If

    End Sub
    Private Sub timRotateText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timRotateText.Tick
        ' Each tick only pumps pending window messages.
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Posts a SOAP request carrying strPAN to the income tax e-filing jurisdictional AO web
    ''' service. It then reads the reply by node position, filling the surname box or showing a
    ''' returned error.
    ''' </summary>
    Private Sub GetPANDet(ByVal strPAN As String)
        ' create webclient
        Dim client As New WebClient()

        ' set header
        client.Headers.Add("Content-Type", "application/soap+xml;  charset=utf-8")

        Dim strAOPANRequest As String

        ' The envelope is built as text. strPAN is placed between panNum tags exactly as passed,
        ' and the whole string is sent as ASCII bytes.
        strAOPANRequest = "<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:v=""http://incometaxindiaefiling.gov.in/ditws/JurisdictionalAO/v_1_0"">" & Environment.NewLine & _
                            "<soapenv:Header/>" & Environment.NewLine & _
                            "<soapenv:Body>" & Environment.NewLine & _
                            "<v:getJurisdictionalAORequest> " & Environment.NewLine & _
                            "<panNum>" & Environment.NewLine & _
                            "<panNum>" & strPAN & "</panNum>" & Environment.NewLine & _
                            "</panNum>" & Environment.NewLine & _
                            "</v:getJurisdictionalAORequest>" & Environment.NewLine & _
                            "</soapenv:Body>" & Environment.NewLine & _
                            "</soapenv:Envelope>"

        ' create soap envelope
        Dim reqString As Byte() = Encoding.ASCII.GetBytes(strAOPANRequest)

        ' make request
        Dim response As Byte() = client.UploadData("https://incometaxindiaefiling.gov.in/e-FilingWS/ditws/JurisdictionalAOInfo.wsdl", "POST", reqString)

        Dim xmlDoc As New Xml.XmlDocument

        Dim strResponseValue, strResponseName As String
        Dim intCnt As Integer

        ' The reply bytes are decoded as ASCII before parsing, so any non-ASCII byte becomes a
        ' question mark.
        xmlDoc.LoadXml(Encoding.ASCII.GetString(response))

        If xmlDoc.ChildNodes.Count > 0 Then
            ' Walks a fixed path of positions: the document's first child, that node's second
            ' child, then two first-child steps. Each child of the final node is one response
            ' field. A reply with a different shape makes these index lookups throw.
            For intCnt = 0 To xmlDoc.ChildNodes(0).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes.Count - 1

                strResponseValue = xmlDoc.ChildNodes(0).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes(intCnt).InnerText
                strResponseName = xmlDoc.ChildNodes(0).ChildNodes(1).ChildNodes(0).ChildNodes(0).ChildNodes(intCnt).LocalName

                ' Only the surName and error elements are used. Every other element in the reply
                ' is skipped.
                Select Case strResponseName
                    Case "surName"
                        txtLName.Text = strResponseValue
                    Case "error"
                        MsgBox(strResponseValue)
                End Select
            Next
        End If

    End Sub
    ''' <summary>
    ''' Tints the selected row and sets MarkSMS to 1 in TDS_AssesseeInfo. The row is chosen by
    ''' lnAssesseeNo, not by reading the selected item.
    ''' </summary>
    Private Sub MarkSelectedAssesseeForSMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If lstList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim item As ListViewItem = lstList.SelectedItems(0)

        item.BackColor = Color.FromArgb(195, 225, 255)

        ' Errors from here on are ignored, so the row keeps its tint whether or not the update
        ' below succeeds.
        On Error Resume Next

        Dim cmd As New OleDbCommand
        Dim sqlstr As String

        ' The assessee number is joined straight into the SQL text. Its ToString gives a plain
        ' integer literal for the WHERE clause.
        sqlstr = "Update [TDS_AssesseeInfo] Set MarkSMS=1 " _
                & "Where AssesseeNo=" & lnAssesseeNo.ToString
        cmd = New OleDbCommand(sqlstr, cnChallan)

        cmd.ExecuteNonQuery()


    End Sub
    ''' <summary>
    ''' Reverses the marking: the selected row goes back to white and MarkSMS is set to 0 for
    ''' lnAssesseeNo.
    ''' </summary>
    Private Sub RemoveSMSMarkForSelectedAssesseeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If lstList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim item As ListViewItem = lstList.SelectedItems(0)

        item.BackColor = Color.White

        On Error Resume Next

        Dim cmd As New OleDbCommand
        Dim sqlstr As String

        sqlstr = "Update [TDS_AssesseeInfo] Set MarkSMS=0 " _
                & "Where AssesseeNo=" & lnAssesseeNo.ToString
        cmd = New OleDbCommand(sqlstr, cnChallan)

        cmd.ExecuteNonQuery()
    End Sub
    Private Sub SendSMSToSelectedAsssesseeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reloads the shared SMS settings first, so the host, user ID and password checks use
        ' current table values.
        LoadSMSOption()
        If blnUseMobile1ForSMS = True Then
            ' When blnUseMobile1ForSMS is set, the target numbers are whatever is typed in the
            ' cell phone box.
            strSMSMobileNumbers = txtCell.Text
        End If

        If strSMSHostName = "" Or strSMSPassword = "" Or strSMSUserID = "" Then
        Else


        End If

    End Sub
    ''' <summary>
    ''' Loads the first row of TDS_SMSOption into the shared SMS fields, turning nulls into empty
    ''' strings. When the table is empty, all SMS fields are reset to empty and False.
    ''' </summary>
    Private Sub LoadSMSOption()
        Dim da As OleDbDataAdapter
        Dim dt As DataTable
        Dim dr As DataRow
        Dim strSql As String

        da = New OleDbDataAdapter
        dt = New DataTable

        strSql = "Select * From TDS_SMSOption"
        da = New OleDbDataAdapter(strSql, cnChallan)
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' IIf evaluates both arguments. This is harmless here because reading a null column
            ' returns DBNull rather than throwing, and the empty string is chosen in that case.
            strSMSHostName = IIf(IsDBNull(dr("SMSHostName")) = True, "", dr("SMSHostName"))
            strSMSUserID = IIf(IsDBNull(dr("SMSUserID")) = True, "", dr("SMSUserID"))
            strSMSPassword = IIf(IsDBNull(dr("SMSPassword")) = True, "", dr("SMSPassword"))

            ' The stored user ID is kept only when RememberUserID equals 1 after Val. A null
            ' becomes 0 and any other value also clears strSMSUserID; for example, a value of 2
            ' clears it.
            If Val(IIf(IsDBNull(dr("RememberUserID")) = True, 0, dr("RememberUserID"))) = 1 Then
                blnRememberSMSUserID = True
            Else
                blnRememberSMSUserID = False
                strSMSUserID = ""
            End If

            ' Same rule for the password: strSMSPassword survives only when RememberPassword is 1.
            If Val(IIf(IsDBNull(dr("RememberPassword")) = True, 0, dr("RememberPassword"))) = 1 Then
                blnRememberSMSPassword = True
            Else
                blnRememberSMSPassword = False
                strSMSPassword = ""
            End If

        Else
            strSMSHostName = ""
            strSMSUserID = ""
            strSMSPassword = ""
            blnRememberSMSUserID = False
            blnRememberSMSPassword = False
        End If

        da.Dispose()
        dt.Dispose()

    End Sub
    Private Sub SendSMSToAllInListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadSMSOption()
        ' Uses strMobileNumbers as the recipient list instead of the single cell number used for
        ' one assessee.
        strSMSMobileNumbers = strMobileNumbers
        If strSMSHostName = "" Or strSMSPassword = "" Or strSMSUserID = "" Then
        Else

        End If

    End Sub

    Private Sub cboFY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFY.SelectedIndexChanged
        '13.s Use Upto Previous Year
        If LicenseType = License_Type.LIC_VERSION And blnETDSStandard = False Then
            ' Financial years are compared as text. Strings of the same layout sort by their
            ' starting year, so any year after LicenseFY is refused here.
            If (cboFY.Text > LicenseFY) Then
                ' Both answers lead to the same reset below, so the reply does not change the
                ' outcome.
                If MsgBox("License for FY " & cboFY.Text & " not found in your License Details. Please Contact to GalreRen Support 0000-0000000", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                End If
                ' Setting Text can raise SelectedIndexChanged again. That second call sees
                ' cboFY.Text equal to LicenseFY and passes the check.
                cboFY.Text = LicenseFY
                Exit Sub
            End If
        End If


    End Sub

    Private Sub chkTAN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstList.Items.Count > 0 Then
            ' Re-applies the group filter only when the list already holds items, reusing that
            ' handler's logic.
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub bgRenewal_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgRenewal.DoWork
        ' With Resume Next, a combo holding fewer than two items does not raise out of this
        ' worker; execution just continues.
        On Error Resume Next
        ' For the Challan product, work stops unless the licence FY text contains the second year
        ' item or the fixed year string. Other products stop unless LicenseFY equals item 0 or
        ' item 1.
        If LicenseProduct = License_Product.Challan Then
            If Not (LicenseFY.Contains(cboFY.Items(1).ToString)) And Not (LicenseFY.Contains("2019-2020")) Then
                Exit Sub
            End If
            '13.s Use Upto Previous Year
            If Not (LicenseFY.Contains(cboFY.Items(0).ToString)) Then
            End If
        Else
            If LicenseFY <> cboFY.Items(0).ToString Then
                If LicenseFY <> cboFY.Items(1).ToString Then
                    Exit Sub
                End If
            End If
            '13.s Use Upto Previous Year
            If LicenseFY <> cboFY.Items(0).ToString Then
            End If
        End If  ''License_Product.Challan

    End Sub

    Private Sub bgLicensing_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgLicensing.DoWork
    End Sub

    Private Sub bgLicensing_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgLicensing.RunWorkerCompleted
        bgLicensing.Dispose()
    End Sub
    Private Sub frmAssesseeIndex_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Starting the update check only after the form is first shown keeps the check off the UI
        ' thread and lets the form appear first.
        bgUpdate.RunWorkerAsync()
    End Sub

    Private Sub bgUpdate_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgUpdate.DoWork
        If blnUpdateSW = True Then
            ' CheckForUpdate runs on the worker's thread-pool thread, and only when blnUpdateSW is
            ' True.
            clsAutoUpdate.CheckForUpdate()
        End If

    End Sub

    Private Sub bgUpdate_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgUpdate.RunWorkerCompleted
        ' Turns a Nothing licence value into an empty string, so string operations on it see ""
        ' instead of Nothing.
        If LicenseTPCRN Is Nothing Then LicenseTPCRN = ""
        bgUpdate.Dispose()
        On Error Resume Next
        If strDefaultMsg <> "" Then
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim blnVisible As Boolean

        If blnVisible = False Then
            txtTAN.BackColor = Color.LightPink
        Else
            txtTAN.BackColor = Color.FromArgb(242, 236, 255)
        End If
    End Sub
    ''' <summary>
    ''' Loads the registration page into frmWeb's browser and only shows that form after loading
    ''' finishes.
    ''' </summary>
    Private Sub WebRegistration()
        On Error Resume Next
        Dim strWebsite As String = "https://incometaxindiaefiling.gov.in/e-Filing/Registration/RegistrationHome.html"
        ' Suppresses the browser's script error dialogs so the page loads without prompts.
        frmWeb.WebBrowser1.ScriptErrorsSuppressed = True
        frmWeb.WebBrowser1.Navigate(strWebsite)

        ' Each pair of loops pumps messages until the control is idle and reports Complete. The
        ' pair runs twice before the form is displayed.
        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        While frmWeb.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        While frmWeb.WebBrowser1.IsBusy
            Application.DoEvents()
        End While
        While frmWeb.WebBrowser1.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        frmWeb.Show()
        frmWeb.BringToFront()

    End Sub

    ''' <summary>
    ''' Hides the assessee chosen by lnAssesseeNo: it sets HideFlag to 1 in AssesseeInfo through
    ''' Connect.RunSql, then removes the selected row from the list.
    ''' </summary>
    Private Sub HideAssesseeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If lstList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim item As ListViewItem = lstList.SelectedItems(0)

        item.BackColor = Color.FromArgb(195, 225, 255)

        On Error Resume Next

        Dim cmd As New SqlCommand
        Dim sqlstr As String

        sqlstr = "Update AssesseeInfo Set HideFlag=1 " _
                & "Where AssesseeNo=" & lnAssesseeNo.ToString
        Connect.RunSql(sqlstr)

        ' Removal runs even if RunSql failed, because errors are ignored from the line above
        ' onward.
        lstList.Items.Remove(item)


    End Sub

    Public Sub btnRefreshGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadGroup()
    End Sub

    Private Sub lnkForm16MergeUtility_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        '15.s Merge Utility for full version only
        If LicenseType = License_Type.DEMO_EXPIRED Or LicenseType = License_Type.DEMO_ACTIVE Then
            MsgBox("This features available with licenced version only", MsgBoxStyle.Information)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor

        ' The path is quoted so spaces in the startup folder survive. Substring(5) passes the text
        ' after a five-character prefix, so "AAAA-BBBB" sends "BBBB". Shell returns once the
        ' process starts, so the wait cursor shows only briefly.
        Shell("""" & Application.StartupPath & "\GalreRenForm16MergeUtility.exe"" " & cboFY.Text.Substring(5), AppWinStyle.NormalFocus)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lnRenewalRequest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnRenewalRequest.LinkClicked
        ' Delegates the renewal request to clsTracesLogin.CRMLogin.
        Dim objTraces As New clsTracesLogin
        objTraces.CRMLogin()
    End Sub

    Private Sub picIncomeTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSignerDigital.Click, picSignerDigital.Click, lblNotifier.Click, picNotifier.Click, lblPayroll.Click, picPayroll.Click, lblXBRL.Click, picXBRL.Click, lblGST.Click, picGST.Click, picIncomeTax.Click, lblIncomeTax.Click
        On Error Resume Next
        ' Every product label and picture listed in Handles opens the same enquiry page.
        Shell("explorer   https://products.vendor.example/GalreRen/PurchaseEnquiry.aspx", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub picBSSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBSSMS.Click, picBSSMS.Click
        On Error Resume Next
        Shell("explorer   https://sms.vendor.example", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub picTPITCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTPITCalc.Click
        On Error Resume Next
        Shell("explorer   https://www.microsoft.com/store/productId/9NBLGGH4XVNB", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        On Error GoTo ErrProc
        ' Sets the add flag, then disables the list so the selection cannot change while a new
        ' record is entered. Timer1 is also started.
        blnAddNew = True
        lstList.Enabled = False
        Timer1.Enabled = True

        ' Fields are cleared before being unlocked, so the new entry starts blank.
        ClearAssesseeInfo()
        LockAssesseeInfo(False)

ExitProc:
        Exit Sub
ErrProc:
        ' Errors are logged and reported through ClsError instead of being shown directly.
        ClsError.LogError("Error at frmAssesseeIndex : btnAdd_Click")
        ClsError.ReportErrors()
        Resume ExitProc

    End Sub

    Private Sub picAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAbout.Click, picAboutMouseOver.Click
        AboutBox.ShowDialog()
    End Sub
    Private Sub picSettingMouseOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSettingMouseOver.Click
        frmApplicationSetting.Show()
        frmApplicationSetting.BringToFront()
    End Sub
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        ' Same as add, except that fields keep the current assessee's values and blnModify is set
        ' instead of blnAddNew.
        blnModify = True
        lstList.Enabled = False
        Timer1.Enabled = True
        LockAssesseeInfo(False)
    End Sub

    Private Sub LicenseShow()
        Dim strServerName As String

        ' Uses the ServerPCName setting when present. Otherwise this PC's own name is used, which
        ' makes the comparison below equal, so blnClient is left as it was.
        If dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'").Length > 0 Then
            strServerName = dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'")(0).Item("KeyValue")
        Else
            strServerName = UCase(SystemInformation.ComputerName)
        End If

        '----If Server and Current PC Name is not same then this PC is a client
        If UCase(strServerName) <> UCase(SystemInformation.ComputerName) And strServerName <> "" Then
            blnClient = True
        End If
        Dim objclsLicense As New clsLicenseDtls
        ' Licence details are read for the server's name, so client PCs share the server's
        ' licence.
        objclsLicense.CheckLicenseFromDB(strServerName)

        ' A full licence only sets the status text. An expired demo opens registration modally.
        ' Any other type opens it modelessly, and only when no licence user ID is stored.
        If LicenseType = License_Type.LIC_VERSION Then
            strLicenseStatus = "License Version"
        ElseIf (LicenseType = License_Type.DEMO_EXPIRED) Then
            frmRegistrationNew.ShowDialog()
            frmRegistrationNew.BringToFront()
        Else
            If LicenseUserId = "" Then
                frmRegistrationNew.Show()
                frmRegistrationNew.BringToFront()
                strLicenseStatus = "Demo Version"
            End If
        End If

        If (LicenseType <> License_Type.DEMO_ACTIVE And LicenseType <> License_Type.DEMO_EXPIRED) Then
            If (LicenseFY < cboFY.Items(0).ToString And LicenseFY <> Nothing) Then
            Else
            End If
        End If
    End Sub

    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        ' Downloads the driver from a default URL unless a ChromeDriverUrl setting overrides it.
        ' One previous copy is kept as chromedriverOld.exe.
        If ShowDialogMSG("Are you sure want to update chrome driver") = Windows.Forms.DialogResult.Yes Then
            Dim strDriverUrl As String = "https://downloads.vendor.example/Temp/chromedriver.exe"
            If dsApplicationSetting.Tables(0).Select("KeyName ='ChromeDriverUrl'").Length > 0 Then strDriverUrl = dsApplicationSetting.Tables(0).Select("KeyName ='ChromeDriverUrl'")(0).Item("KeyValue")
            Me.Cursor = Cursors.WaitCursor
            If File.Exists(Application.StartupPath & "\chromedriver.exe") = True Then
                ' Any older backup copy is deleted first so the rename below does not collide with
                ' an existing file.
                If File.Exists(Application.StartupPath & "\chromedriverOld.exe") = True Then
                    File.Delete(Application.StartupPath & "\chromedriverOld.exe")
                End If
                ' RenameFile takes only the new file name, so the renamed file stays in the
                ' startup folder.
                My.Computer.FileSystem.RenameFile(Application.StartupPath & "\chromedriver.exe", "chromedriverOld.exe")

                Dim objWC As New WebClient
                objWC.DownloadFile(strDriverUrl, Application.StartupPath & "\chromedriver.exe")


            Else
                Dim objWC As New WebClient
                objWC.DownloadFile(strDriverUrl, Application.StartupPath & "\chromedriver.exe")
            End If
            Me.Cursor = Cursors.Default
            ShowMessage("Chrome Driver Update Successfully.")
        End If
    End Sub

    ''' <summary>
    ''' Designer-style disposal: components is disposed only on an explicit Dispose, and the Finally
    ''' block always calls the base Dispose.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
