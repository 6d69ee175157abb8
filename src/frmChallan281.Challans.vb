' Edits ITNS 281 challan records for one assessee and assessment year, kept in the Challan table.
' LoadList fills cboChallanList with one "AY | Company/Non-Company | Total | ChallanID" entry per
' saved challan. Selecting an entry puts its ID into lblChallanID, and LoadChallan copies that row
' into the controls; SaveChallan writes the controls back and inserts a row when the ID matches
' none. lblChallanID is the shared state, and "-1" marks a new, unsaved challan. Other handlers
' recompute cess and total, clear combos on Delete, maintain the assessee's custom list of payment
' natures and open the online payment page.
Imports System.Data.OleDb

Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

#Region "Challan"
    ''' <summary>
    ''' Fills the form from the row whose ChallanID equals lblChallanID. A blank or "-1" ID leaves
    ''' the controls untouched. An ID that matches no row takes the Else branch, which blanks the
    ''' fields and sets today's challan date.
    ''' </summary>
    Private Sub LoadChallan()
        If lblChallanID.Text = "" Or lblChallanID.Text = "-1" Then Exit Sub
        Dim tblChallan As New DataTable

        Dim strSql As String
        DataGateway.CheckDatabaseConnection()
        strSql = "Select * From Challan  Where ChallanID=" & lblChallanID.Text
        tblChallan = Connect.GetTable(strSql)

        If tblChallan.Rows.Count > 0 Then
            ' A null date becomes "", so IsDate fails and the mask shows its empty placeholder. A
            ' valid stored date is rewritten as dd/MM/yyyy to fit the masked box.
            If IsDate(IIf(IsDBNull(tblChallan.Rows(0)("ChallanDate")) = True, "", tblChallan.Rows(0)("ChallanDate")).ToString) = True Then
                mskChallanDate.Text = CDate(IIf(IsDBNull(tblChallan.Rows(0)("ChallanDate")) = True, "", tblChallan.Rows(0)("ChallanDate"))).ToString("dd/MM/yyyy")
            Else
                mskChallanDate.Text = "__/__/____"
            End If

            ' TaxApplicable "0" selects company. Anything else, including a null whose ToString is
            ' "", selects non-company, matching the 0/1 that SaveChallan writes.
            If tblChallan.Rows(0)("TaxApplicable").ToString = "0" Then
                radCompany.Checked = True
            Else
                radNonCompany.Checked = True
            End If

            ' TypeOfPayment holds "200" (payable by taxpayer) or "400" (regular assessment).
            If tblChallan.Rows(0)("TypeOfPayment").ToString = "400" Then
                radRegularAssessment.Checked = True
            Else
                radTaxPayer.Checked = True
            End If

            ' The selection is cleared first so that -1 afterwards means the code was not found,
            ' which the loop below relies on.
            cboNatureOfPayment.SelectedIndex = -1
            If tblChallan.Rows(0)("SectionCode").ToString <> "" Then
                ' Matches by prefix: a stored "92B" selects the first item whose text begins with
                ' "92B". This is the same leading code that SaveChallan cuts off before the first
                ' "-".
                For i As Int16 = 0 To cboNatureOfPayment.Items.Count - 1
                    If cboNatureOfPayment.Items(i).ToString.StartsWith(tblChallan.Rows(0)("SectionCode").ToString) = True Then
                        cboNatureOfPayment.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If

            ' A code no longer on the customised list is added back from the full list (sprList),
            ' so the loaded challan shows its nature and SaveChallan keeps the code.
            For i As Integer = 0 To sprList_Sheet1.RowCount - 1
                ' Items.Add returns the new item's index, which becomes the selection. Once
                ' something is selected, the SelectedIndex = -1 test stops further additions for
                ' later rows.
                If cboNatureOfPayment.SelectedIndex = -1 And sprList_Sheet1.Cells(i, 1).Text = tblChallan.Rows(0)("SectionCode").ToString Then cboNatureOfPayment.SelectedIndex = cboNatureOfPayment.Items.Add(sprList_Sheet1.Cells(i, 2).Text)
            Next
            ' A null amount becomes 0 before Val, so a missing value shows "0" rather than a blank
            ' box; a stored 1500 shows "1500".
            txtIncomeTax.Text = Val(IIf(IsDBNull(tblChallan.Rows(0)("IncomeTax")) = True, 0, tblChallan.Rows(0)("IncomeTax"))).ToString
            txtSurcharge.Text = Val(IIf(IsDBNull(tblChallan.Rows(0)("Surcharge")) = True, 0, tblChallan.Rows(0)("Surcharge"))).ToString
            txtEduCess.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("EducationCess")) = True, 0, tblChallan.Rows(0)("EducationCess"))))
            txtInterest.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("Interest")) = True, 0, tblChallan.Rows(0)("Interest"))))
            txtPenalty.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("Penalty")) = True, 0, tblChallan.Rows(0)("Penalty"))))
            txtFees.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("Fees234E")) = True, 0, tblChallan.Rows(0)("Fees234E"))))
            txtOther.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("Other")) = True, 0, tblChallan.Rows(0)("Other"))))
            txtTotal.Text = CStr(Val(IIf(IsDBNull(tblChallan.Rows(0)("Total")) = True, 0, tblChallan.Rows(0)("Total"))))
                ' Text columns map null to an empty string before assignment.
                txtChequeNo.Text = IIf(IsDBNull(tblChallan.Rows(0)("ChqNo")) = True, "", tblChallan.Rows(0)("ChqNo"))

                If IsDate(IIf(IsDBNull(tblChallan.Rows(0)("ChqDate")) = True, "", tblChallan.Rows(0)("ChqDate"))) = True Then
                    mskChequeDate.Text = CDate(IIf(IsDBNull(tblChallan.Rows(0)("ChqDate")) = True, "", tblChallan.Rows(0)("ChqDate"))).ToString("dd/MM/yyyy")
                Else
                    mskChequeDate.Text = "__/__/____"
                End If

                ' The bank is set through Text, so a name that is not in the drop-down list still
                ' shows. An empty value clears the selection instead.
                If IIf(IsDBNull(tblChallan.Rows(0)("DrawnOnBank")) = True, "", tblChallan.Rows(0)("DrawnOnBank")) <> "" Then
                    cboBankName.Text = IIf(IsDBNull(tblChallan.Rows(0)("DrawnOnBank")) = True, "", tblChallan.Rows(0)("DrawnOnBank"))
                Else
                    cboBankName.SelectedIndex = -1
                End If

                If IsDate(IIf(IsDBNull(tblChallan.Rows(0)("DateOfPayment")) = True, "", tblChallan.Rows(0)("DateOfPayment"))) = True Then
                    mskPaymentDate.Text = CDate(IIf(IsDBNull(tblChallan.Rows(0)("DateOfPayment")) = True, "", tblChallan.Rows(0)("DateOfPayment"))).ToString("dd/MM/yyyy")
                Else
                    mskPaymentDate.Text = "__/__/____"
                End If

                txtPaymentBank.Text = IIf(IsDBNull(tblChallan.Rows(0)("BankBranchName")) = True, "", tblChallan.Rows(0)("BankBranchName"))
                txtBSRCode.Text = IIf(IsDBNull(tblChallan.Rows(0)("BSRCode")) = True, "", tblChallan.Rows(0)("BSRCode"))
                txtChallanNo.Text = IIf(IsDBNull(tblChallan.Rows(0)("ChallanSrNo")) = True, "", tblChallan.Rows(0)("ChallanSrNo"))
                ' The quarter is matched by its stored text; an empty value leaves no quarter
                ' selected.
                If tblChallan.Rows(0)("Quarter").ToString <> "" Then
                    cboQuarter.Text = tblChallan.Rows(0)("Quarter").ToString
                Else
                    cboQuarter.SelectedIndex = -1
                End If
            Else
            ' Reached when the ID points to no row. Unlike the loaded branch, this branch also
            ' clears cboPaymentBank.
            mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")
            cboNatureOfPayment.SelectedIndex = -1
            txtIncomeTax.Text = ""
            txtSurcharge.Text = ""
                txtEduCess.Text = ""
                txtInterest.Text = ""
                txtPenalty.Text = ""
                txtFees.Text = ""
                txtOther.Text = ""
            txtTotal.Text = ""
            txtChequeNo.Text = ""
            mskChequeDate.Text = "__/__/____"
            cboBankName.SelectedIndex = -1
            mskPaymentDate.Text = "__/__/____"
            cboPaymentBank.SelectedIndex = -1
            txtPaymentBank.Text = ""
            txtBSRCode.Text = ""
            txtChallanNo.Text = ""
            cboQuarter.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Lists only ITNS281 challans of this assessee in the selected AY. Single quotes in the AY
    ''' text are doubled so they stay inside the SQL literal.
    ''' </summary>
    Private Sub LoadList()
        Dim tblChallan As New DataTable
        Dim strSql As String
        DataGateway.CheckDatabaseConnection()
        strSql = "Select * From Challan Where AssesseeNo=" & lblAssesseeNo.Text & " And ChallanNo='ITNS281' And AY ='" & cboAY.Text.Replace("'", "''") & "'"
        tblChallan = Connect.GetTable(strSql)

        ' Clearing the items resets the selection to -1, which makes
        ' cboChallanList_SelectedIndexChanged exit without loading.
        cboChallanList.Items.Clear()

        For i As Integer = 0 To tblChallan.Rows.Count - 1
            ' Builds one entry per row, for example "2019-2020 | Company | 15000 | 42". The fourth
            ' field is the ChallanID that the selection handler reads back, so the field order
            ' must stay as it is.
            Dim strTemp As String = IIf(IsDBNull(tblChallan.Rows(i)("AY")) = True, "", tblChallan.Rows(i)("AY")).ToString & " | " & _
                                IIf(IIf(IsDBNull(tblChallan.Rows(i)("TaxApplicable")) = True, "", tblChallan.Rows(i)("TaxApplicable")).ToString = "0", "Company", "Non-Company") & " | " & IIf(IsDBNull(tblChallan.Rows(i)("Total")) = True, 0, tblChallan.Rows(i)("Total")).ToString & " | " & IIf(IsDBNull(tblChallan.Rows(i)("ChallanID")) = True, "", tblChallan.Rows(i)("ChallanID")).ToString

            cboChallanList.Items.Add(strTemp)
        Next
    End Sub

    ''' <summary>
    ''' Looks up the row by lblChallanID; "-1" finds none, so a new row is built from the table's
    ''' schema. The same row is then filled field by field and written back, and a new challan is
    ''' reloaded into the list.
    ''' </summary>
    Private Sub SaveChallan()
        Dim tblChallan As New DataTable
        Dim strSql As String
        Dim rowChallan As DataRow
        Dim blnNew As Boolean = False

        ' The message only informs the user; execution continues, and Quarter is saved as whatever
        ' text the combo holds.
        If cboQuarter.Text = "" Then
            MsgBox("Please select Quarter", vbInformation)
        End If

        DataGateway.CheckDatabaseConnection()
        ' strSql is reused by UpdateDataSet below to write tblChallan back.
        strSql = "Select * From Challan Where ChallanID=" & lblChallanID.Text
        tblChallan = Connect.GetTable(strSql)

        If tblChallan.Rows.Count = 0 Then
            rowChallan = tblChallan.NewRow
        Else
            rowChallan = tblChallan.Rows(0)
        End If

        rowChallan("AssesseeNo") = Val(lblAssesseeNo.Text)
        rowChallan("AY") = cboAY.Text
        rowChallan("ChallanNo") = "ITNS281"
        ' A date is written only when the mask holds a valid date, stored as dd/MM/yyyy text.
        ' Otherwise an edited row keeps its previous value, and a new row leaves the column unset.
        If IsDate(mskChallanDate.Text) = True Then
            rowChallan("ChallanDate") = CDate(mskChallanDate.Text).ToString("dd/MM/yyyy")
        End If

        ' Stores 0 for company and 1 otherwise; LoadChallan and LoadList both read "0" as company.
        rowChallan("TaxApplicable") = IIf(radCompany.Checked, 0, 1)
        ' The type of payment is stored as "200" or "400", the codes the Challan Register labels.
        rowChallan("TypeOfPayment") = IIf(radRegularAssessment.Checked, "400", "200")
        rowChallan("IncomeTax") = Val(txtIncomeTax.Text)
        rowChallan("Surcharge") = Val(txtSurcharge.Text)
        rowChallan("Interest") = Val(txtInterest.Text)
        rowChallan("Penalty") = Val(txtPenalty.Text)
        rowChallan("Fees234E") = Val(txtFees.Text)
        rowChallan("Other") = Val(txtOther.Text)
        ' Saves the total as displayed, without recomputing it; txtIncomeTax_TextChanged keeps it
        ' current.
        rowChallan("Total") = Val(txtTotal.Text)
        rowChallan("ChqNo") = txtChequeNo.Text
            If IsDate(mskChequeDate.Text) = True Then
                rowChallan("ChqDate") = CDate(mskChequeDate.Text).ToString("dd/MM/yyyy")
            End If
            rowChallan("DrawnOnBank") = cboBankName.Text
            If IsDate(mskPaymentDate.Text) = True Then
                rowChallan("DateOfPayment") = CDate(mskPaymentDate.Text).ToString("dd/MM/yyyy")
            End If

            rowChallan("BankBranchName") = txtPaymentBank.Text
            rowChallan("BSRCode") = txtBSRCode.Text
            rowChallan("ChallanSrNo") = txtChallanNo.Text

            rowChallan("EducationCess") = Val(txtEduCess.Text)
        ' With no "-" in the nature text, SectionCode is stored empty, so LoadChallan will select
        ' nothing for this challan.
        If cboNatureOfPayment.Text.Contains("-") Then
            ' Keeps only the text before the first "-". For example, "92B - text" is stored as
            ' "92B".
            rowChallan("SectionCode") = Trim(cboNatureOfPayment.Text.Split("-")(0))
        Else
            rowChallan("SectionCode") = ""
        End If
        rowChallan("Quarter") = cboQuarter.Text

            ' Only a new row has to be added; an existing row was changed in place inside
            ' tblChallan.
            If tblChallan.Rows.Count = 0 Then
            tblChallan.Rows.Add(rowChallan)
            blnNew = True
        End If

        Connect.UpdateDataSet(strSql, tblChallan)

        ' After an insert, the list is reloaded and its last entry selected. The selection handler
        ' then sets lblChallanID from that entry and calls LoadChallan.
        If blnNew = True Then
            LoadList()
            cboChallanList.SelectedIndex = cboChallanList.Items.Count - 1
        End If


        blnNew = False
    End Sub
