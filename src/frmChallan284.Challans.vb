' Edits, saves, deletes and prints ITNS 284 challans for one assessee on this form. SaveChallan
' and LoadChallan map the form's controls to and from one row of the Challan table, keyed by the
' ID held in lblChallanID. The challan list, the ID label and LoadChallan are chained: picking a
' list entry parses the ID out of the entry text and reloads the fields. Preview and print each
' build a fresh ReportDocument from the Challan284 report file, fill it through Populate284, then
' apply A4 paper and the margins typed on the form. strTypeOFPayment and blnMarginChange are
' shared state set by control events and read later by save and print.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmChallan284
    Inherits Form

    ''' <summary>
    ''' Inserts or updates the challan whose ID is in lblChallanID: the same SELECT text is used to
    ''' fetch the row, to decide insert or update by its row count, and is handed back with the
    ''' edited table to UpdateDataSet.
    ''' </summary>
    Private Sub SaveChallan()
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String
        Dim drNew As DataRow
        Dim blnNew As Boolean = False

        ' Val then CLng turns a blank or non-numeric label into 0, so such a label finds no row
        ' and the save becomes an insert.
        strSql = "Select * From Challan  Where ChallanID=" & CLng(Val(lblChallanID.Text))
        Dim daTemp As DataTable = GetTable(strSql)

        ' With no match, a detached new row is filled first and added to the table only after all
        ' columns are set, further down.
        If daTemp.Rows.Count = 0 Then
            drNew = daTemp.NewRow()
        Else
            drNew = daTemp.Rows(0)
        End If

        drNew("AssesseeNo") = Val(lblAssesseeNo.Text)
        drNew("AY") = cboAY.Text
        drNew("ChallanNo") = "ITNS284"
        ' Each date column is written as a dd/MM/yyyy string and only when the mask holds a valid
        ' date; otherwise an existing row keeps its earlier value for that column and a new row
        ' leaves it unset.
        If IsDate(mskChallanDate.Text) Then
            drNew("ChallanDate") = CDate(mskChallanDate.Text).ToString("dd/MM/yyyy")
        End If
        drNew("InstallmentNo") = 0
        ' Corporation tax is stored as 0 and every other choice as 1; LoadChallan reads the same
        ' 0/1 back into the radio buttons.
        drNew("TaxApplicable") = IIf(radCorporationTax.Checked = True, 0, 1)
        ' strTypeOFPayment comes from the rad108/rad109 CheckedChanged handlers rather than from
        ' reading the buttons here.
        drNew("TypeOfPayment") = strTypeOFPayment
        drNew("IncomeTax") = Val(txtIncomeTax.Text)
        drNew("Surcharge") = Val(txtSurcharge.Text)
        drNew("Interest") = Val(txtInterest.Text)
        drNew("Penalty") = Val(txtPenalty.Text)
        drNew("Other") = Val(txtOther.Text)
        drNew("Total") = Val(txtTotal.Text)
        drNew("ChqNo") = txtChequeNo.Text
        If IsDate(mskChequeDate.Text) Then
            drNew("ChqDate") = CDate(mskChequeDate.Text).ToString("dd/MM/yyyy")
        End If

        drNew("DrawnOnBank") = cboBankName.Text

        If IsDate(mskPaymentDate.Text) Then
            drNew("DateOfPayment") = CDate(mskPaymentDate.Text).ToString("dd/MM/yyyy")
        End If

        drNew("BankBranchName") = txtPaymentBank.Text
        drNew("BSRCode") = txtBSRCode.Text
        drNew("ChallanSrNo") = txtChallanNo.Text
        drNew("EducationCess") = Val(txtEduCess.Text)

        If daTemp.Rows.Count = 0 Then
            daTemp.Rows.Add(drNew)
            blnNew = True
        End If

        UpdateDataSet(strSql, daTemp)

        ' After an insert the list is reloaded and its last entry selected, which relies on the
        ' new challan being listed last; the selection fires cboChallanList_SelectedIndexChanged,
        ' which puts the new ID into lblChallanID and reloads the form from the saved row.
        If blnNew Then
            LoadList()
            cboChallanList.SelectedIndex = cboChallanList.Items.Count - 1
        End If
        Me.Cursor = Cursors.Default
        blnNew = False
    End Sub
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ResetChallan()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveChallan()
    End Sub

    ''' <summary>
    ''' An expired demo licence only shows a notice and stops; any other licence type goes on to
    ''' Epayment.
    ''' </summary>
    Private Sub btnEPayment_Click(sender As Object, e As EventArgs) Handles btnEPayment.Click
        If LicenseType = License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." & vbCrLf & "This feature available only with License Version" & vbCrLf & "Pleasse contact Bluefield Software Pvt. Ltd. " & vbCrLf & "PhNo. (0000) 5550100 Fax: (0000) 5550199", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Epayment()
        End If
    End Sub

    ''' <summary>
    ''' Margin edits only raise a flag; preview or print then stores the margins once through
    ''' AddUpdateMargin and clears it.
    ''' </summary>
    Private Sub txtLeft_TextChanged(sender As Object, e As EventArgs) Handles txtLeft.TextChanged
        blnMarginChange = True
    End Sub

    Private Sub txtTop_TextChanged(sender As Object, e As EventArgs) Handles txtTop.TextChanged
        blnMarginChange = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, and the last handler raised leaves its
    ''' code in strTypeOFPayment for SaveChallan to store.
    ''' </summary>
    Private Sub rad109_CheckedChanged(sender As Object, e As EventArgs) Handles rad109.CheckedChanged
        strTypeOFPayment = "109"
    End Sub

    Private Sub rad108_CheckedChanged(sender As Object, e As EventArgs) Handles rad108.CheckedChanged
        strTypeOFPayment = "108"
    End Sub

    ''' <summary>
    ''' A SelectedIndex of -1 (list cleared or reset) is ignored so LoadChallan does not run for no
    ''' entry.
    ''' </summary>
    Private Sub cboChallanList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChallanList.SelectedIndexChanged
        Dim arrList(5) As String

        If cboChallanList.SelectedIndex = -1 Then Exit Sub

        ' List entries are "|"-separated and the fourth field (index 3) is the challan ID, so
        ' every entry needs at least four fields; the fixed-size declaration above is replaced by
        ' the Split result.
        arrList = Split(cboChallanList.Text, "|")
        lblChallanID.Text = arrList(3).Trim
        LoadChallan()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim strSql As String

        ' Only a positive ID reaches the DELETE; a blank or zero label does nothing, and a
        ' successful delete refreshes the challan list.
        If Val(lblChallanID.Text) > 0 Then
            strSql = "Delete From Challan Where ChallanID=" & CLng(Val(lblChallanID.Text))
            RunSql(strSql)
            MsgBox("Challan Deleted", vbInformation)
            LoadList()
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from the Challan row named by lblChallanID; with no row it resets the fields
    ''' to blanks and today's challan date.
    ''' </summary>
    Private Sub LoadChallan()
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String

        strSql = "Select * From Challan  Where ChallanID=" & CLng(Val(lblChallanID.Text))
        Dim daTemp As DataTable = GetTable(strSql)

        If daTemp.Rows.Count > 0 Then
            ' A null date column becomes "", which fails IsDate, so nulls and unparseable text
            ' both show the empty mask placeholder instead of raising in CDate.
            If IsDate(IIf(IsDBNull(daTemp.Rows(0)("ChallanDate")), "", daTemp.Rows(0)("ChallanDate"))) Then
                mskChallanDate.Text = CDate(IIf(IsDBNull(daTemp.Rows(0)("ChallanDate")), "", daTemp.Rows(0)("ChallanDate"))).ToString("dd/MM/yyyy")
            Else
                mskChallanDate.Text = "__/__/____"
            End If

            ' The stored 0/1 is compared as text against 0; anything other than 0 selects income
            ' tax, mirroring SaveChallan.
            If daTemp.Rows(0)!TaxApplicable.ToString = 0 Then
                radCorporationTax.Checked = True
            Else
                radIncomeTax.Checked = True
            End If

            ' Null amounts show as 0 rather than blank; passing through Val also turns a stored
            ' value such as 1500.00 into "1500".
            txtIncomeTax.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("IncomeTax")), 0, daTemp.Rows(0)("IncomeTax")))
            txtSurcharge.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("Surcharge")), 0, daTemp.Rows(0)("Surcharge")))
            txtEduCess.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("EducationCess")), 0, daTemp.Rows(0)("EducationCess")))
            txtInterest.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("Interest")), 0, daTemp.Rows(0)("Interest")))
            txtPenalty.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("Penalty")), 0, daTemp.Rows(0)("Penalty")))
            txtOther.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("Other")), 0, daTemp.Rows(0)("Other")))
            txtTotal.Text = Val(IIf(IsDBNull(daTemp.Rows(0)("Total")), 0, daTemp.Rows(0)("Total")))
            txtChequeNo.Text = IIf(IsDBNull(daTemp.Rows(0)("ChqNo")), "", daTemp.Rows(0)("ChqNo"))
            If IsDate(IIf(IsDBNull(daTemp.Rows(0)("ChqDate")), "", daTemp.Rows(0)("ChqDate"))) Then
                mskChequeDate.Text = CDate(IIf(IsDBNull(daTemp.Rows(0)("ChqDate")), "", daTemp.Rows(0)("ChqDate"))).ToString("dd/MM/yyyy")
            Else
                mskChequeDate.Text = "__/__/____"
            End If

            ' A stored bank name is typed into the combo text even when it is not one of its
            ' items; a missing one clears the selection.
            If IIf(IsDBNull(daTemp.Rows(0)("DrawnOnBank")), "", daTemp.Rows(0)("DrawnOnBank")) <> "" Then

                cboBankName.Text = IIf(IsDBNull(daTemp.Rows(0)("DrawnOnBank")), "", daTemp.Rows(0)("DrawnOnBank"))

            Else
                cboBankName.SelectedIndex = -1
            End If


            If IsDate(IIf(IsDBNull(daTemp.Rows(0)("DateOfPayment")), "", daTemp.Rows(0)("DateOfPayment"))) Then
                mskPaymentDate.Text = CDate(IIf(IsDBNull(daTemp.Rows(0)("DateOfPayment")), "", daTemp.Rows(0)("DateOfPayment"))).ToString("dd/MM/yyyy")
            Else
                mskPaymentDate.Text = "__/__/____"
            End If

            txtPaymentBank.Text = IIf(IsDBNull(daTemp.Rows(0)("BankBranchName")), "", daTemp.Rows(0)("BankBranchName"))

            txtBSRCode.Text = IIf(IsDBNull(daTemp.Rows(0)("BSRCode")), "", daTemp.Rows(0)("BSRCode"))
            txtChallanNo.Text = IIf(IsDBNull(daTemp.Rows(0)("ChallanSrNo")), "", daTemp.Rows(0)("ChallanSrNo"))

            ' Setting a radio button here raises its CheckedChanged handler, which also updates
            ' strTypeOFPayment; any code other than 108 or 109 leaves both buttons as they were.
            Select Case daTemp.Rows(0)!TypeOfPayment.ToString
                Case "108"
                    rad108.Checked = True
                Case "109"
                    rad109.Checked = True
            End Select

        Else
            mskChallanDate.Text = Date.Today.ToString("dd/MM/yyyy")
            txtIncomeTax.Text = ""
            txtSurcharge.Text = ""
            txtEduCess.Text = ""
            txtInterest.Text = ""
            txtPenalty.Text = ""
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
        End If


        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the form's values into the loaded ReportToView, so it must run after
    ''' ReportDocument.Load and before the report is shown or printed.
    ''' </summary>
    Private Sub Populate284()

        ' With On Error Resume Next any failing statement, such as a missing report object or a
        ' bad CLng, is skipped and filling goes on with the next field.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        SetCrText(ReportToView, "txtFileNo", frmAssesseeIndex.txtFileNo.Text)

        ' Only one of the txtCompany/txtNonCompany objects stays visible, following which tax
        ' radio button is checked, and the matching box gets the same marker character used for
        ' 108 and 109.
        If radCorporationTax.Checked = True Then
            SetCrText(ReportToView, "txtCorporationTax", "ü")
            ReportToView.ReportDefinition.ReportObjects().Item("txtNonCompany").ObjectFormat.EnableSuppress = True
            ReportToView.ReportDefinition.ReportObjects().Item("txtCompany").ObjectFormat.EnableSuppress = False
        End If

        If radIncomeTax.Checked = True Then
            SetCrText(ReportToView, "txtIncomeTax", "ü")
            ReportToView.ReportDefinition.ReportObjects().Item("txtNonCompany").ObjectFormat.EnableSuppress = False
            ReportToView.ReportDefinition.ReportObjects().Item("txtCompany").ObjectFormat.EnableSuppress = True
        End If

        SetCrText(ReportToView, "txtPAN", txtPAN.Text)

        ' The bar-code fields are filled only when chkPANBarCode is unchecked; the bar-code text
        ' is the upper-cased PAN between asterisks.
        If chkPANBarCode.Checked = False Then
            SetCrText(ReportToView, "txtPANBarCode", "*" & txtPAN.Text.ToUpper & "*")
            SetCrText(ReportToView, "txtBCPAN", txtPAN.Text.ToUpper)
        End If

        SetCrText(ReportToView, "txtAssYear", cboAY.Text)
        SetCrText(ReportToView, "txtName", txtName.Text)

        ' This is a string comparison, so "2020-2021" passes and "2018-2019" does not; the cess
        ' caption changes only when it passes.
        If cboAY.Text >= "2019-2020" Then
            SetCrText(ReportToView, "txtCess", "Health & Education Cess")
        End If

        Dim strAddress As String

        ' Joins the non-empty address parts with ", " and the state with " - "; for example parts
        ' "12 Road", "Park", "", "Town", "" and state "Goa" give "12 Road, Park, Town - Goa".
        strAddress = txtAddress1.Text
        If strAddress <> "" Then
            strAddress = strAddress & ", " & txtAddress2.Text
        Else
            strAddress = txtAddress2.Text
        End If

        If strAddress <> "" Then
            If txtAddress3.Text <> "" Then
                strAddress = strAddress & ", " & txtAddress3.Text
            End If
        Else
            strAddress = txtAddress3.Text
        End If

        If strAddress <> "" Then
            If txtAddress4.Text <> "" Then
                strAddress = strAddress & ", " & txtAddress4.Text
            End If
        Else
            strAddress = txtAddress4.Text
        End If

        If strAddress <> "" Then
            If txtAddress5.Text <> "" Then
                strAddress = strAddress & ", " & txtAddress5.Text
            End If
        Else
            strAddress = txtAddress5.Text
        End If

        If strAddress <> "" Then
            If cboState.Text <> "" Then
                strAddress = strAddress & " - " & cboState.Text
            End If
        Else
            strAddress = cboState.Text
        End If
        SetCrText(ReportToView, "txtAddress1", strAddress)
        SetCrText(ReportToView, "txtTelNo", txtPhone.Text)

        If rad108.Checked = True Then
            SetCrText(ReportToView, "txt108", "ü")
        End If

        If rad109.Checked = True Then
            SetCrText(ReportToView, "txt109", "ü")
        End If

        SetCrText(ReportToView, "txtIT", txtIncomeTax.Text)
        SetCrText(ReportToView, "txtSC", txtSurcharge.Text)
        SetCrText(ReportToView, "txtEduCess", txtEduCess.Text)
        SetCrText(ReportToView, "txtInterest", txtInterest.Text)
        SetCrText(ReportToView, "txtPenalty", txtPenalty.Text)
        SetCrText(ReportToView, "txtOthers", txtOther.Text)
        SetCrText(ReportToView, "txtTotal", txtTotal.Text)


        Dim StrAmtW As String
        Dim Rupees, Lacs, Crores, Thousand, Hundred, Tens, Units As Long
        Dim MintTemp As Integer

        ' Splits the total into crores, lakhs, thousands, hundreds, tens and units, each written
        ' to its own report box; for 12345678 the parts are 1, 23, 45, 6, 7 and 8, and a total of
        ' 0 or blank fills none of them.
        If Val(txtTotal.Text) > 0 Then
            Rupees = Val(txtTotal.Text)
            Crores = Int(Rupees / 10000000)
            If Crores > 0 Then
                ' CByte means each part passed to AmtPartToWords must be 0 to 255; its words are
                ' split at the first space into the "1" and "2" boxes, or all go into the "1" box
                ' when there is no space.
                StrAmtW = AmtPartToWords(CByte(Crores))
                MintTemp = InStr(1, StrAmtW, " ", 1)
                If MintTemp <> 0 Then
                    SetCrText(ReportToView, "txtCrores1", Strings.Left(StrAmtW, MintTemp - 1))
                    SetCrText(ReportToView, "txtCrores2", Mid(StrAmtW, MintTemp + 1))
                Else
                    SetCrText(ReportToView, "txtCrores1", StrAmtW)
                End If
            End If
            ' Unlike the lower parts, a zero crore part writes nothing, leaving the crore boxes as
            ' the report defines them.
            Rupees = Rupees - (Crores * 10000000)

            Lacs = Int(Rupees / 100000)
            If Lacs > 0 Then
                StrAmtW = AmtPartToWords(CByte(Lacs))
                MintTemp = InStr(1, StrAmtW, " ", 1)
                If MintTemp <> 0 Then
                    SetCrText(ReportToView, "txtLacs1", Strings.Left(StrAmtW, MintTemp - 1))
                    SetCrText(ReportToView, "txtLacs2", Mid(StrAmtW, MintTemp + 1))
                Else
                    SetCrText(ReportToView, "txtLacs1", StrAmtW)
                End If
            Else
                SetCrText(ReportToView, "txtLacs1", "--")
            End If
            Rupees = Rupees - (Lacs * 100000)

            Thousand = Int(Rupees / 1000)
            If Thousand > 0 Then
                StrAmtW = AmtPartToWords(CByte(Thousand))
                MintTemp = InStr(1, StrAmtW, " ", 1)
                If MintTemp <> 0 Then
                    SetCrText(ReportToView, "txtThousand1", Strings.Left(StrAmtW, MintTemp - 1))
                    SetCrText(ReportToView, "txtThousand2", Mid(StrAmtW, MintTemp + 1))
                Else
                    SetCrText(ReportToView, "txtThousand1", StrAmtW)
                End If
            Else
                SetCrText(ReportToView, "txtThousand1", "--")
            End If
            Rupees = Rupees - (Thousand * 1000)

            Hundred = Int(Rupees / 100)
            If Hundred > 0 Then
                SetCrText(ReportToView, "txthundred", AmtPartToWords(CByte(Hundred)))
            Else
                SetCrText(ReportToView, "txthundred", "--")
            End If
            Rupees = Rupees - (Hundred * 100)

            Tens = Int(Rupees / 10)
            If Tens > 0 Then
                SetCrText(ReportToView, "txtTen", AmtPartToWords(CByte(Tens)))
            Else
                SetCrText(ReportToView, "txtTen", "--")
            End If
            Rupees = Rupees - (Tens * 10)

            Units = Rupees
            If Units > 0 Then
                SetCrText(ReportToView, "txtUnit", AmtPartToWords(CByte(Units)))

            Else
                SetCrText(ReportToView, "txtUnit", "--")
            End If
        End If


        SetCrText(ReportToView, "txtChequeNo", txtChequeNo.Text)
        SetCrText(ReportToView, "txtChqDate", mskChequeDate.Text)
        SetCrText(ReportToView, "txtDrawnOn", cboBankName.Text)
        SetCrText(ReportToView, "txtChallanDate", mskChallanDate.Text)

        Dim strAmountW As String = ""
        If txtTotal.Text <> "" Then
            ' The whole total is also written in words for the payer section; a non-numeric total
            ' fails CLng, the assignment is skipped, and the words stay empty.
            strAmountW = AmtToWords(CLng(txtTotal.Text)) & " only"
        End If

        SetCrText(ReportToView, "txtPayerPAN", txtPAN.Text)
        SetCrText(ReportToView, "txtPayerName", txtName.Text)
        SetCrText(ReportToView, "txtPayerChequeNo", txtChequeNo.Text)
        SetCrText(ReportToView, "txtPayerRs", txtTotal.Text)
        SetCrText(ReportToView, "txtPayerInWords", strAmountW)

        SetCrText(ReportToView, "txtPayerBankName", cboBankName.Text)
        SetCrText(ReportToView, "txtPayerAY", cboAY.Text)

        ' Select Case True takes the first checked button, so only one of the 108/109 payer boxes
        ' is marked.
        Select Case True
            Case rad108.Checked
                SetCrText(ReportToView, "txtPayer108", "ü")
            Case rad109.Checked
                SetCrText(ReportToView, "txtPayer109", "ü")


        End Select

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Pending margin edits are saved first, then any earlier report is closed and a new one
    ''' loaded, filled, set to A4 and shown in the preview form.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        Me.Cursor = Cursors.WaitCursor

        If blnMarginChange Then
            AddUpdateMargin("Challan284", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If

        CloseReportToView()
        ReportToView = Nothing
        ReportToView = New ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Challan284.rpt", OpenReportMethod.OpenReportByDefault)

        Populate284()

        ReportToView.PrintOptions.PaperSize = PaperSize.PaperA4

        Dim PageMargin As PageMargins
        ' The typed margins are multiplied by 56.7 before being applied, so a value of 10 becomes
        ' 567.
        PageMargin.leftMargin = Val(txtLeft.Text) * 56.7
        PageMargin.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(PageMargin)

        frmPreview.CrystalReportViewer1.ReportSource = ReportToView
        frmPreview.Show()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prepares the report the same way as preview but opens frmPrint instead of the preview
    ''' window.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Me.Cursor = Cursors.WaitCursor
        If blnMarginChange Then
            AddUpdateMargin("Challan284", Val(txtLeft.Text), Val(txtTop.Text))
            blnMarginChange = False
        End If

        ReportToView = Nothing
        ReportToView = New ReportDocument
        ReportToView.Load(Application.StartupPath & "\Reports\Challan284.rpt", OpenReportMethod.OpenReportByDefault)
        Populate284()

        ReportToView.PrintOptions.PaperSize = PaperSize.PaperA4

        Dim PageMargin As PageMargins
        PageMargin.leftMargin = Val(txtLeft.Text) * 56.7
        PageMargin.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(PageMargin)

        frmPrint.Show()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Delete clears the selection in these combos so a choice can be emptied from the keyboard.
    ''' </summary>
    Private Sub cboBankName_KeyDown(sender As Object, e As KeyEventArgs) Handles cboBankName.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboBankName.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboPaymentBank_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPaymentBank.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboPaymentBank.SelectedIndex = -1
        End If
    End Sub

    Private Sub cboState_KeyDown(sender As Object, e As KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboState.SelectedIndex = -1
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

    Private Sub btnPrintCheque_Click(sender As Object, e As EventArgs) Handles btnPrintCheque.Click

    End Sub

    Private Sub btnPrintCheque_MouseHover(sender As Object, e As EventArgs) Handles btnPrintCheque.MouseHover
    End Sub

    Private Sub btnPrintCheque_MouseLeave(sender As Object, e As EventArgs) Handles btnPrintCheque.MouseLeave
    End Sub

    Private Sub btnEPayment_MouseHover(sender As Object, e As EventArgs) Handles btnEPayment.MouseHover
    End Sub

    Private Sub btnEPayment_MouseLeave(sender As Object, e As EventArgs) Handles btnEPayment.MouseLeave
    End Sub

    Private Sub btnClose_MouseHover(sender As Object, e As EventArgs) Handles btnClose.MouseHover
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
    End Sub

End Class
