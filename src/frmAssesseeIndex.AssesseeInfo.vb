' Loads, clears, locks and saves the assessee detail controls of frmAssesseeIndex from the
' AssesseeInfo table. Each record is keyed by the assessee number held in the third column
' (SubItems(2)) of the selected lstList item. Selecting a row clears the form, loads that row and
' stores the number in lnAssesseeNo. Save writes a new row (blnAddNew) or the selected row
' (blnModify) through GetTable and UpdateDataSet, then relocks the fields and resets both flags,
' while Cancel resets the flags and reloads the selection. Deletion may pass a password check
' first, and the search menu items set strSearchOn and rerun the group filter.
Option Explicit On

Partial Public Class frmAssesseeIndex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks every detail control before a load, because LoadAssesseeInfo leaves some controls
    ''' unset (birth date when the stored value is not a date, gender when unmatched), and these
    ''' would otherwise keep the previous assessee's values.
    ''' </summary>
    Private Sub ClearAssesseeInfo()
        txtpwdPAN.Text = ""
        txtpwdTAN.Text = ""

        lblFatherName.Visible = True
        txtFatherName.Visible = True

        txtPAN.Text = ""
        txtTAN.Text = ""
        ' Masked boxes get their placeholder pattern rather than "", so the mask layout stays;
        ' this pattern is what remains when a stored birth date is missing.
        mskDOB.Text = "__/__/____"
        ' Setting SelectedIndex to -1 and then Text to "" clears both the list choice and any free
        ' text put there by the load's Case Else branches.
        cboStatus.SelectedIndex = -1
        cboStatus.Text = ""
        cboResStatus.SelectedIndex = -1
        cboResStatus.Text = ""
        txtLName.Text = ""
        txtFatherName.Text = ""
        txtOfficeName.Text = ""
        cboState.SelectedIndex = -1
        txtFlat.Text = ""
        txtPremises.Text = ""
        txtPremises.Text = ""
        txtCity.Text = ""
        txtDistrict.Text = ""
        mskPIN.Text = "______"
        txtSTD1.Text = ""
        txtPhone1.Text = ""
        txtCell.Text = ""
        txtEmail1.Text = ""
        cboGender.SelectedIndex = -1
        cboGender.Text = ""
        cboWard.SelectedIndex = -1
        cboWard.Text = ""

        cboBank.SelectedIndex = -1
        cboBank.Text = ""
        txtAcNo.Text = ""
        txtbsrcode.Text = ""
        txtBankBranch.Text = ""
        cboGroupMain.Text = ""
        txtFileNo.Text = ""
        txtRemark.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the AssesseeInfo row matching the first selected item into the controls. It does
    ''' nothing when nothing is selected or no row matches, and most text columns turn DBNull into
    ''' "".
    ''' </summary>
    Private Sub LoadAssesseeInfo()
        If lstList.SelectedItems.Count = 0 Then Exit Sub
        Dim strSql As String
        Dim objitem As ListViewItem = lstList.SelectedItems(0)
        Dim dr As DataRow

        ' The subitem text is appended unquoted, so it must be numeric text for the query to run.
        strSql = "Select * From AssesseeInfo Where AssesseeNo =" & objitem.SubItems(2).Text.ToString

        Dim dt As DataTable = GetTable(strSql)
        Dim i As Integer = 0

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(i)

            txtPAN.Text = IIf(IsDBNull(dr("PAN")), "", dr("PAN")).ToString
            txtTAN.Text = IIf(IsDBNull(dr("Tan")), "", dr("Tan")).ToString


            ' A nonblank TAN that CheckTAN rejects turns the box light pink; an empty TAN keeps
            ' the normal background.
            If CheckTAN(txtTAN.Text) = False And txtTAN.Text <> "" Then
                txtTAN.BackColor = Color.LightPink
            Else
                txtTAN.BackColor = Color.FromArgb(242, 236, 255)
            End If

            ' The stored value goes through a string and IsDate, then is reformatted for the mask;
            ' a stored 5 March 1980 shows as "05/03/1980".
            If IsDate(IIf(IsDBNull(dr("Date_of_Birth")), "", dr("Date_of_Birth")).ToString) Then
                mskDOB.Text = CDate(IIf(IsDBNull(dr("Date_of_Birth")), "", dr("Date_of_Birth")).ToString).ToString("dd/MM/yyyy")
            End If

            ' SaveAssesseeInfo stores StatusCode(cboStatus.Text) and this line feeds the stored
            ' value back through StatusCode as a list index, so the result must be -1 or a valid
            ' cboStatus index; any other value makes the SelectedIndex assignment throw.
            cboStatus.SelectedIndex = StatusCode(dr("Status").ToString)
            ' Values 0 to 2 come from the index written by SaveAssesseeInfo and -1 means nothing
            ' was chosen; any other value is shown as free text instead of a list choice.
            Select Case dr("Residential_Status").ToString
                Case "0"
                    cboResStatus.SelectedIndex = 0
                Case "1"
                    cboResStatus.SelectedIndex = 1
                Case "2"
                    cboResStatus.SelectedIndex = 2
                Case "-1"
                    cboResStatus.SelectedIndex = -1
                Case Else
                    cboResStatus.Text = dr("Residential_Status").ToString
            End Select

            ' Also keeps the form-level strAssesseeName in step with the loaded row; a DBNull name
            ' becomes "" through ToString.
            strAssesseeName = dr("Assessee_Name").ToString
            txtLName.Text = dr("Assessee_Name").ToString

            txtFatherName.Text = IIf(IsDBNull(dr("Father_Name")), "", dr("Father_Name")).ToString
            txtOfficeName.Text = IIf(IsDBNull(dr("Office_Name")), "", dr("Office_Name")).ToString

            txtFlat.Text = IIf(IsDBNull(dr("Address1")), "", dr("Address1")).ToString
            txtPremises.Text = IIf(IsDBNull(dr("Address2")), "", dr("Address2")).ToString
            txtCity.Text = IIf(IsDBNull(dr("City")), "", dr("City")).ToString
            txtDistrict.Text = IIf(IsDBNull(dr("District")), "", dr("District")).ToString
            mskPIN.Text = IIf(IsDBNull(dr("PIN")), "", dr("PIN")).ToString
            ' Combos are filled through Text, so stored names that are not list entries still
            ' show.
            cboState.Text = IIf(IsDBNull(dr("State")), "", dr("State")).ToString

            txtSTD1.Text = IIf(IsDBNull(dr("STD")), "", dr("STD")).ToString
            txtPhone1.Text = IIf(IsDBNull(dr("Phone")), "", dr("Phone")).ToString
            txtCell.Text = IIf(IsDBNull(dr("Cell")), "", dr("Cell")).ToString
            txtEmail1.Text = IIf(IsDBNull(dr("email")), "", dr("email")).ToString


            cboBank.Text = IIf(IsDBNull(dr("Bank")), "", dr("Bank")).ToString

            txtAcNo.Text = IIf(IsDBNull(dr("Account_No")), "", dr("Account_No")).ToString
            ' txtbsrcode maps to Credit_Card and txtBankBranch to Credit_Card_No; SaveAssesseeInfo
            ' writes the same pairing back, so both sides must change together.
            txtbsrcode.Text = IIf(IsDBNull(dr("Credit_Card")), "", dr("Credit_Card")).ToString
            txtBankBranch.Text = IIf(IsDBNull(dr("Credit_Card_No")), "", dr("Credit_Card_No")).ToString

            txtFileNo.Text = IIf(IsDBNull(dr("File_No")), "", dr("File_No")).ToString
            txtRemark.Text = IIf(IsDBNull(dr("Remarks")), "", dr("Remarks")).ToString

            cboGroupMain.Text = IIf(IsDBNull(dr("Assessee_Group")), "", dr("Assessee_Group")).ToString
            cboWard.Text = IIf(IsDBNull(dr("Ward")), "", dr("Ward")).ToString

            ' These columns have no IsDBNull check; DBNull.ToString yields "".
            txtpwdPAN.Text = dr("IncomeTaxPwd").ToString
            txtpwdTAN.Text = dr("IncomeTaxPwdTAN").ToString

            ' Accepts the numeric index that SaveAssesseeInfo stores ("0" or "1") as well as
            ' letter and word forms; "-1" and anything else fall to Case Else and leave no
            ' selection.
            Select Case dr("Sex").ToString
                Case "0", "M", "Male"
                    cboGender.SelectedIndex = 0
                Case "1", "F", "Female"
                    cboGender.SelectedIndex = 1
                Case Else
                    cboGender.Text = ""
            End Select
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' In add mode, queries AssesseeNo -1 to get an empty table with the AssesseeInfo columns and
    ''' fills a new row; otherwise it edits Rows(0) of the selected assessee. In modify mode a
    ''' selection and a matching row must exist, or the index access fails; btnSave_Click checks the
    ''' selection.
    ''' </summary>
    Private Sub SaveAssesseeInfo()
        Dim strSql As String
        Dim dt As DataTable
        Dim dr As DataRow

        If blnAddNew = True Then
            ' Relies on no stored row having AssesseeNo -1, so the table comes back empty but
            ' shaped.
            strSql = "Select * From AssesseeInfo Where AssesseeNo =-1"
        Else
            Dim objItem As ListViewItem
            objItem = lstList.SelectedItems(0)

            strSql = "Select * From AssesseeInfo Where AssesseeNo =" & objItem.SubItems(2).Text.ToString
        End If

        dt = GetTable(strSql)

        If blnAddNew = True Then
            dr = dt.NewRow
        Else
            dr = dt.Rows(0)
        End If

        dr("PAN") = txtPAN.Text
        dr("TAN") = txtTAN.Text
        ' A mask still showing "__/__/____" fails IsDate, so the column keeps its previous value
        ' on modify or its default on add.
        If IsDate(mskDOB.Text) Then
            dr("Date_of_Birth") = CDate(mskDOB.Text).ToString("dd/MM/yyyy")
        End If
        dr("Status") = StatusCode(cboStatus.Text)
        ' Stored as the list index (-1 for none), which is the form LoadAssesseeInfo's Select Case
        ' reads back.
        dr("Residential_Status") = cboResStatus.SelectedIndex
        dr("Assessee_Name") = txtLName.Text.Trim()
        dr("Assessee_Name") = txtLName.Text.Trim()

        dr("Father_Name") = txtFatherName.Text.Trim()
        dr("Office_Name") = txtOfficeName.Text.Trim()

        dr("Address1") = txtFlat.Text.Trim()
        dr("Address2") = txtPremises.Text.Trim()

        dr("City") = txtCity.Text.Trim()
        dr("District") = txtDistrict.Text.Trim()

        dr("PIN") = mskPIN.Text.Trim()
        dr("State") = cboState.Text.Trim()
        dr("STD") = txtSTD1.Text.Trim()
        dr("Phone") = txtPhone1.Text.Trim()
        dr("Cell") = txtCell.Text.Trim()
        dr("email") = txtEmail1.Text.Trim()
        ' Stores 0, 1 or -1; on reload, 0 and 1 hit the numeric cases and -1 falls to Case Else.
        dr("Sex") = cboGender.SelectedIndex

        dr("Bank") = cboBank.Text.Trim
        dr("Account_No") = txtAcNo.Text.Trim()
        dr("Ward") = cboWard.Text.Trim()

        dr("Assessee_Group") = cboGroupMain.Text.Trim()

        dr("Credit_Card") = txtbsrcode.Text.Trim()
        dr("Credit_Card_No") = txtBankBranch.Text.Trim()

        dr("IncomeTaxPwd") = txtpwdPAN.Text.Trim()
        dr("IncomeTaxPwdTAN") = txtpwdTAN.Text.Trim()
        dr("File_No") = txtFileNo.Text.Trim
        dr("Remarks") = txtRemark.Text.Trim()

        ' Only the new row is added; an existing row already belongs to dt, so its edits are
        ' tracked in place.
        If blnAddNew = True Then
            dt.Rows.Add(dr)
        End If

        ' UpdateDataSet receives the same select text together with the changed table.
        UpdateDataSet(strSql, dt)
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' After a Yes, it deletes by the form-level lnAssesseeNo, which the list selection handlers
    ''' set to the selected item's number, then reloads the list so the removed assessee disappears.
    ''' </summary>
    Private Sub DeleteAssessee(ByVal lnANO As Long)
        If MsgBox("Do you want to Delete the Selected Assessee and all its related data from Database?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            strsql = "Delete From AssesseeInfo Where AssesseeNo =" & lnAssesseeNo.ToString
            RunSql(strsql)

            MsgBox("Deleted Successfully")
            LoadAssesseeList()
        End If
    End Sub

    ''' <summary>
    ''' Leaves both edit modes, stops the caption blink and restores the caption, since Timer1_Tick
    ''' may have left it blank.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        blnAddNew = False
        blnModify = False
        Timer1.Enabled = False
        btnSave.Text = "Save Assessee Info"
        lstList.Enabled = True

        ' Calling the selection handler reloads the stored values over any unsaved edits; Nothing
        ' is passed because the handler does not use its arguments.
        lstList_SelectedIndexChanged(Nothing, Nothing)
        LockAssesseeInfo(True)
    End Sub

    ''' <summary>
    ''' Saves only in add or modify mode and requires a name. After saving, add mode reloads the
    ''' whole list so the new row appears, while modify mode only updates the name shown in the
    ''' selected item.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        On Error GoTo err1
        If blnAddNew = False And blnModify = False Then Exit Sub
        ' When not adding, SaveAssesseeInfo reads SelectedItems(0), so a selection is required.
        If blnAddNew = False Then
            If lstList.SelectedItems.Count = 0 Then Exit Sub
        End If
        If blnModify = True Then
            If lstList.SelectedItems.Count = 0 Then Exit Sub
        End If
        If txtLName.Text.Trim() = "" Then
            ShowMessage("Enter Assessee Name after that click here.")
            Exit Sub
        End If
        SaveAssesseeInfo()
        If blnAddNew Then
            LoadAssesseeList()
        Else
            Dim objItem As ListViewItem
            objItem = lstList.SelectedItems(0)
            ' Subitem 0 holds the displayed name, refreshed here without requerying the list.
            objItem.SubItems(0).Text = Trim(txtLName.Text)
        End If

        If blnModify Then
            lstList.SelectedItems(0).EnsureVisible()
            lstList.Focus()
        End If
        ' The timer must stop before the caption is restored, or the next tick would blank it
        ' again.
        Timer1.Enabled = False
        btnSave.Text = "Save Assessee Info"
        blnAddNew = False
        blnModify = False
        LockAssesseeInfo(True)
        lstList.Enabled = True

        ShowMessage("Data Saved Successfully..")
exit1:
        Exit Sub
' Any runtime error after On Error lands here, including failures inside SaveAssesseeInfo; the
' error is logged and reported, and Resume exit1 leaves without the success message or the flag
' reset.
err1:
        ClsError.LogError("Error at frmAssesseeIndex : btnSave_Click")
        ClsError.ReportErrors()
        Resume exit1
    End Sub

    ''' <summary>
    ''' True locks and False unlocks. Text boxes use ReadOnly so their text can still be selected,
    ''' while combos and the bank fields use Enabled.
    ''' </summary>
    Private Sub LockAssesseeInfo(ByVal blnFlag As Boolean)
        txtPAN.ReadOnly = blnFlag
        txtTAN.ReadOnly = blnFlag
        mskDOB.ReadOnly = blnFlag
        cboStatus.Enabled = Not blnFlag
        cboResStatus.Enabled = Not blnFlag

        txtLName.ReadOnly = blnFlag
        txtFatherName.ReadOnly = blnFlag
        txtOfficeName.ReadOnly = blnFlag

        txtFlat.ReadOnly = blnFlag
        txtPremises.ReadOnly = blnFlag
        txtCity.ReadOnly = blnFlag
        txtDistrict.ReadOnly = blnFlag
        mskPIN.ReadOnly = blnFlag
        cboState.Enabled = Not blnFlag

        txtPhone1.ReadOnly = blnFlag
        txtCell.ReadOnly = blnFlag

        txtEmail1.ReadOnly = blnFlag
        cboGender.Enabled = Not blnFlag

        cboWard.Enabled = Not blnFlag

        txtbsrcode.Enabled = Not blnFlag
        txtBankBranch.Enabled = Not blnFlag
        txtAcNo.Enabled = Not blnFlag
        cboBank.Enabled = Not blnFlag

        txtFileNo.ReadOnly = blnFlag
        txtRemark.ReadOnly = blnFlag
    End Sub

    ''' <summary>
    ''' With password security off, deletion proceeds directly. With it on, the user needs delete
    ''' permission, and a nonempty strDeletePassword must be typed exactly. Cancelling the InputBox
    ''' returns "", which cannot match a nonempty password, so deletion is cancelled.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picDelete.Click, picDeleteMouseOver.Click
        If lstList.SelectedItems.Count = 0 Then Exit Sub
        Dim objItem As ListViewItem = lstList.SelectedItems(0)
        If blnEnablePasswordSecurity = True Then
            If blnDeletePermission = True Then
                If strDeletePassword = "" Then
                    ' The subitem string is converted to Long when the call is made; non-numeric
                    ' text would raise a conversion error.
                    Call DeleteAssessee(objItem.SubItems(2).Text.ToString)
                Else
                    Dim strPassword As String
                    strPassword = InputBox("Enter Password for Deletion :", "GalreRen Challan - Assessee Deletion")

                    If strPassword = strDeletePassword Then
                        Call DeleteAssessee(objItem.SubItems(2).Text.ToString)
                    Else
                        MsgBox("Password for Assessee Deletion not match. Assessee Deletion Cancel")
                    End If
                End If
            Else
                MsgBox("You don't have permission to delete the Assessee. Contact the Admin User of GalreRen Challan")
            End If
        Else
            Call DeleteAssessee(objItem.SubItems(2).Text.ToString)
        End If
    End Sub

    Private Sub picWinCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picWinCalc.Click, picWinCalcMouseOver.Click
        ' Starts the calculator from a fixed system path and gives it focus.
        Shell("C:\WINDOWS\system32\calc.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub btnAdd_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.MouseHover
    End Sub

    Private Sub btnAdd_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.MouseLeave
        If blnAddNew = True Then Exit Sub
    End Sub

    Private Sub btnCancel_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.MouseHover
    End Sub

    Private Sub btnCancel_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.MouseLeave
    End Sub

    Private Sub btnModify_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnModify.MouseHover
    End Sub

    Private Sub btnModify_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnModify.MouseLeave
        If blnModify = True Then Exit Sub
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.MouseHover
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.MouseLeave
    End Sub

    Private Sub btnAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Raises the address group above overlapping controls.
        grpAddress.BringToFront()
    End Sub

    ''' <summary>
    ''' Sets the search field and, when search text exists, selects group index 1 and reruns the
    ''' filter. The explicit call is needed because assigning SelectedIndex fires
    ''' SelectedIndexChanged only when the index actually changes.
    ''' </summary>
    Private Sub PANToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        strSearchOn = "PAN"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the PAN item; only the strSearchOn label differs, here "TAN".
    ''' </summary>
    Private Sub TANToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        strSearchOn = "TAN"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Searches on the name field with the same select-and-rerun steps.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        strSearchOn = "Name"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub OfficeNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "Office Name"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub AddressToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "Address"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub CityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "City"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub FileNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "File No"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Mobile number search, same steps as the other search items.
    ''' </summary>
    Private Sub MobileNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "Mobile No"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub AadhaarNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "Aadhaar No"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Email search; like every search item, it does nothing while txtSearch is empty.
    ''' </summary>
    Private Sub EmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSearchOn = "Email"
        If txtSearch.Text <> "" And strSearchOn <> "" Then
            cboGroup.SelectedIndex = 1
            cboGroup_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the caption between its text and blank on each tick, which makes it blink while
    ''' editing; Cancel and Save stop the timer and restore the text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If btnSave.Text = "" Then
            btnSave.Text = "Save Assessee Info"
        Else
            btnSave.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clears, then loads, then records the number. The clear must come first so fields the load
    ''' skips do not keep old values.
    ''' </summary>
    Private Sub lstList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lstList.Click
        ClearAssesseeInfo()

        LoadAssesseeInfo()

        If lstList.SelectedItems.Count = 0 Then Exit Sub
        Dim objitem As ListViewItem
        objitem = lstList.SelectedItems(0)

        ' Val takes the leading number: "12" gives 12, and non-numeric text gives 0.
        lnAssesseeNo = Val(objitem.SubItems(2).Text.ToString)
    End Sub

    ''' <summary>
    ''' Same steps as the click handler. When the selection is emptied, the fields are blanked but
    ''' lnAssesseeNo keeps its last value, because the exit comes before the assignment.
    ''' </summary>
    Private Sub lstList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstList.SelectedIndexChanged
        ClearAssesseeInfo()

        LoadAssesseeInfo()

        If lstList.SelectedItems.Count = 0 Then Exit Sub
        Dim objitem As ListViewItem
        objitem = lstList.SelectedItems(0)

        lnAssesseeNo = Val(objitem.SubItems(2).Text.ToString)
    End Sub

    ''' <summary>
    ''' Returns True when the given table holds an ID for the selected assessee, optionally limited
    ''' to one return type, judged by Getsqlvalue's result giving a nonempty string. The table name
    ''' is inserted as is, so it must be a real table name. Quotes in the return type are doubled,
    ''' so "O'X" becomes "O''X".
    ''' </summary>
    Private Function CheckTDSDataExist(ByVal strTableName As String, ByVal strReturnType As String) As Boolean
        If lstList.SelectedItems.Count = 0 Then Return False
        Dim strSql As String

        Dim objItem As ListViewItem
        objItem = lstList.SelectedItems(0)

        If strReturnType = "" Then
            strSql = "Select ID From " & strTableName & " Where AssesseeNo=" & objItem.SubItems(2).Text.ToString & "  Order By ID"
        Else
            strSql = "Select ID From " & strTableName & " Where AssesseeNo=" & objItem.SubItems(2).Text.ToString & " And ReturnType='" & Replace(strReturnType, "'", "''") & "' Order By ID"
        End If

        If Getsqlvalue(strSql, Nothing).ToString <> "" Then
            Return True
        End If


        Return False
    End Function

    Private Function Check24GDataExist(ByVal strTableName As String, ByVal strMonth As String) As Boolean
        If lstList.SelectedItems.Count = 0 Then Return False
        Dim strSql As String

        Dim objItem As ListViewItem
        objItem = lstList.SelectedItems(0)

        ' With no month the filter is assessee and the cboFY year; otherwise MonthName is added as
        ' well.
        If strMonth = "" Then
            strSql = "Select AssesseeNo From " & strTableName & " Where AssesseeNo=" & objItem.SubItems(2).Text.ToString & " And FY ='" & cboFY.Text & "'  "
        Else
            strSql = "Select AssesseeNo From " & strTableName & " Where AssesseeNo=" & objItem.SubItems(2).Text.ToString & " And FY ='" & cboFY.Text & "' And MonthName='" & strMonth & "' "
        End If

        Return False
    End Function

End Class