#End Region

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ResetChallan()
    End Sub

    ''' <summary>
    ''' Sets lblChallanID to -1; the integer is converted to the text "-1". LoadChallan ignores that
    ''' value, and SaveChallan then inserts a new row. The challan date is reset to today.
    ''' </summary>
    Private Sub ResetChallan()
        lblChallanID.Text = -1
        cboNatureOfPayment.SelectedIndex = -1
        radTaxPayer.Checked = True
        txtIncomeTax.Text = ""
            txtFees.Text = ""
            txtSurcharge.Text = ""
            txtEduCess.Text = ""
            txtInterest.Text = ""
            txtPenalty.Text = ""
            txtOther.Text = ""
            txtChequeNo.Text = ""
            mskChequeDate.Text = "__/__/____"
            cboBankName.SelectedIndex = -1
            cboPaymentBank.SelectedIndex = -1
            txtPaymentBank.Text = ""
            txtBSRCode.Text = ""
            mskPaymentDate.Text = "__/__/____"
            txtChallanNo.Text = ""
        mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub txtIncomeTax_TextChanged(sender As Object, e As EventArgs) Handles txtIncomeTax.TextChanged
        ' Cess is computed only for natures whose text starts with 92A, 92B or 92C. For any other
        ' nature, the cess box keeps what was typed or loaded.
        If cboNatureOfPayment.Text.StartsWith("92A") = True Or cboNatureOfPayment.Text.StartsWith("92B") = True Or cboNatureOfPayment.Text.StartsWith("92C") = True Then
            ' The AY strings are compared as text, so "2020-2021" also counts as on or after
            ' "2019-2020" and gets 4%. For example, tax 10000 plus surcharge 1000 gives 440 at 4%
            ' and 330 at 3%. Math.Round rounds a .5 to the even neighbour, so 12.5 becomes 12.
            If cboAY.Text >= "2019-2020" Then
                txtEduCess.Text = Math.Round((Val(txtIncomeTax.Text) + Val(txtSurcharge.Text)) * 0.04)
            Else
                txtEduCess.Text = Math.Round((Val(txtIncomeTax.Text) + Val(txtSurcharge.Text)) * 0.03)
            End If
        End If

        ' Sums all seven amount boxes. Val turns a blank into 0 and stops at the first non-numeric
        ' character, so "1,000" counts as 1.
        txtTotal.Text = (Val(txtIncomeTax.Text) + Val(txtFees.Text) + Val(txtSurcharge.Text) + Val(txtEduCess.Text) + Val(txtInterest.Text) + Val(txtPenalty.Text) + Val(txtOther.Text))
    End Sub

    ''' <summary>
    ''' Parses the entry built by LoadList, where index 3 holds the ChallanID. Split replaces the
    ''' declared six-element array with its own result.
    ''' </summary>
    Private Sub cboChallanList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChallanList.SelectedIndexChanged
        Dim strArr(5) As String
        If cboChallanList.SelectedIndex = -1 Then Exit Sub
        strArr = Split(cboChallanList.Text, "|")
        lblChallanID.Text = strArr(3).Trim
        LoadChallan()
    End Sub

    ''' <summary>
    ''' Val(ID) &lt;= 0 covers "-1" and a blank, so an unsaved challan is never sent to the DELETE.
    ''' After deletion the list reloads, but the form keeps the deleted challan's values and ID. A
    ''' later save with that ID finds no row and inserts a new one.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If Val(lblChallanID.Text) <= 0 Then
            Exit Sub
        Else
            Dim strsql As String
            strsql = "Delete From Challan Where ChallanID=" & lblChallanID.Text
            Connect.RunSql(strsql)
            MsgBox("Challan Deleted", vbInformation)
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the left margin box sets blnMarginChange; txtTop below does the same.
    ''' </summary>
    Private Sub txtLeft_TextChanged(sender As Object, e As EventArgs) Handles txtLeft.TextChanged
        blnMarginChange = True
    End Sub

    Private Sub txtTop_TextChanged(sender As Object, e As EventArgs) Handles txtTop.TextChanged
        blnMarginChange = True
    End Sub

    ''' <summary>
    ''' Pressing Delete clears the selection, which lets the user empty an optional combo; the next
    ''' four handlers do the same for their combos.
    ''' </summary>
    Private Sub cboBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBankName.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboBankName.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboNatureOfPayment_KeyDown(sender As Object, e As KeyEventArgs) Handles cboNatureOfPayment.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboNatureOfPayment.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboPaymentBank_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPaymentBank.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboPaymentBank.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboQuarter_KeyDown(sender As Object, e As KeyEventArgs) Handles cboQuarter.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboQuarter.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboState.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Switches the cess caption at AY "2019-2020", using the same text comparison as the cess
    ''' rate. "&amp;&amp;" shows one ampersand, because a single &amp; in a Label marks a mnemonic
    ''' key.
    ''' </summary>
    Private Sub cboAY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAY.SelectedIndexChanged
        If cboAY.Text >= "2019-2020" Then
            lblCess.Text = "Health && Education Cess"
        Else
            lblCess.Text = "Education Cess"
        End If
    End Sub

    Private Sub btnNew_MouseHover(sender As Object, e As EventArgs) Handles btnNew.MouseHover
    End Sub

    Private Sub btnNew_MouseLeave(sender As Object, e As EventArgs) Handles btnNew.MouseLeave
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
    End Sub

    Private Sub btnPreview_MouseHover(sender As Object, e As EventArgs) Handles btnPreview.MouseHover
    End Sub

    Private Sub btnPreview_MouseLeave(sender As Object, e As EventArgs) Handles btnPreview.MouseLeave
    End Sub

    Private Sub btnPrint_MouseHover(sender As Object, e As EventArgs) Handles btnPrint.MouseHover
    End Sub

    Private Sub btnPrint_MouseLeave(sender As Object, e As EventArgs) Handles btnPrint.MouseLeave
    End Sub

    Private Sub btnDelete_MouseHover(sender As Object, e As EventArgs) Handles btnDelete.MouseHover
    End Sub

    Private Sub btnDelete_MouseLeave(sender As Object, e As EventArgs) Handles btnDelete.MouseLeave
    End Sub

    Private Sub btnPrintCheque_MouseHover(sender As Object, e As EventArgs) Handles btnPrintCheque.MouseHover
    End Sub

    Private Sub btnPrintCheque_MouseLeave(sender As Object, e As EventArgs) Handles btnPrintCheque.MouseLeave
    End Sub

    Private Sub btnEPayment_MouseEnter(sender As Object, e As EventArgs) Handles btnEPayment.MouseEnter
    End Sub

    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
    End Sub

    ''' <summary>
    ''' A demo-expired licence gets a message instead of the payment page; every other licence type
    ''' opens it.
    ''' </summary>
    Private Sub btnEPaymentWeb_Click(sender As Object, e As EventArgs) Handles btnEPaymentWeb.Click
        If GalreRen_TDS.LicenseType = GalreRen_TDS.License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & _
                   "This feature available only with License Version" & vbCrLf & _
                   "Pleasse contact Example Software Services Pvt. Ltd. " & vbCrLf & _
                   "PhNo. (0000) 0000000 Fax: (0000) 0000001", MsgBoxStyle.Exclamation)
        Else
            WebEPayment()
        End If
    End Sub

    ''' <summary>
    ''' Loads the payment page in a new frmWeb before showing it. The loops pump messages with
    ''' DoEvents until the browser is idle and the document is complete. The page must finish
    ''' loading before its sendRequest script can be called, and the second wait lets that call's
    ''' navigation finish.
    ''' </summary>
    Private Sub WebEPayment()
        ' From here on, any error ends the run with its message.
        On Error GoTo WebError
        Dim strURL As String
        Dim frmObj As New frmWeb
        strURL = "https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp"

        ' Disable the JavaScript error dialog box
        frmObj.WebBrowser1.ScriptErrorsSuppressed = True
        ' Passes the challan type "281" to the browser form through its label.
        frmObj.lblChallan.Text = "281"

        ' Navigate to the web page
        frmObj.WebBrowser1.Navigate(strURL)

        ' Wait while the WebBrowser control is busy
        Do While frmObj.WebBrowser1.IsBusy
            Application.DoEvents()
        Loop

        ' Wait until the WebBrowser control's state is "Complete"
        Do While frmObj.WebBrowser1.ReadyState _
                <> WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        ' Navigating to a javascript: URL runs the loaded page's sendRequest function with 281 as
        ' its argument.
        frmObj.WebBrowser1.Navigate("javascript:sendRequest(281)")
        Do While frmObj.WebBrowser1.IsBusy
            Application.DoEvents()
        Loop

        ' Wait until the WebBrowser control's state is "Complete"
        Do While frmObj.WebBrowser1.ReadyState _
                <> WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop

        ' The form is shown only after both loads finish, so the user first sees the page the
        ' script led to.
        frmObj.Show()
        frmObj.BringToFront()
        Exit Sub
