Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Form 26QB (challan-cum-return, TDS on immovable property), opened from the menu for a selected
' taxpayer.
Public Class Form26QBTests

    ''' <summary>
    ''' Opening the form reads its header from the main screen and from the program's lists, so
    ''' every expected value here comes from those sources and not from fixed text.
    ''' </summary>
    <Fact>
    Public Sub OpenShowsTheYearThisMonthAndTheStates()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  ' The year label copies whatever the financial-year box on the main screen shows
                  ' at the moment the form opens.
                  Assert.Equal(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.cboFY.Text, frm.lblFY.Text)
                  ' MonthName with True gives the short month name, which is the form the month
                  ' box uses, such as Jun.
                  Assert.Equal(MonthName(Date.Today.Month, True), frm.cboMonth.Text)
                  ' Each state box holds one item for each entry of the program's state list, so
                  ' the two boxes always have the same count.
                  Assert.Equal(VeldeTor.arrStateList.Length, frm.cboTransfereeState.Items.Count)
                  Assert.Equal(frm.cboTransfereeState.Items.Count, frm.cboPropertyState.Items.Count)
                  ' The deposit date defaults to today, written day first, then month, then the
                  ' four-digit year.
                  Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), frm.txtDepositDate.Text)
                  ' The caption ends with the taxpayer name that Open26QB saved and selected
                  ' before opening the form.
                  Assert.EndsWith("Property- Asha Rao", frm.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Round trip through the database: Save writes one header row and one detail row for each
    ''' payment, New empties the grid, and picking the challan again from the list restores every
    ''' field.
    ''' </summary>
    <Fact>
    Public Sub SaveStoresTheChallanAndPickingItLoadsEveryFieldBack()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  FillChallan(frm)
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Contains("Data Saved Successfully", Messages)
                  Assert.Equal({"Shanti Bhavan"}, Query(strFolder, "Select TransfereePremises From [Form 26QB]"))
                  ' Detail rows come back in grid order by SrNo. Each row's TDS is its amount
                  ' times the rate for its payment date: 5000000 at 1% gives 50000, and 500000 at
                  ' 0.75% gives 3750.
                  Assert.Equal({"50000", "3750"}, Query(strFolder, "Select AmountOfTaxDeducted From [Form 26QB Details] Where TransferorPAN='PQRSX6789Z' Order By SrNo"))

                  frm.btnNew.PerformClick()
                  Assert.Equal(0, frm.sprPaymentDetails_Sheet1.NonEmptyRowCount)
                  ' The selection is cleared first so that the month is entered as typed text. The
                  ' list is then rebuilt for that month, and each entry joins the month, the
                  ' buyer's PAN and the seller's PAN with bars.
                  frm.cboMonth.SelectedIndex = -1
                  frm.cboMonth.Text = "Jun"
                  Assert.Equal({"Jun |ABCPE1234F | PQRSX6789Z"}, frm.cboChallanList.Items.Cast(Of String)())
                  frm.cboChallanList.SelectedIndex = 0
                  ' Pump lets the load triggered by the selection finish before any field is read.
                  Pump()

                  Assert.True(frm.optMajor1.Checked)
                  Assert.Equal("Asha Rao", frm.txtTransfereeFullName.Text)
                  Assert.Equal("Shanti Bhavan", frm.txtTransfereePremises.Text)
                  Assert.Equal("Ravi Menon", frm.txtTransferorFullName.Text)
                  Assert.Equal("Plot 7", frm.txtPropertyPremises.Text)
                  ' Totals are recomputed from the loaded rows: 5000000 + 500000 = 5500000 paid,
                  ' and 50000 + 3750 = 53750 TDS.
                  Assert.Equal("5500000", frm.txtTotalAmtPaid.Text)
                  Assert.Equal("53750", frm.txtTDS.Text)
                  Assert.True(frm.chketaxPayment.Checked)
                  ' Cell (1, 1) is the second payment's date of payment, which shows that the grid
                  ' keeps the saved row order on reload.
                  Assert.Equal("01/06/2020", frm.sprPaymentDetails_Sheet1.Cells(1, 1).Text)
                  Assert.Equal(2, frm.sprPaymentDetails_Sheet1.NonEmptyRowCount)
              End Sub)
    End Sub

    ''' <summary>
    ''' Saving the same challan again replaces it instead of adding another: the header count stays
    ''' 1 and the detail rows are rewritten from the grid.
    ''' </summary>
    <Fact>
    Public Sub SaveAgainReplacesTheChallanAndItsRows()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  FillChallan(frm)
                  frm.btnSave.PerformClick()
                  Pump()
                  ' Raising the first amount to 6000000 makes its TDS 60000 at 1%, while the
                  ' second row keeps its 3750.
                  frm.sprPaymentDetails_Sheet1.Cells(0, 0).Text = "6000000"
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Equal({"1"}, Query(strFolder, "Select Count(*) From [Form 26QB]"))
                  Assert.Equal({"60000", "3750"}, Query(strFolder, "Select AmountOfTaxDeducted From [Form 26QB Details] Order By SrNo"))

                  ' A save that the database refuses (its disk full) keeps the challan saved before.
                  Query(strFolder, "CREATE TRIGGER DiskFull BEFORE INSERT ON [Form 26QB] BEGIN SELECT RAISE(ABORT, 'database or disk is full'); END")
                  ' The trigger makes every insert into the header table fail. Because the count
                  ' is still 1 afterwards, the failed save leaves the stored challan in place, and
                  ' the error message names the form and its save routine.
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Contains(Messages, Function(m) m.StartsWith("Error at frmForm26QB : SaveForm26QB"))
                  Assert.Equal({"1"}, Query(strFolder, "Select Count(*) From [Form 26QB]"))
              End Sub)
    End Sub

    ''' <summary>
    ''' With no payment mode ticked, the mode column is stored empty or NULL, yet the total paid and
    ''' the acknowledgement number still land in their own columns.
    ''' </summary>
    <Fact>
    Public Sub NoPaymentModeTickedKeepsTheLaterColumnsInPlace()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  FillChallan(frm)
                  frm.chketaxPayment.Checked = False
                  frm.txtAckNo.Text = "123"
                  frm.btnSave.PerformClick()
                  Pump()
                  ' ifnull turns a NULL mode into empty text, and the CASTs compare the numeric
                  ' columns as whole numbers. This lets one concatenated string check all three
                  ' columns at once.
                  Assert.Equal({"|5500000|123"}, Query(strFolder, "Select ifnull(PaymentMode,'') || '|' || CAST(TotalAmtPaid AS INTEGER) || '|' || CAST(AckNo AS INTEGER) From [Form 26QB]"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Fill button 1 copies the selected taxpayer's PAN, name and address from the master into the
    ''' buyer fields, and fill button 2 copies them into the seller fields.
    ''' </summary>
    <Fact>
    Public Sub FillButtonsCopyTheTaxpayerToBuyerAndSeller()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  frm.cmdFill1.PerformClick()
                  frm.cmdFill2.PerformClick()
                  Assert.Equal("ABCPE1234F", frm.txtTransfereePAN.Text)
                  Assert.Equal("Asha Rao", frm.txtTransfereeFullName.Text)
                  Assert.Equal("Pune", frm.txtTransfereeCity.Text)
                  Assert.Equal("ABCPE1234F", frm.txtTransferorPAN.Text)
                  Assert.Equal("Shanti Bhavan", frm.txtTransferorPremises.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Tab on the last cell of the last row appends one row, and Delete on a cell empties it.
    ''' PressKey sends both keys through the control's own key handler, as the keyboard would.
    ''' </summary>
    <Fact>
    Public Sub GridAddsARowOnAdvanceAndClearsACellOnDelete()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  Dim sheet = frm.sprPaymentDetails_Sheet1
                  Dim intRows = sheet.RowCount
                  sheet.ActiveRowIndex = intRows - 1
                  sheet.ActiveColumnIndex = sheet.ColumnCount - 1
                  PressKey(frm.sprPaymentDetails, Keys.Tab)
                  Assert.Equal(intRows + 1, sheet.RowCount)

                  sheet.Cells(0, 0).Text = "1000000"
                  sheet.ActiveRowIndex = 0
                  sheet.ActiveColumnIndex = 0
                  PressKey(frm.sprPaymentDetails, Keys.Delete)
                  Assert.Equal("", sheet.Cells(0, 0).Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' TDS is summed row by row at the rate in force on each row's payment date. The rate box shows
    ''' the rate of the row edited last: 5000000 at 1% = 50000, plus 1000000 at 0.75% = 7500, gives
    ''' 57500.
    ''' </summary>
    <Fact>
    Public Sub TdsFollowsTheRateOfThePaymentDateAndTheTotalGoesIntoWords()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  Dim sheet = frm.sprPaymentDetails_Sheet1
                  AddRow(sheet, 0, "5000000", "01/06/2021", "01/06/2021")
                  Assert.Equal("1", frm.txtTDSPer.Text)
                  AddRow(sheet, 1, "1000000", "01/06/2020", "01/06/2020")
                  Assert.Equal("0.75", frm.txtTDSPer.Text)
                  Assert.Equal("6000000", frm.txtTotalAmtPaid.Text)
                  Assert.Equal("57500", frm.txtTDS.Text)
                  ' Total payment adds the fee to TDS, so 57500 + 500 = 58000, and the words box
                  ' follows that total.
                  frm.txtFee.Text = "500"
                  Assert.Equal("58000", frm.txtTotalPayment.Text)
                  Assert.Equal(AmtToWords(58000), frm.txtAmtInWords.Text)
                  ' A payment date changed afterwards takes the row to that date's rate.
                  sheet.Cells(1, 1).Text = "01/06/2021"
                  ' Moving the second row's date into the 1% period recalculates that row: 1000000
                  ' × 1% = 10000, so TDS becomes 50000 + 10000 = 60000.
                  Assert.Equal("1", frm.txtTDSPer.Text)
                  Assert.Equal("60000", frm.txtTDS.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' The import skips the heading line. Its columns are amount, date paid, rate, TDS and date
    ''' deducted. The line with a zero amount is left out, so three data lines give two grid rows
    ''' and 20000 + 30000 = 50000 TDS.
    ''' </summary>
    <Fact>
    Public Sub ImportFillsTheGridFromATabDelimitedFile()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  ' Both PANs are filled before the import because the imported rows are stored
                  ' under them, as the query by buyer PAN below shows.
                  frm.txtTransfereePAN.Text = "ABCPE1234F"
                  frm.txtTransferorPAN.Text = "PQRSX6789Z"
                  frm.tab26QB.SelectedTab = frm.TabPage2
                  Dim strFile = Path.Combine(strFolder, "rows.txt")
                  File.WriteAllText(strFile, "Amount" & vbTab & "Paid" & vbTab & "Rate" & vbTab & "TDS" & vbTab & "Deducted" & vbCrLf &
                                    "2000000" & vbTab & "05/07/2021" & vbTab & "1" & vbTab & "20000" & vbTab & "05/07/2021" & vbCrLf &
                                    "0" & vbTab & "06/07/2021" & vbCrLf &
                                    "3000000" & vbTab & "10/07/2021" & vbTab & "1" & vbTab & "30000" & vbTab & "10/07/2021" & vbCrLf)
                  ChooseFile(strFile)
                  ' The Yes answer is queued before the click so that the prompt raised during the
                  ' import is answered without waiting for a user.
                  Answer(DialogResult.Yes)
                  frm.btnImportTabDelimitedFile.PerformClick()
                  Pump()
                  Assert.Contains("Data Imported from Imported File Successfully", Messages)
                  Assert.Equal(2, frm.sprPaymentDetails_Sheet1.NonEmptyRowCount)
                  Assert.Equal("10/07/2021", frm.sprPaymentDetails_Sheet1.Cells(1, 1).Text)
                  Assert.Equal("50000", frm.txtTDS.Text)
                  Assert.Equal({"2"}, Query(strFolder, "Select Count(*) From [Form 26QB Details] Where TransfereePAN='ABCPE1234F'"))

                  ' A blank line after the heading: the rows below it are still read.
                  File.WriteAllText(strFile, "Amount" & vbCrLf & vbCrLf & "4000000" & vbTab & "12/07/2021" & vbTab & "1" & vbTab & "40000" & vbTab & "12/07/2021" & vbCrLf)
                  ChooseFile(strFile)
                  Answer(DialogResult.Yes)
                  frm.btnImportTabDelimitedFile.PerformClick()
                  Pump()
                  ' Only the new row remains for this buyer, so a second import replaces the rows
                  ' that the first import stored.
                  Assert.Equal({"4000000"}, Query(strFolder, "Select AmtPaid From [Form 26QB Details] Where TransfereePAN='ABCPE1234F'"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Both parts of the interest are computed on the row's TDS of 5000000 × 1% = 50000. Late
    ''' deduction is 1% × 2 months = 1000, and late deposit is 1.5% × 3 months = 2250, for 3250 in
    ''' all. The second row's 30000 draws none, so the total is 50000 + 30000 + 3250 = 83250.
    ''' </summary>
    <Fact>
    Public Sub CalculateInterestChargesLateDeductionAndLateDeposit()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  frm.tab26QB.SelectedTab = frm.TabPage2
                  Dim sheet = frm.sprPaymentDetails_Sheet1
                  ' Paid 10/04, deducted 15/05 (1 month 5 days: 2 months at 1%); due 30/06,
                  ' deposited 20/07 (2 months 5 days from deduction: 3 months at 1.5%).
                  AddRow(sheet, 0, "5000000", "10/04/2022", "15/05/2022")
                  ' Deducted on payment and deposited by the due date: no interest.
                  AddRow(sheet, 1, "3000000", "05/07/2022", "05/07/2022")
                  frm.txtDepositDate.Text = "20/07/2022"
                  frm.btnCalculateInterest.PerformClick()
                  Pump()

                  Dim interest = frm.sprInterest_Sheet1
                  ' In the interest grid, column 5 is the due date, columns 7 and 8 are the months
                  ' of late deduction and late deposit, columns 9 and 10 are their interest, and
                  ' column 11 is the row total.
                  Assert.Equal("30/06/2022", interest.Cells(0, 5).Text)
                  Assert.Equal("2", interest.Cells(0, 7).Text)
                  Assert.Equal("3", interest.Cells(0, 8).Text)
                  Assert.Equal("1000", interest.Cells(0, 9).Text)
                  Assert.Equal("2250", interest.Cells(0, 10).Text)
                  Assert.Equal("3250", interest.Cells(0, 11).Text)
                  ' A payment that draws no interest gets no row, so the second row of the
                  ' interest grid stays blank.
                  Assert.Equal("", interest.Cells(1, 0).Text)
                  Assert.Equal("3250", frm.txtInterest.Text)
                  Assert.Equal("3250", frm.txtTotalCalculatedInterest.Text)
                  Assert.Equal("83250", frm.txtTotalPayment.Text)

                  ' A deposit by the due date leaves only the interest for late deduction, and the
                  ' rows of the earlier run go.
                  AddRow(sheet, 0, "5000000", "10/04/2022", "15/05/2022")
                  ' With the deposit made on the due date, the late-deposit part drops to 0 and
                  ' only the 1000 for late deduction is left.
                  frm.txtDepositDate.Text = "30/06/2022"
                  frm.btnCalculateInterest.PerformClick()
                  Pump()
                  Assert.Equal("0", interest.Cells(0, 10).Text)
                  Assert.Equal("1000", frm.txtInterest.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' A deposit date that is not a real calendar day stops the calculation with a message and
    ''' leaves the interest box as it was.
    ''' </summary>
    <Fact>
    Public Sub CalculateInterestWithoutADepositDateSaysSo()
        RunUI(Sub()
                  Dim frm = Open26QB(NewDatabase())
                  frm.tab26QB.SelectedTab = frm.TabPage2
                  frm.txtDepositDate.Text = "31/02/2022"
                  frm.txtInterest.Text = "700"
                  frm.btnCalculateInterest.PerformClick()
                  Pump()
                  Assert.Contains("Invalid Date of Deposit", Messages)
                  Assert.Equal("700", frm.txtInterest.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' The details button shows the interest panel. Export writes the panel to the chosen name with
    ''' .xls added, holding the 3250 total as cell text, and the close button hides the panel again.
    ''' </summary>
    <Fact>
    Public Sub InterestPanelShowsAndExportsTheRows()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  frm.tab26QB.SelectedTab = frm.TabPage2
                  AddRow(frm.sprPaymentDetails_Sheet1, 0, "5000000", "10/04/2022", "15/05/2022")
                  frm.txtDepositDate.Text = "20/07/2022"
                  frm.btnCalculateInterest.PerformClick()
                  frm.btnInterestDetails.PerformClick()
                  Pump()
                  Assert.True(frm.grpInterest.Visible)

                  Dim strFile = Path.Combine(strFolder, "interest")
                  ChooseFile(strFile)
                  frm.btnExportInterest.PerformClick()
                  Pump()
                  Assert.Contains(">3250<", File.ReadAllText(strFile & ".xls"))
                  frm.grpCloseInterestCalculation.PerformClick()
                  Assert.False(frm.grpInterest.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' Preview fills the report's text objects from the form: the PAN, the head code for the ticked
    ''' option, and the first payment's date. It also stores the left margin under this form's key
    ''' in the Margin table.
    ''' </summary>
    <Fact>
    Public Sub PreviewShowsForm26QBWithItsFieldsAndSavesTheMargins()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Dim frm = Open26QB(strFolder)
                  FillChallan(frm)
                  frm.txtLeft.Text = "12"
                  frm.btnPreview.PerformClick()
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPreview.Visible)
                  Dim rpt = VeldeTor.ReportToView
                  Assert.Equal("ABCPE1234F", ReportText(rpt, "txtPAN"))
                  Assert.Equal("0020", ReportText(rpt, "txtMajorHeadCode"))
                  Assert.Equal("01/06/2020", ReportText(rpt, "txtDateOfPayement2"))
                  Assert.Equal({"12"}, Query(strFolder, "Select LM From Margin Where Form='Form26QB'"))
              End Sub)
    End Sub

    ' Starts the program, adds and selects a taxpayer, and opens Form 26QB from the menu.
    Private Function Open26QB(ByVal strFolder As String) As VeldeTor.frmForm26QB
        ' Settings are written before Start, so the program opens on this test's database folder.
        WriteSettings(strFolder)
        Start()
        Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        ' The taxpayer saved here supplies the data that the fill buttons and the form caption use
        ' later.
        frmIndex.btnAdd.PerformClick()
        frmIndex.txtLName.Text = "Asha Rao"
        frmIndex.txtPAN.Text = "ABCPE1234F"
        frmIndex.txtPremises.Text = "Shanti Bhavan"
        frmIndex.txtCity.Text = "Pune"
        frmIndex.btnSave.PerformClick()
        Pump()
        ' Selecting the first list row makes this taxpayer the current one before the menu opens
        ' the form.
        frmIndex.lstList.Items(0).Selected = True
        Pump()
        VeldeTor.My.MyProject.Forms.frmMDIParent.ChallancumReturn26QBToolStripMenuItem.PerformClick()
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmForm26QB
    End Function

    ' A challan of June: buyer from the taxpayer master, a seller, the property, two payments.
    Private Sub FillChallan(ByVal frm As VeldeTor.frmForm26QB)
        ' The two payment rows give 5000000 at 1% and 500000 at 0.75%, which is 5500000 paid and
        ' 53750 TDS.
        frm.cboMonth.Text = "Jun"
        frm.optMajor1.Checked = True
        frm.cmdFill1.PerformClick()
        frm.txtTransferorPAN.Text = "PQRSX6789Z"
        frm.txtTransferorFullName.Text = "Ravi Menon"
        frm.cboTransferorState.SelectedIndex = 1
        frm.txtPropertyPremises.Text = "Plot 7"
        frm.txtAgreementDate.Text = "01/04/2020"
        frm.chkSimultaneousetax.Checked = False
        frm.chketaxPayment.Checked = True
        AddRow(frm.sprPaymentDetails_Sheet1, 0, "5000000", "01/06/2021", "01/06/2021")
        AddRow(frm.sprPaymentDetails_Sheet1, 1, "500000", "01/06/2020", "01/06/2020")
    End Sub

    ' Types a payment row: amount, date of payment, then date of deduction.
    Private Sub AddRow(ByVal sheet As FarPoint.Win.Spread.SheetView, ByVal intRow As Integer, ByVal strAmount As String, ByVal strPaid As String, ByVal strDeducted As String)
        ' Columns 0, 1 and 4 are typed. Columns 2 and 3 are left for the form to fill with the
        ' rate and the TDS, following the column order the import file uses.
        sheet.Cells(intRow, 0).Text = strAmount
        sheet.Cells(intRow, 1).Text = strPaid
        sheet.Cells(intRow, 4).Text = strDeducted
    End Sub

    Private Function AmtToWords(ByVal dblAmount As Double) As String
        ' The expected words come from the program's own conversion, so the test checks that the
        ' box follows the total, not the wording itself.
        Return VeldeTor.GalreRen_TDS.AmtToWords(dblAmount)
    End Function

    Private Function ReportText(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal strName As String) As String
        ' Looks up a named text object in the report and returns its text. A missing name or an
        ' object that is not text ends in an exception.
        Return CType(rpt.ReportDefinition.ReportObjects.Item(strName), CrystalDecisions.CrystalReports.Engine.TextObject).Text
    End Function

    ' A key pressed on a control, as the keyboard delivers it.
    Private Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        ' OnKeyDown is protected, so reflection finds it on the control's own type and calls it
        ' with the key.
        ctl.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub
End Class
