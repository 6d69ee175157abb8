' Fills the nature-of-payment combo and its customise grid, turns the form's challan fields into
' text on a Crystal report, and shows that report in the preview form. FillNatureOfPayment builds
' the full list, then cuts the combo down to the codes saved for the current assessee. The preview
' path saves changed margins, replaces the shared ReportToView with a freshly loaded report, lets
' Populate281 write every text object, then applies paper size and margins before handing it to
' the viewer. Populate281 only writes into ReportToView, so it must run after a report has been
' loaded. IfNatureNotLoaded reshapes a stored section string so the combo text lines up with a
' list entry.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every entry starts with a three-character code, then the section, then the description.
    ''' Populate281 reads the first three characters as the printed code, so new entries must keep
    ''' that layout. The customise panel (sprList) lists every entry; once a customised list is
    ''' saved for the assessee, only its codes stay in the combo.
    ''' </summary>
    Private Sub FillNatureOfPayment()
        ' Clearing first makes a repeat call rebuild the list instead of appending a second copy
        ' of every entry.
        cboNatureOfPayment.Items.Clear()
        cboNatureOfPayment.Items.Add("92A - 192   - Payment to Govt. Employees other than Union Government Employee")
        cboNatureOfPayment.Items.Add("92B - 192   - Payment of Employees other than Govt. Employees")
        cboNatureOfPayment.Items.Add("193 - 193   - Interest on securities")
        cboNatureOfPayment.Items.Add("194 - 194   - Dividend")
        cboNatureOfPayment.Items.Add("94A - 194A  - Interest other than interest on securities")
        cboNatureOfPayment.Items.Add("94B - 194B  - Winnings from lotteries and crossword puzzles")
        cboNatureOfPayment.Items.Add("4BB - 194BB - Winnings from horse race")
        cboNatureOfPayment.Items.Add("94C - 194C  - Payment of contractors and sub-contractors")
        cboNatureOfPayment.Items.Add("94D - 194D  - Insurance Commission")
        cboNatureOfPayment.Items.Add("94E - 194E  - Payments to non-resident Sportsmen/Sport Associations")
        cboNatureOfPayment.Items.Add("4EE - 194EE - Payments in respect of Deposits under National Savings Scheme")
        cboNatureOfPayment.Items.Add("94F - 194F  - Payments on account of Re-purchase of Units by Mutual Funds")
        cboNatureOfPayment.Items.Add("94G - 194G  - Commision, prize etc. on sale of Lottery tickets")
        cboNatureOfPayment.Items.Add("94H - 194H  - Commission or Brokerage")
        cboNatureOfPayment.Items.Add("94I - 194I  - (a)Rent of plant and machinery")
        cboNatureOfPayment.Items.Add("94I - 194I  - (b)Rent of land or building or furniture or fitting")
        cboNatureOfPayment.Items.Add("94J - 194J  - Fees For Professional Or Technical Services")
        cboNatureOfPayment.Items.Add("94K - 194K  - Income payable to a Resident Assessee in respect of Units of a specified Mutual Fund or of the Units of the UTI")
        cboNatureOfPayment.Items.Add("94N - 194N  - Payment of certain amounts in cash")

        cboNatureOfPayment.Items.Add("195 - 195   - Other sums payable to a non-resident")
        cboNatureOfPayment.Items.Add("96A - 196A  - Income in respect of units of Non-Residents")
        cboNatureOfPayment.Items.Add("96B - 196B  - Payments in respect of Units to an Offshore Fund")
        cboNatureOfPayment.Items.Add("96C - 196C  - Income from foreign Currency Bonds or shares of Indian Company payable to Non-Resident")
        cboNatureOfPayment.Items.Add("96D - 196D  - Income of foreign institutional investors from securities")

        cboNatureOfPayment.Items.Add("6CA - 206C  - Alcoholic liquor for human consumption")
        cboNatureOfPayment.Items.Add("6CB - 206C  - Timber obtained under forest lease")
        cboNatureOfPayment.Items.Add("6CC - 206C  - Timber obtained other than forest lease")
        cboNatureOfPayment.Items.Add("6CD - 206C  - Any other forest produce not being timber or tendu leaves")
        cboNatureOfPayment.Items.Add("6CE - 206C  - Scrap")
        cboNatureOfPayment.Items.Add("6CF - 206C  - Parking Lot")
        cboNatureOfPayment.Items.Add("6CG - 206C  - Toll Plaza")
        cboNatureOfPayment.Items.Add("6CH - 206C  - Mining and Quarrying")
        cboNatureOfPayment.Items.Add("6CI - 206C  - Tendu Leaves")
        cboNatureOfPayment.Items.Add("4LB - 194LB - Income by way of interest from infrastructure debt fund payable to a non-resident")
        cboNatureOfPayment.Items.Add("4LC - 194LC - Income by way of interest from specified company payable to a non-resident")

        cboNatureOfPayment.Items.Add("6CJ - 206C  - Minerals")
        cboNatureOfPayment.Items.Add("6CK - 206C  - Bullion and Jewellery")
        cboNatureOfPayment.Items.Add("6CL - 206C  - TCS on sale of Motor vehicle")
        cboNatureOfPayment.Items.Add("6CM - 206C  - TCS on sale in cash of any goods (other than bullion/jewellery)")
        cboNatureOfPayment.Items.Add("6CN - 206C  - TCS on providing of any services (other than Ch-XVII-B)")
        cboNatureOfPayment.Items.Add("94L - 194LA - Payment of Compensation on Acquisition of Certain Immovable property")
        cboNatureOfPayment.Items.Add("92C - 192C  - Payments made to Union Govt. employees.Applicable from for statement pertaining to FY 2013-14 onwards.")
        cboNatureOfPayment.Items.Add("2AA - 192A  - Payment of accumulated balance due to an employee")
        cboNatureOfPayment.Items.Add("4BA - 194LBA- Certain income from units of a business trust")
        cboNatureOfPayment.Items.Add("LBB - 194LBB- Income in respect of units of investment fund")
        cboNatureOfPayment.Items.Add("LBC - 194LBC- Income in respect of investment in securitization trust")

        cboNatureOfPayment.Items.Add("4LD - 194LD-  Interest on Rupee denominated bond of Company or Government Securities")
        cboNatureOfPayment.Items.Add("4IC - 194IC-  Payment under specified agreement")
        cboNatureOfPayment.Items.Add("6CO - 206C -  TCS on foreign remittance")
        cboNatureOfPayment.Items.Add("6CP - 206C -  TCS on Sales of Goods")
        cboNatureOfPayment.Items.Add("94O - 194O -  TDS on E-commerce transations")

        ' The saved custom list is read only after all entries are added, so the grid below can
        ' offer every entry whatever was saved before.
        DataGateway.CheckDatabaseConnection()
        Dim cmdCustom As New OleDb.OleDbCommand("Select SectionCode From TDS_ChallanCustomList Where AssesseeNo=?", cnChallan)
        ' Val turns a blank or non-numeric assessee label into 0, and that value is still sent as
        ' the parameter.
        cmdCustom.Parameters.AddWithValue("AssesseeNo", Val(lblAssesseeNo.Text))
        Dim lstCustom As New List(Of String)
        Dim rdCustom As OleDb.OleDbDataReader = cmdCustom.ExecuteReader()
        While rdCustom.Read
            lstCustom.Add(rdCustom("SectionCode").ToString)
        End While
        ' The reader is closed before the loop so the connection is free again for later commands
        ' on cnChallan.
        rdCustom.Close()
        ' Grid rows are sized from the full list before any entry is removed, so grid row i always
        ' matches the i-th entry as first added.
        sprList_Sheet1.RowCount = cboNatureOfPayment.Items.Count
        ' Walking backwards keeps RemoveAt(i) from shifting the entries still to be visited; a
        ' forward loop would skip the item after each removal.
        For i As Integer = cboNatureOfPayment.Items.Count - 1 To 0 Step -1
            ' Both 94I entries give the code "94I", so a saved "94I" ticks and keeps both rent
            ' lines together and can't keep just one.
            Dim strCode As String = cboNatureOfPayment.Items(i).ToString.Substring(0, 3)
            Dim blnListed As Boolean = lstCustom.Contains(strCode)
            sprList_Sheet1.Cells(i, 0).Value = blnListed
            sprList_Sheet1.Cells(i, 1).Text = strCode
            sprList_Sheet1.Cells(i, 2).Text = cboNatureOfPayment.Items(i).ToString
            ' With no saved rows lstCustom is empty and nothing is removed, so an assessee without
            ' a custom list sees every entry.
            If lstCustom.Count > 0 And Not blnListed Then cboNatureOfPayment.Items.RemoveAt(i)
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnEPayment_Click(sender As Object, e As EventArgs) Handles btnEPayment.Click
        ' When the demo licence has expired only a message box is shown and EPayment is not
        ' called.
        If LicenseType = GalreRen_TDS.License_Type.DEMO_EXPIRED Then
            MsgBox("Demo Version Expired.Challan will be completly filled with master data for e-Payment." + vbCrLf +
                   "This feature available only with License Version" + vbCrLf +
                   "Pleasse contact Example Software Company " + vbCrLf +
                   "PhNo. (0000) 5550100 Fax: (0000) 5550199", MsgBoxStyle.Exclamation)
        Else
            EPayment()
        End If
    End Sub


    Private Sub Populate281()
        ' Each SetCrText call that raises an error is skipped and the next one runs, so one
        ' missing report field doesn't stop the rest of the challan from being filled.
        On Error Resume Next

        ' The file number is read from the assessee index form, not from this form.
        SetCrText(ReportToView, "txtFileNo", frmAssesseeIndex.txtFileNo.Text)
        SetCrText(ReportToView, "txtPAN", txtPAN.Text)
        ' The marker character is written into the company or non-company box; if neither option
        ' is checked both boxes and txtPayerOnAccount stay as the report left them.
        If radCompany.Checked = True Then
            SetCrText(ReportToView, "txtCompanies", "ü")
            SetCrText(ReportToView, "txtPayerOnAccount", "Company Deductees")
        End If
        If radNonCompany.Checked = True Then
            SetCrText(ReportToView, "txtNonCompanies", "ü")
            SetCrText(ReportToView, "txtPayerOnAccount", "Non-Company Deductees")
        End If
        SetCrText(ReportToView, "txtQuarter", cboQuarter.Text)
        SetCrText(ReportToView, "txtTAN", txtTAN.Text)
        SetCrText(ReportToView, "txtAssYear", cboAY.Text)
        SetCrText(ReportToView, "txtPAN", txtPAN.Text)
        ' The assessment years are compared as strings, so "2020-2021" sorts at or above
        ' "2019-2020" and gets the cess label; earlier years keep the report's own text.
        If cboAY.Text >= "2019-2020" Then SetCrText(ReportToView, "txtCess", "Health & Education Cess")
        SetCrText(ReportToView, "txtName", txtName.Text)

        Dim strAddress As String

        ' Each of the five address lines joins on ", " only when both what is built so far and the
        ' next line are non-empty; for lines "A", "", "C" the result is "A, C".
        strAddress = txtAddress1.Text
        If strAddress <> "" Then
            If txtAddress2.Text <> "" Then strAddress = strAddress & ", " & txtAddress2.Text
        Else
            strAddress = txtAddress2.Text
        End If
        If strAddress <> "" Then
            If txtAddress3.Text <> "" Then strAddress = strAddress & ", " & txtAddress3.Text
        Else
            strAddress = txtAddress3.Text
        End If
        If strAddress <> "" Then
            If txtAddress4.Text <> "" Then strAddress = strAddress & ", " & txtAddress4.Text
        Else
            strAddress = txtAddress4.Text
        End If
        If strAddress <> "" Then
            If txtAddress5.Text <> "" Then strAddress = strAddress & ", " & txtAddress5.Text
        Else
            strAddress = txtAddress5.Text
        End If
        ' The pin is always added after a hyphen, even when it is blank, so the text ends in "-"
        ' with no pin.
        strAddress = strAddress & "-" & txtPin.Text

        ' After the pin is added the text is never empty, so the state, when filled, goes after ",
        ' ".
        If strAddress <> "" Then
            If cboState.Text <> "" Then strAddress = strAddress & ", " & cboState.Text
        Else
            strAddress = cboState.Text
        End If
        SetCrText(ReportToView, "txtAddress1", strAddress)

        SetCrText(ReportToView, "txtTelNo", txtPhone.Text)
        If cboNatureOfPayment.Text <> "" Then
            ' For the two rent entries the code box gets Substring(7, 10): in "94I - 194I  -
            ' (a)Rent..." that is "94I  - (a)", so the (a) and (b) variants print differently;
            ' every other entry prints its first three characters.
            If cboNatureOfPayment.Text.StartsWith("94I") Then
                SetCrText(ReportToView, "txtCode", cboNatureOfPayment.Text.Substring(7, 10))
            Else
                SetCrText(ReportToView, "txtCode", cboNatureOfPayment.Text.Substring(0, 3))
            End If
        End If
        ' Both barcode fields are written only when the hide box is unchecked; when it is checked
        ' they keep the report's own text.
        If chkHideBarcode.Checked = False Then
            SetCrText(ReportToView, "txtTANBarCode", txtTAN.Text)
            SetCrText(ReportToView, "txtBCTAN", txtTAN.Text)
        End If
        If radTaxPayer.Checked = True Then
            SetCrText(ReportToView, "txttds200", "ü")
        End If
        If radRegularAssessment.Checked = True Then
            SetCrText(ReportToView, "txttds400", "ü")
        End If
        SetCrText(ReportToView, "txtIncomeTax", txtIncomeTax.Text)
        SetCrText(ReportToView, "txtFees", txtFees.Text)
        SetCrText(ReportToView, "txtSC", txtSurcharge.Text)
        SetCrText(ReportToView, "txtEduCess", txtEduCess.Text)
        SetCrText(ReportToView, "txtInterest", txtInterest.Text)
        SetCrText(ReportToView, "txtPenalty", txtPenalty.Text)
        SetCrText(ReportToView, "txtOthers", txtOther.Text)
        SetCrText(ReportToView, "txtTotal", txtTotal.Text)


        ' The per-place amount boxes are filled only for a positive total; for zero or blank they
        ' keep the report's own text.
        If Val(txtTotal.Text) > 0 Then
            Dim lngAmount As Long
            Dim strWord As String
            Dim intBlank As Integer

            ' Assigning the Double from Val to a Long drops any fraction, so paise never reach the
            ' word boxes.
            lngAmount = Val(txtTotal.Text)

            Dim lngCrores As Long
            ' The total is split into Indian place values, and each part is taken off before the
            ' next. For 12345678: crores 1, leaving 2345678; lakhs 23, leaving 45678; thousands
            ' 45, leaving 678; then hundreds 6, tens 7, units 8.
            lngCrores = Int(lngAmount / 10000000)
            ' Unlike the lower places, a zero crores part writes no "--" and leaves both crores
            ' boxes untouched.
            If lngCrores > 0 Then
                strWord = AmtPartToWords(lngCrores)
                ' Words from AmtPartToWords are split at their first space into two boxes: the
                ' first word goes in box 1 and the rest in box 2. A one-word result fills box 1
                ' only.
                intBlank = InStr(1, strWord, " ", vbTextCompare)
                If intBlank <> 0 Then

                    SetCrText(ReportToView, "txtCrores1", Microsoft.VisualBasic.Left(strWord, intBlank - 1))
                    SetCrText(ReportToView, "txtCrores2", Mid(strWord, intBlank + 1))
                Else
                    SetCrText(ReportToView, "txtCrores1", strWord)
                End If
            End If
            lngAmount = lngAmount - (lngCrores * 10000000)

            Dim lngLakhs As Long
            lngLakhs = Int(lngAmount / 100000)
            If lngLakhs > 0 Then
                strWord = AmtPartToWords(lngLakhs)
                intBlank = InStr(1, strWord, " ", vbTextCompare)
                If intBlank <> 0 Then

                    SetCrText(ReportToView, "txtLacs1", Microsoft.VisualBasic.Left(strWord, intBlank - 1))
                    SetCrText(ReportToView, "txtLacs2", Mid(strWord, intBlank + 1))
                Else
                    SetCrText(ReportToView, "txtLacs1", strWord)
                End If
            Else
                SetCrText(ReportToView, "txtLacs1", "--")
            End If
            lngAmount = lngAmount - (lngLakhs * 100000)

            Dim lngThousands As Long
            lngThousands = Int(lngAmount / 1000)
            If lngThousands > 0 Then
                strWord = AmtPartToWords(lngThousands)
                intBlank = InStr(1, strWord, " ", vbTextCompare)
                If intBlank <> 0 Then

                    SetCrText(ReportToView, "txtThousand1", Microsoft.VisualBasic.Left(strWord, intBlank - 1))
                    SetCrText(ReportToView, "txtThousand2", Mid(strWord, intBlank + 1))
                Else
                    SetCrText(ReportToView, "txtThousand1", strWord)
                End If
            Else
                SetCrText(ReportToView, "txtThousand1", "--")
            End If
            lngAmount = lngAmount - (lngThousands * 1000)

            Dim lngHundreds As Long
            ' Hundreds, tens and units each have one box and get the words for a single digit; for
            ' 678 these are the words for 6, 7 and 8.
            lngHundreds = Int(lngAmount / 100)
            If lngHundreds > 0 Then
                strWord = AmtPartToWords(lngHundreds)
                SetCrText(ReportToView, "txthundred", strWord)
            Else
                SetCrText(ReportToView, "txthundred", "--")
            End If
            lngAmount = lngAmount - (lngHundreds * 100)

            Dim lngTens As Long
            lngTens = Int(lngAmount / 10)
            If lngTens > 0 Then
                strWord = AmtPartToWords(lngTens)
                SetCrText(ReportToView, "txtTen", strWord)
            Else
                SetCrText(ReportToView, "txtTen", "--")
            End If
            lngAmount = lngAmount - (lngTens * 10)

            If lngAmount > 0 Then
                strWord = AmtPartToWords(lngAmount)
                SetCrText(ReportToView, "txtUnit", strWord)
            Else
                SetCrText(ReportToView, "txtUnit", "--")
            End If
        End If

        SetCrText(ReportToView, "txtChequeNo", txtChequeNo.Text)
        ' An unfilled mask still shows its placeholder pattern, so that pattern is printed as a
        ' blank date.
        SetCrText(ReportToView, "txtChqDate", IIf((mskChequeDate.Text = "__/__/____"), "", mskChequeDate.Text))
        SetCrText(ReportToView, "txtDrawnOn", cboBankName.Text)

        SetCrText(ReportToView, "txtChallanDate", mskChallanDate.Text)
        Dim strAmountInWords As String
        strAmountInWords = ""
        ' The payer slip's amount in words stays empty when the total is blank and otherwise gets
        ' " only" added to the full words from AmtToWords.
        If txtTotal.Text <> "" Then
            strAmountInWords = AmtToWords(Val(txtTotal.Text)) & " only"
        End If

        SetCrText(ReportToView, "txtPayerTAN", txtTAN.Text)
        SetCrText(ReportToView, "txtPayerName", txtName.Text)
        SetCrText(ReportToView, "txtPayerChequeNo", txtChequeNo.Text)
        SetCrText(ReportToView, "txtPayerRs", txtTotal.Text)
        SetCrText(ReportToView, "txtPayerInWords", strAmountInWords)
        SetCrText(ReportToView, "txtPayerBankName", cboBankName.Text)
        SetCrText(ReportToView, "txtPayerAY", cboAY.Text)
        ' The payer slip always prints the first three characters, so both rent entries show just
        ' "94I" here, unlike the main code box.
        If cboNatureOfPayment.Text <> "" Then
            SetCrText(ReportToView, "txtPayerCode", cboNatureOfPayment.Text.Substring(0, 3))
        End If
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' Changed margins are stored under the "Challan281" key before the preview, then the flag
        ' is reset so an unchanged preview doesn't write them again.
        If blnMarginChange = True Then
            AddUpdateMargin("Challan281", CShort(Val(txtLeft.Text)), CShort(Val(txtTop.Text)))
            blnMarginChange = False
        End If
        ' The previous report is closed and dropped before a new one is loaded, so only one report
        ' stays held in ReportToView.
        CloseReportToView()
        ReportToView = Nothing
        ReportToView = New ReportDocument
        ' The layout file is looked up in a Reports folder under the application's startup path.
        ReportToView.Load(Application.StartupPath & "\Reports\Challan281.rpt")
        ' Text is written after Load because Populate281 sets the fields of the report that was
        ' just loaded.
        Populate281()
        ReportToView.PrintOptions.PaperSize = PaperSize.PaperA4

        Dim oPageMagins As PageMargins
        ' The millimetre-style values typed in the boxes are scaled by 56.7 to the units
        ' PageMargins takes. Only left and top are set, so right and bottom keep the structure's
        ' default values.
        oPageMagins.leftMargin = Val(txtLeft.Text) * 56.7
        oPageMagins.topMargin = Val(txtTop.Text) * 56.7
        ReportToView.PrintOptions.ApplyPageMargins(oPageMagins)

        ' The viewer is given the shared report object itself, so closing or replacing
        ' ReportToView on the next preview also replaces what this viewer shows.
        frmPreview.CrystalReportViewer1.ReportSource = ReportToView
        frmPreview.Show()
    End Sub


    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveChallan()

    End Sub

    ''' <summary>
    ''' This rebuilds a hyphen-separated section into the list's " - " and "  - " layout so the
    ''' combo text matches the list entries. Hyphens after the second stay in the description, and
    ''' a list entry that matches apart from spacing is used as the combo text.
    ''' </summary>
    Private Sub IfNatureNotLoaded(ByVal strSec As String)

        ' A string without a hyphen leaves the combo text unchanged.
        If strSec.Contains("-") = True Then
            ' Limiting the split to three parts keeps any later hyphens inside the description; a
            ' string must have at least two hyphens, since values(2) is read.
            Dim values = strSec.Split(New Char() {"-"c}, 3)
            ' For "94J-194J-Fees For Professional Or Technical Services" this gives "94J - 194J  -
            ' Fees For Professional Or Technical Services", the same text as the list entry.
            strSec = Trim(values(0)) & " - " & Trim(values(1)) & "  - " & Trim(values(2))
            For Each item As Object In cboNatureOfPayment.Items
                ' Comparing with all spaces removed also matches entries laid out differently,
                ' such as "4BA - 194LBA- ...", so the combo gets the list's own text; with no
                ' match the rebuilt string is set as it is.
                If item.ToString().Replace(" ", "") = strSec.Replace(" ", "") Then strSec = item.ToString()
            Next
            cboNatureOfPayment.Text = strSec
        End If
    End Sub


End Class
