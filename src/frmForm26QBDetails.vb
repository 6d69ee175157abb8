' Backs the Form 26QB screen with five jobs: working out interest on late deduction and late
' deposit for each payment row, importing payment rows from a tab-delimited file, filling the
' online 26QB payment form through a browser driver, listing saved returns for the month, and
' resetting the form. sprPaymentDetails_Sheet1 is the shared input: the interest calculation reads
' every row, and the online form reads the dates of its first row. The interest total is written
' to txtInterest, which the online form later sends as the interest figure. Database rows for the
' current return are matched on the same five keys: assessee number, lblFY, cboMonth and both
' PANs. The import works in a fixed order: it deletes the saved rows, adds the file's rows, saves
' them and reloads the grid.
Imports System.IO

Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

    Private Sub lbl26QBOnlineCorrection_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbl26QBOnlineCorrection.LinkClicked
        ' If the shell process cannot be started, the error is ignored, so the click simply does
        ' nothing.
        On Error Resume Next
        Shell("explorer http://contents.tdscpc.gov.in/docs/e-tutorial-26QB%20Correction.pdf", AppWinStyle.MaximizedFocus)
    End Sub

    ''' <summary>
    ''' Works on each filled payment row in turn, adds a grid row only where the interest is above
    ''' zero, and puts the rounded total into both interest boxes.
    ''' </summary>
    Private Sub btnCalculateInterest_Click(sender As Object, e As EventArgs) Handles btnCalculateInterest.Click
        Dim lnCurrentLoading As Integer, lnDays As Integer = 0
        Dim lnInterestRate As Double
        Dim lnTotalDays As Integer, lnTaxAmount As Double, lnTotalInterest As Double
        Dim strTransactionDate As String, strDeductionDate As String
        Dim lnTotalInterestDays As Integer
        Dim strDepositedDate As String, strPaymentDate As String
        Dim lnTDSAmount As Double, blnLastRow As Boolean, lbInterestStarted As Boolean
        Dim strStatus As String, iRowIndex As Integer, lnLongMonth As Long, lnTotalBalanceTax As Double
        Dim strPayMonth As String, dblBalance As Double

        Dim iNextPaymentRowIndex As Integer

        ' The empty mask text and a blank box both count as no date; IsDate parses under the
        ' current culture.
        If txtDepositDate.Text = "__/__/____" Or txtDepositDate.Text = "" Then
            MsgBox("Date of Deposit Not given")
            Exit Sub
        ElseIf Not IsDate(txtDepositDate.Text) Then
            MsgBox("Invalid Date of Deposit")
            Exit Sub
        End If
        MsgBox("Please Note that Interest will be calculated on the basis of Payment Details Entry and Date of Deposit you have entered." & vbCrLf & "You may change the Interest working if you are not satisfied with the Interest Calculation and enter Interest amount calculated by you.", MsgBoxStyle.Information)
        lnTotalBalanceTax = 0
        lbInterestStarted = False
        blnLastRow = True
        lnLongMonth = 0
        lnTotalInterest = 0
        lnCurrentLoading = -1
        ' Rows of an earlier calculation are cleared first.
        sprInterest_Sheet1.RowCount = 0
        ' The grid starts with five blank rows and grows as interest rows are written.
        sprInterest_Sheet1.RowCount = 5
        ' Reads source rows by index from 0 to NonEmptyRowCount - 1.
        For iRowIndex = 0 To sprPaymentDetails_Sheet1.NonEmptyRowCount - 1
            strStatus = "Y"
            lnTotalDays = 0
            lnInterestRate = 0
            lnTotalInterestDays = 0
            lnTaxAmount = 0
            strPayMonth = 0
            blnLastRow = True
            ' Val gives 0 for blank or non-numeric text, so such a row produces zero interest and
            ' is left out of the grid.
            lnTDSAmount = Val(sprPaymentDetails_Sheet1.Cells(iRowIndex, 3).Value)
            strPaymentDate = sprPaymentDetails_Sheet1.Cells(iRowIndex, 1).Text
            strDeductionDate = sprPaymentDetails_Sheet1.Cells(iRowIndex, 4).Text
            ' The same deposit date is used for every payment row.
            strDepositedDate = txtDepositDate.Text

            ' Reset for each row, so a row with an unreadable payment or deduction date gives 0
            ' and writes nothing.
            dblBalance = 0
            ' Section 201(1A): 1% a month or part of a month from the date of payment, when the tax
            ' was deductible, to the date of deduction; and 1.5% a month or part of a month from
            ' the date of deduction to the date of deposit, when the deposit is later than its due
            ' date, 30 days from the end of the month of deduction. A month runs from a date to the
            ' same date of the next month, and days left over count as one more month.
            If IsDate(strPaymentDate) And IsDate(strDeductionDate) Then
                ' Day 0 of the following month is the last day of the deduction month, and 30 days
                ' are added to it; for a deduction in a 30-day month, this lands 30 days after
                ' that month ends.
                strPayMonth = DateSerial(CDate(strDeductionDate).Year, CDate(strDeductionDate).Month + 1, 0).AddDays(30).ToString("dd/MM/yyyy")
                ' Finds the smallest n for which the payment date plus n months reaches the
                ' deduction date. For a payment on the 10th and a deduction on the 12th two months
                ' later, n is 3, because the two spare days count as a whole month. Equal dates,
                ' or a deduction before the payment, give 0.
                Do While CDate(strPaymentDate).AddMonths(lnTotalDays) < CDate(strDeductionDate)
                    lnTotalDays = lnTotalDays + 1
                Loop
                ' The 1.5% months are counted only when the deposit is later than the due date,
                ' and they are counted from the deduction date rather than the due date.
                If CDate(strDepositedDate) > CDate(strPayMonth) Then
                    Do While CDate(strDeductionDate).AddMonths(lnTotalInterestDays) < CDate(strDepositedDate)
                        lnTotalInterestDays = lnTotalInterestDays + 1
                    Loop
                End If
                ' The interest at 1% and at 1.5% fill columns 9 and 10, their sum column 11.
                lnInterestRate = Math.Round(lnTDSAmount * 0.01 * lnTotalDays, 0)
                lnTaxAmount = Math.Round(lnTDSAmount * 0.015 * lnTotalInterestDays, 0)
                dblBalance = lnInterestRate + lnTaxAmount
            End If

            If dblBalance > 0 Then
                ' Keeps at least three spare rows below the next write position by adding one row
                ' whenever the index reaches RowCount - 3. With the initial five rows, the first
                ' row is added when writing at index 2.
                If iNextPaymentRowIndex >= sprInterest_Sheet1.Rows.Count - 3 Then
                    sprInterest_Sheet1.Rows.Count = sprInterest_Sheet1.Rows.Count + 1
                End If
                lnTotalInterest = lnTotalInterest + Math.Round(dblBalance, 0)
                lnCurrentLoading = lnDays
                ' Column 0 holds the source row number, so gaps show which payment rows had no
                ' interest, while iNextPaymentRowIndex keeps the interest rows next to each other.
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 0).Text = iRowIndex + 1
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 1).Value = Val(sprPaymentDetails_Sheet1.Cells(iRowIndex, 0).Value) 'NatureOfPayment
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 2).Text = Val(sprPaymentDetails_Sheet1.Cells(iRowIndex, 3).Value) 'AmountOfPayment
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 3).Text = sprPaymentDetails_Sheet1.Cells(iRowIndex, 1).Text 'Payment Date
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 4).Text = sprPaymentDetails_Sheet1.Cells(iRowIndex, 4).Text  'Deduction Date
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 5).Text = strPayMonth 'Due Date for TDS to be deposited
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 6).Text = strDepositedDate 'Tax Deposited
                ' Columns 7 and 8 show the month counts that produced the 1% and 1.5% amounts.
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 7).Text = lnTotalDays
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 8).Text = lnTotalInterestDays
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 9).Text = lnInterestRate
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 10).Text = lnTaxAmount
                sprInterest_Sheet1.Cells(iNextPaymentRowIndex, 11).Text = Math.Round(dblBalance, 0)
                lnTotalBalanceTax = lnTotalBalanceTax + Math.Round(dblBalance, 0)
                iNextPaymentRowIndex = iNextPaymentRowIndex + 1
            End If
        Next
        ' The total in txtInterest can still be overwritten by the user, and that box is the one
        ' EPaymentchrome sends to the website.
        txtTotalCalculatedInterest.Text = Math.Round(lnTotalBalanceTax, 0)
        txtInterest.Text = Math.Round(lnTotalBalanceTax, 0)
        ' Once filled, the interest grid cannot be edited.
        sprInterest_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
    End Sub

    Private Sub grpCloseInterestCalculation_Click(sender As Object, e As EventArgs) Handles grpCloseInterestCalculation.Click
        ' Only hides the panel; the calculated rows remain for the next time it is shown.
        grpInterest.Visible = False
    End Sub

    Private Sub btnExportInterest_Click(sender As Object, e As EventArgs) Handles btnExportInterest.Click
        ExportSpreadsheetToExcel(sprInterest)
    End Sub

    Private Sub btnPreviewPrintInterest_Click(sender As Object, e As EventArgs) Handles btnPreviewPrintInterest.Click
        PrintSpreadSheet(sprInterest, "26QB Interest Calculation", "GalreRen Challan")
    End Sub

    Private Sub btnInterestDetails_Click(sender As Object, e As EventArgs) Handles btnInterestDetails.Click
        ' BringToFront draws the panel above the other controls, and the fixed bounds place it
        ' over the form as an overlay.
        grpInterest.Visible = True
        grpInterest.BringToFront()
        grpInterest.Left = 11
        grpInterest.Top = 6
        grpInterest.Width = 946
        grpInterest.Height = 448
    End Sub

    ''' <summary>
    ''' The file's first line is treated as a header and is never parsed. Each later line holds
    ''' tab-separated values in this order: amount paid, date of payment, rate, tax deducted and
    ''' date of deduction. Trailing fields that are missing default to an empty string or 0.
    ''' </summary>
    Private Sub btnImportTabDelimitedFile_Click(sender As Object, e As EventArgs) Handles btnImportTabDelimitedFile.Click
        Dim dlgImportFile As OpenFileDialog = New OpenFileDialog()
        dlgImportFile.Filter = "Form 26QB Details Tab Delimited Files (*.txt)| *.txt"
        dlgImportFile.FilterIndex = 1
        If dlgImportFile.ShowDialog = DialogResult.Cancel Then Exit Sub
        Dim strFilePath As String = dlgImportFile.FileName
        ' The file is opened before the confirmation, so it is closed again when the user answers
        ' No.
        Dim oReader As StreamReader = File.OpenText(dlgImportFile.FileName)

        If MsgBox("This will clear the Payment Details Table of Form 26QB and Fill from the File you are importing." & vbCrLf & "Do you want to continue?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "GalreRen Challan") = MsgBoxResult.No Then
            oReader.Close()
            Exit Sub
        End If
        Dim strSql As String, lnRowCount As Long = 1, strData As String
        Dim strTable As String = "[Form 26QB Details]", strFields() As String, iFieldCount As Integer
        Dim dt As DataTable
        ReDim strFields(100)
        ' A new table has no columns, and that empty state is what makes the Select further down
        ' run only once.
        dt = New DataTable()

        Try
            Do While oReader.EndOfStream = False
                strData = oReader.ReadLine()

                ' The delete runs as soon as the first line is read and is committed at once. A
                ' file holding only a header therefore empties the return, and an error later on
                ' leaves the old rows already removed.
                If lnRowCount = 1 Then
                    ' Clear Existing Table
                    strSql = "Delete From [Form 26QB Details] Where AssesseeNo = " & lnAssesseeNo.ToString &
                        " And FY ='" & Replace(lblFY.Text, "'", "''") & "' And ForMonth='" & Replace(cboMonth.Text, "'", "''") & "' And TransfereePAN='" & Replace(txtTransfereePAN.Text, "'", "''") & "' And TransferorPAN='" & Replace(txtTransferorPAN.Text, "'", "''") & "'"
                    RunSql(strSql)
                End If
                ' Blank lines are skipped, but they still advance lnRowCount.
                If strData <> "" And lnRowCount >= 2 Then
                    ' The table is fetched once, at the first data line after the delete, so it arrives empty but
                    ' carries the column layout the new rows need.
                    If dt.Columns.Count = 0 Then
                        ' Select Vacant Table Structure
                        strSql = "Select * From [Form 26QB Details] Where AssesseeNo = " & lnAssesseeNo.ToString &
                            " And FY ='" & Replace(lblFY.Text, "'", "''") & "' And ForMonth='" & Replace(cboMonth.Text, "'", "''") & "' And TransfereePAN='" & Replace(txtTransfereePAN.Text, "'", "''") & "' And TransferorPAN='" & Replace(txtTransferorPAN.Text, "'", "''") & "'"
                        dt = GetTable(strSql)
                    End If
                    ' Split returns a new array, so the earlier ReDim size has no effect here.
                    strFields = Split(strData, vbTab)
                    Dim dr As DataRow
                    iFieldCount = strFields.Length

                    ' A line whose first field is zero, negative or not a number, such as a second
                    ' header line, adds no row.
                    If Val(strFields(0).ToString.Trim) > 0 Then
                        dr = dt.NewRow
                        ' Lets the window repaint and respond during a long import.
                        Application.DoEvents()

                        ' The key columns come from the form, so the new rows belong to the same
                        ' return the delete just cleared.
                        dr("AssesseeNo") = lnAssesseeNo.ToString
                        dr("FY") = lblFY.Text
                        dr("ForMonth") = cboMonth.Text
                        dr("TransfereePAN") = txtTransfereePAN.Text
                        dr("TransferorPAN") = txtTransferorPAN.Text

                        ' Val stops at the first character it cannot read, so "1,000" gives 1;
                        ' amounts must be written without separators.
                        dr("AmtPaid") = Val(strFields(0).ToString.Trim)

                        If iFieldCount > 1 Then
                            ' Dates are stored as the trimmed text from the file and are not
                            ' checked as dates.
                            dr("DateOfPayment") = strFields(1).ToString.Trim
                        Else
                            dr("DateOfPayment") = ""
                        End If
                        If iFieldCount > 2 Then
                            dr("Rate") = Val(strFields(2).ToString.Trim)
                        Else
                            dr("Rate") = 0
                        End If
                        If iFieldCount > 3 Then
                            dr("AmountOfTaxDeducted") = Val(strFields(3).ToString.Trim)
                        Else
                            dr("AmountOfTaxDeducted") = 0
                        End If
                        If iFieldCount > 4 Then
                            dr("DateOfDeduction") = strFields(4).ToString.Trim
                        Else
                            dr("DateOfDeduction") = ""
                        End If
                        dt.Rows.Add(dr)
                    End If
                End If
                lnRowCount = lnRowCount + 1
            Loop
        Finally
            ' The reader is closed even when parsing throws; the exception still propagates, so
            ' the save and reload below are skipped.
            oReader.Close()
        End Try
        ' After at least one data line, strSql still holds the Select that produced dt, so the
        ' save works from the same query and column layout.
        UpdateDataSet(strSql, dt)
        ' Reloads the payment grid from the database, so it shows the rows as they were saved.
        LoadForm26QBDetails()
        MsgBox("Data Imported from Imported File Successfully")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Errors from starting the shell process are ignored.
        On Error Resume Next
        Shell("explorer https://downloads.example/Temp/Form%2026QB%20Details.xlsx", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub picBuyerMaster_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub picSellerMaster_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens a browser through DriverForAutomation and fills the online 26QB payment form step by
    ''' step from this form's fields. Each wait loop polls the page and keeps the UI responsive. If
    ''' the driver reports an empty URL, the routine returns, and Finally closes the browser.
    ''' </summary>
    Public Sub EPaymentchrome()
        ' Comparing a String with = Nothing is also true for an empty string, so both cases fall
        ' back to Chrome.
        If strWebbrowser = Nothing Then
            strWebbrowser = "Chrome"
        End If
        Dim driver = New DriverForAutomation(strWebbrowser)
        Try
            driver.Navigate("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")


            ' Polls until the browser reaches the expected page; an empty URL is taken to mean the
            ' browser is gone, and the routine stops.
            While Not driver.Url.Contains("https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp")
                If driver.Url() = "" Then Return
                Application.DoEvents()
            End While
            driver.ClickByXpath("//*[@id='selectform']/div[3]/div[1]/section/div/div/a")


            While Not driver.Url.Contains("https://onlineservices.tin.egov-nsdl.com/etaxnew/")
                If driver.Url() = "" Then Return
                Application.DoEvents()
            End While

            ' If neither option is checked, no radio button is clicked.
            If optMajor1.Checked Then
                driver.PerformRadioClickById("0020")
            ElseIf optMajor2.Checked Then
                driver.PerformRadioClickById("0021")
            End If


            driver.PerformRadioClickById("Indian")
            ' Each PAN is typed twice, once into the site's field and once into its confirmation
            ' field.
            driver.PerformsendKeysById("PAN_purchaser", txtTransfereePAN.Text)
            driver.PerformsendKeysById("ConfirmTransferee", txtTransfereePAN.Text)
            driver.PerformsendKeysById("PAN_seller", txtTransferorPAN.Text)
            driver.PerformsendKeysById("ConfirmTransferers", txtTransferorPAN.Text)

            ' Waits, in the same polling style, for the driver's page check to pass before the
            ' address fields are filled.
            While Not driver.PageSource_contains
                If driver.Url() = "" Then Return
                Application.DoEvents()
            End While
            driver.PerformsendKeysById("Add_Line2", txtTransfereePremises.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_Line1_error']/div/input", txtTransfereeFlat.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_Line3_error']/div/input", txtTransfereeRoad.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_Line5_error']/div/input", txtTransfereeCity.Text)
            driver.PerformDropdownselectByTextByXPath("//*[@id='div_add_state_error']/div/select", cboTransfereeState.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_pin_error']/div/input", txtTransfereePIN.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_email_error']/div/input", txtTransfereeEmail.Text)
            driver.PerformXPathSendKey("//*[@id='div_add_mobile_error']/div/input", txtTransfereeMobileNo.Text)

            ' The dropdown is set by its displayed text, and only when item 0 or 1 is selected;
            ' with no selection it is left unset.
            If cboTransferee.SelectedIndex = 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_add_Buyer_error']/div/div/select", cboTransferee.Text)
            ElseIf cboTransferee.SelectedIndex = 1 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_add_Buyer_error']/div/div/select", cboTransferee.Text)
            End If


            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_Line2_error']/div/input", txtTransferorPremises.Text)
            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_Line1_error']/div/input", txtTransferorFlat.Text)
            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_Line3_error']/div/input", txtTransferorRoad.Text)
            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_Line5_error']/div/input", txtTransferorCity.Text)
            driver.PerformDropdownselectByTextByXPath("//*[@id='div_transferer_Add_State_error']/div/select", cboTransferorState.Text)
            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_PIN_error']/div/input", txtTransferorPIN.Text)

            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_EMAIL_error']/div/input", txtTransferorEmail.Text)
            driver.PerformXPathSendKey("//*[@id='div_transferer_Add_MOBILE_error']/div/input", txtTransferorMobileNo.Text)

            If cboTransferor.SelectedIndex = 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_add_Seller_error']/div/div/select", cboTransferor.Text)
            ElseIf cboTransferor.SelectedIndex = 1 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_add_Seller_error']/div/div/select", cboTransferor.Text)
            End If

            While Not driver.PageSource_contains1
                If driver.Url() = "" Then Return
                Application.DoEvents()
            End While

            If cboPropertype.SelectedIndex = 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_propertyType_error']/div/select", cboPropertype.Text)
            ElseIf cboPropertype.SelectedIndex = 1 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_propertyType_error']/div/select", cboPropertype.Text)
            End If

            driver.PerformXPathSendKey("//*[@id='div_p_Add_Line2']/div/input", txtPropertyPremises.Text)
            driver.PerformXPathSendKey("//*[@id='p_Add_Line1']", txtPropertyFlat.Text)
            driver.PerformXPathSendKey("//*[@id='div_p_Add_Line3_error']/div/input", txtPropertyRoad.Text)
            driver.PerformXPathSendKey("//*[@id='div_p_Add_Line5_error']/div/input", txtPropertyCity.Text)
            driver.PerformDropdownselectByTextByXPath("//*[@id='div_p_Add_State_error']/div/select", cboPropertyState.Text)
            driver.PerformXPathSendKey("//*[@id='div_p_Add_PIN_error']/div/input", txtPropertyPIN.Text)
            If IsDate(txtAgreementDate.Text) Then
                Dim lnDeductionDay As Short
                ' The "dd" text goes through a Short and Val, so "05" is sent as 5, with no
                ' leading zero.
                lnDeductionDay = Format(CDate(txtAgreementDate.Text), "dd")
                ' "MMM" gives the abbreviated month name under the current culture, and that name
                ' must match the dropdown's text.
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_agreement_error']/div/div/select[2]", Format(CDate(txtAgreementDate.Text), "MMM"))
                Threading.Thread.Sleep(200)
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_agreement_error']/div/div/select[1]", Val(lnDeductionDay))
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_agreement_error']/div/div/select[3]", Format(CDate(txtAgreementDate.Text), "yyyy"))

            End If
            driver.PerformXPathSendKey("//*[@id='div_totalPropertyValue_error']/div/div/input", txtTotalConsideration.Text)

            If cboPayementType.SelectedIndex = 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_paymentType_error']/div/div/select", cboPayementType.Text)
            ElseIf cboPayementType.SelectedIndex = 1 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_paymentType_error']/div/div/select", cboPayementType.Text)
            End If

            ' The payment and deduction dates come from the first row of the payment grid only.
            If IsDate(sprPaymentDetails_Sheet1.Cells(0, 1).Text) Then
                Dim lnDeductionDay As Short
                lnDeductionDay = Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 1).Text), "dd")
                driver.PerformDropdownselectByTextById("pymntMonth", Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 1).Text), "MMM"))
                Threading.Thread.Sleep(200)
                driver.PerformDropdownselectByTextById("pymntDay", Val(lnDeductionDay))
                driver.PerformDropdownselectByTextById("pymntYear", Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 1).Text), "yyyy"))

            End If
            If IsDate(sprPaymentDetails_Sheet1.Cells(0, 4).Text) Then
                Dim lnDeductionDay As Short
                lnDeductionDay = Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 4).Text), "dd")
                driver.PerformDropdownselectByTextById("deductionMonth", Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 4).Text), "MMM"))
                Threading.Thread.Sleep(200)
                driver.PerformDropdownselectByTextById("deductionDay", Val(lnDeductionDay))
                driver.PerformDropdownselectByTextById("deductionYear", Format(CDate(sprPaymentDetails_Sheet1.Cells(0, 4).Text), "yyyy"))

            End If

            Dim DivRes, DivRem As Double
            ' CDbl throws if the amount box is empty or not numeric, and the error ends the run after
            ' the driver is closed.
            DivRem = CDbl(txtTotalAmtPaid.Text)
            ' Splits the amount into Indian place values. For example, 12345678 gives 1 crore,
            ' then 23 lakh from the remaining 2345678, then 45 thousand from 45678, then 6
            ' hundreds, 7 tens and 8 ones from 678.
            DivRes = Int(DivRem / 10000000)                      'Crores
            ' The crore, lakh and thousand dropdowns are set only when their value is above zero;
            ' the hundreds, tens and ones dropdowns are always set, even when the value is 0.
            If DivRes > 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_CRORES_error']/div/select", DivRes)
            End If
            DivRem = DivRem - (DivRes * 10000000)
            DivRes = Int(DivRem / 100000)                     'Lacs
            If DivRes > 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_LAKH_error']/div/select", DivRes)
            End If
            DivRem = DivRem - (DivRes * 100000)
            DivRes = Int(DivRem / 1000)                     'Thousands
            If DivRes > 0 Then
                driver.PerformDropdownselectByTextByXPath("//*[@id='div_THOUSANDS_error']/div/select", DivRes)
            End If
            DivRem = DivRem - (DivRes * 1000)

            DivRes = Int(DivRem / 100)                     'Hundred
            driver.PerformDropdownselectByTextByXPath("//*[@id='div_HUNDREDS_error']/div/select", DivRes)

            DivRem = DivRem - (DivRes * 100)
            DivRes = Int(DivRem / 10)   'Tens
            driver.PerformDropdownselectByTextByXPath("/html/body/div[2]/div[2]/div[2]/div[2]/div/section/div/form/div/div[2]/section[3]/div[20]/div/select", DivRes)
            ' Int drops any fraction, so 78.50 gives 7 tens and 8 ones.
            DivRem = Int(DivRem - (DivRes * 10))

            driver.PerformDropdownselectByTextByXPath("//*[@id='div_ONES_error']/div/select", DivRem)
            ' The full amount is also typed as a figure, in addition to the place-value dropdowns.
            driver.PerformXPathSendKey("//*[@id='div_value_entered_user_error']/div/div/input", txtTotalAmtPaid.Text)
            driver.PerformXPathSendKey("//*[@id='div_TDS_amt_error']/div/div/input", txtTDS.Text)
            driver.PerformXPathSendKey("//*[@id='div_interest_error']/div/input", txtInterest.Text)
            driver.PerformXPathSendKey("//*[@id='div_fee_error']/div/input", txtFee.Text)

        Finally
            ' The driver is closed on every exit, including the early returns above.
            driver.DisposeForDriver(strWebbrowser)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboChallanList with one "month | transferee PAN | transferor PAN" entry for each saved
    ''' return of the current assessee, year and month.
    ''' </summary>
    Private Sub LoadList()
        On Error GoTo ErrHandler
        Me.Cursor = Cursors.WaitCursor
        Dim strSql As String, dtTable As DataTable, iLoopCount As Integer
        strSql = "Select ForMonth,TransfereePAN,TransferorPAN From [Form 26QB] Where AssesseeNo = " & lnAssesseeNo.ToString &
            " And FY = '" & Replace(lblFY.Text, "'", "''") & "' And ForMonth ='" & Replace(cboMonth.Text, "'", "''") & "'"
        dtTable = GetTable(strSql)

        cboChallanList.Items.Clear()
        For iLoopCount = 0 To dtTable.Rows.Count - 1
            cboChallanList.Items.Add(dtTable.Rows(iLoopCount)("ForMonth").ToString & " |" & dtTable.Rows(iLoopCount)("TransfereePAN").ToString & " | " & dtTable.Rows(iLoopCount)("TransferorPAN").ToString)
        Next iLoopCount

ExitHandler:
        Me.Cursor = Cursors.Default

        ' Keeps the normal path from running on into the error handler.
        Exit Sub
ErrHandler:
        MsgBox("Error at frmForm26QB : LoadList " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        ' Resume clears the error and goes back to restore the cursor, so the cursor never stays
        ' on wait.
        Resume ExitHandler
    End Sub

    Private Sub cboChallanList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChallanList.SelectedIndexChanged
        ' Guards against the event being raised with nothing selected, such as after the list is
        ' cleared.
        If cboChallanList.SelectedIndex = -1 Then Exit Sub
        ' The form is cleared first so no field keeps a value from the previous return; the header
        ' is then loaded before its payment rows.
        ClearForm()
        LoadForm26QB()
        LoadForm26QBDetails()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ClearForm()
        ' Setting the row count to 0 removes all rows, and setting it to 2 then leaves two blank
        ' rows for new entries.
        sprPaymentDetails_Sheet1.RowCount = 0
        sprPaymentDetails_Sheet1.RowCount = 2
    End Sub
End Class