WebError:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub chkSelectALL_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectALL.CheckedChanged
        SelectAllNature()
    End Sub


    ''' <summary>
    ''' Ticks or clears column 0 for rows up to NonEmptyRowCount; rows after the last non-empty row
    ''' are left alone.
    ''' </summary>
    Private Sub SelectAllNature()
        Dim irow As Int32
        If chkSelectALL.Checked = True Then
            For irow = 0 To sprList_Sheet1.NonEmptyRowCount - 1 Step 1
                sprList_Sheet1.Cells(irow, 0).Value = True
            Next irow
        Else
            For irow = 0 To sprList_Sheet1.NonEmptyRowCount - 1 Step 1
                sprList_Sheet1.Cells(irow, 0).Value = False
            Next irow
        End If
    End Sub

    Private Sub btnCancelCustomList_Click(sender As Object, e As EventArgs) Handles btnCancelCustomList.Click
        pnlCustomList.Visible = False
    End Sub

    ''' <summary>
    ''' Looks in the SQL Server catalog view sys.Tables for TDS_ChallanCustomList. If the table is
    ''' absent, it creates it with nullable AssesseeNo and SectionCode columns. The reader is closed
    ''' on both branches before any other command runs.
    ''' </summary>
    Private Sub CheckChallanCustomListTable()
        Dim myReader As OleDbDataReader
        Dim strSql As String
        DataGateway.CheckDatabaseConnection()
        Dim db_TableName As String = "TDS_ChallanCustomList"

        strSql = "Select * from sys.Tables where name ='" & db_TableName & "'"
        myReader = Connect.GetReader(strSql)
        If myReader.HasRows = True Then
            myReader.Close()
        Else
            myReader.Close()
            'Add table into database

            strSql = "CREATE TABLE [dbo].[" & db_TableName & "](" & _
                    "[AssesseeNo] [bigint] NULL," & _
                    "[SectionCode] [nvarchar](50) NULL" & _
                ") ON [PRIMARY]"

            Connect.RunSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the assessee's whole custom list. It deletes the existing rows, then adds one row
    ''' for each ticked row of sprList, taking the section code from column 1. FillNatureOfPayment
    ''' then rebuilds the nature combo from the saved list.
    ''' </summary>
    Private Sub btnSaveCustomeList_Click(sender As Object, e As EventArgs) Handles btnSaveCustomeList.Click
        Dim tblDataSet As New DataSet
        Dim tblDetail As New DataTable
        Dim rowDetail As DataRow
        Dim Index As Int32
        Dim strSql As String

        strSql = "Delete From TDS_ChallanCustomList Where AssesseeNo=" & lblAssesseeNo.Text
        DataGateway.CheckDatabaseConnection()
        Connect.RunSql(strSql)

        ' After the delete, this query returns no rows, but it still provides the columns NewRow
        ' needs and the query text UpdateDataSet uses.
        strSql = "Select * From TDS_ChallanCustomList Where AssesseeNo=" & lblAssesseeNo.Text
        tblDetail = Connect.GetTable(strSql)

        For Index = 0 To sprList_Sheet1.NonEmptyRowCount - 1 Step 1
            ' Column 0 holds the tick box; only rows where it is True are saved.
            If sprList_Sheet1.Cells(Index, 0).Value = True Then
                rowDetail = tblDetail.NewRow
                rowDetail("AssesseeNo") = Val(lblAssesseeNo.Text)
                rowDetail("SectionCode") = sprList_Sheet1.Cells(Index, 1).Text.Trim
                tblDetail.Rows.Add(rowDetail)
            End If
        Next

        Connect.UpdateDataSet(strSql, tblDetail)

        FillNatureOfPayment()
        pnlCustomList.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the custom-list panel at a fixed position and size on top of the other controls.
    ''' Cancel or save hides it again.
    ''' </summary>
    Private Sub btnCustomize_Click(sender As Object, e As EventArgs) Handles btnCustomize.Click
        pnlCustomList.Visible = True
        pnlCustomList.Location = New System.Drawing.Point(3, 51)
        pnlCustomList.Size = New Point(1346, 638)
        pnlCustomList.BringToFront()
    End Sub
End Class
