Imports System.Windows.Forms
Imports Xunit

' Challan 281 (menu Forms > Challan 281 - TDS Payment) for a selected taxpayer, its report
' preview and print, and the print margins the challan forms keep.
Public Class Challan281Tests

    ' A database with one taxpayer (and its bank), the program started and the taxpayer chosen.
    Private Function TaxpayerDatabase() As String
        ' The taxpayer row carries both a TAN and a PAN. Its Bank and Credit_Card values are what
        ' the payment-bank combo later offers, as the bank name and the BSR code.
        Dim strFolder = NewDatabase()
        Query(strFolder, "Insert Into AssesseeInfo (AssesseeNo, Assessee_Name, PAN, TAN, Address1, Address2, City, District, PIN, State, Bank, Credit_Card, Status, Residential_Status) " &
              "Values (1, 'Asha Traders', 'AAAPA1234A', 'PNEA12345B', '12 Main Rd', 'Camp', 'Pune', 'Pune', '411001', 'MAHARASHTRA', 'State Bank', '0510001', 0, 0)")
        Return strFolder
    End Function

    ''' <summary>
    ''' WriteSettings runs before Start, and the index selection runs after it. Pump lets the queued
    ''' UI events run, so the chosen taxpayer is in effect before the caller uses the main window's
    ''' menu.
    ''' </summary>
    Private Function StartWithTaxpayer(ByVal strFolder As String) As VeldeTor.frmMDIParent
        WriteSettings(strFolder)
        Start()
        Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        frmIndex.lstList.Items(0).Selected = True
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmMDIParent
    End Function

    ''' <summary>
    ''' Clicks Challan281ToolStripMenuItem1 and then pumps. The form returned is the My.Forms
    ''' default instance, which is the object the menu showed.
    ''' </summary>
    Private Function Open281(ByVal strFolder As String) As VeldeTor.frmChallan281
        StartWithTaxpayer(strFolder).Challan281ToolStripMenuItem1.PerformClick()
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmChallan281
    End Function

    ''' <summary>
    ''' btnNew clears the form first, so the values below are the only input. The tests read cess
    ''' and total straight after these sets, so the form recalculates as each text changes: (10000 +
    ''' 1000) × 4% = 440 cess, and 10000 + 1000 + 440 + 50 = 11490 total.
    ''' </summary>
    Private Sub FillChallan(ByVal frm As VeldeTor.frmChallan281)
        frm.btnNew.PerformClick()
        frm.cboAY.Text = "2024-2025"
        frm.cboQuarter.Text = "Q2"
        frm.radCompany.Checked = True
        ' FindString returns the index of the first item starting with 92B, so the nature is
        ' picked by its code prefix. If no item matched, the index would be -1 and the selection
        ' would be cleared.
        frm.cboNatureOfPayment.SelectedIndex = frm.cboNatureOfPayment.FindString("92B")
        frm.txtIncomeTax.Text = "10000"
        frm.txtSurcharge.Text = "1000"
        frm.txtInterest.Text = "50"
    End Sub

    ''' <summary>
    ''' Two 281 challans exist for different years. The list shows only the one for the form's
    ''' opening assessment year, 2024-2025. It is shown as year, Company, total and a trailing
    ''' field, and Company follows the stored TaxApplicable value '0'.
    ''' </summary>
    <Fact>
    Public Sub OpeningShowsTheTaxpayerTheNatureListAndItsSavedChallans()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Query(strFolder, "Insert Into Challan (AssesseeNo, ChallanNo, AY, TaxApplicable, Total) Values (1, 'ITNS281', '2024-2025', '0', 500)")
                  Query(strFolder, "Insert Into Challan (AssesseeNo, ChallanNo, AY, TaxApplicable, Total) Values (1, 'ITNS281', '2023-2024', '0', 700)")
                  Dim frm = Open281(strFolder)

                  Assert.True(frm.Visible)
                  Assert.Equal("PNEA12345B", frm.txtTAN.Text)
                  Assert.Equal("AAAPA1234A", frm.txtPAN.Text)
                  Assert.Equal("Asha Traders", frm.txtName.Text)
                  Assert.Equal("12 Main Rd", frm.txtAddress1.Text)
                  Assert.Equal("2024-2025", frm.cboAY.Text)
                  ' 51 is the size of the full nature list. A saved custom list cuts the combo
                  ' down, as CustomisedNatureListIsSavedAndReadBack shows.
                  Assert.Equal(51, frm.cboNatureOfPayment.Items.Count)
                  Assert.Equal(New Object() {"2024-2025 | Company | 500 | 1"}, frm.cboChallanList.Items.Cast(Of Object)().ToArray())
              End Sub)
    End Sub

    ''' <summary>
    ''' One challan goes through its whole life on a single form. Save inserts it, reselection loads
    ''' it, a second save updates the same row, and delete removes it and empties the list.
    ''' </summary>
    <Fact>
    Public Sub NewChallanIsSavedLoadedBackUpdatedAndDeleted()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Dim frm = Open281(strFolder)
                  FillChallan(frm)
                  ' The regular-assessment option is stored as TypeOfPayment 400, as the saved row
                  ' below shows.
                  frm.radRegularAssessment.Checked = True
                  Assert.Equal("440", frm.txtEduCess.Text)
                  Assert.Equal("11490", frm.txtTotal.Text)
                  frm.btnSave.PerformClick()
                  Pump()
                  ' The || concatenation shows the amounts as stored reals (10000.0). The nature
                  ' is kept as its code 92B, not as the combo text.
                  Assert.Equal({"ITNS281|2024-2025|Q2|0|400|92B|10000.0|440.0|11490.0"}, Query(strFolder, "Select ChallanNo || '|' || AY || '|' || Quarter || '|' || TaxApplicable || '|' || TypeOfPayment || '|' || SectionCode || '|' || IncomeTax || '|' || EducationCess || '|' || Total From Challan"))
                  Assert.Equal(1, frm.cboChallanList.Items.Count)

                  ' The list's SelectedIndex is set to -1 before 0 so the change event fires even
                  ' if index 0 was already selected. The fields checked next therefore come from
                  ' the saved row, not from what the form held before btnNew.
                  frm.btnNew.PerformClick()
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Pump()
                  Assert.True(frm.radCompany.Checked)
                  Assert.True(frm.radRegularAssessment.Checked)
                  ' The loaded nature is shown as its full combo entry, so code 92B comes back as
                  ' the entry starting "92B - 192".
                  Assert.StartsWith("92B - 192", frm.cboNatureOfPayment.Text)
                  Assert.Equal("Q2", frm.cboQuarter.Text)
                  Assert.Equal("10000", frm.txtIncomeTax.Text)
                  Assert.Equal("50", frm.txtInterest.Text)
                  Assert.Equal("11490", frm.txtTotal.Text)

                  ' Saving the loaded challan again updates it and keeps its type and nature code.
                  frm.txtPenalty.Text = "10"
                  ' Penalty 10 on top of 11490 gives 11500. The query still returns one row, so
                  ' the second save updated the row instead of adding one.
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Equal({"400|92B|10.0|11500.0"}, Query(strFolder, "Select TypeOfPayment || '|' || SectionCode || '|' || Penalty || '|' || Total From Challan"))

                  ' Delete removes the challan loaded last, and its confirmation text is what
                  ' appears in Messages.
                  frm.btnDelete.PerformClick()
                  Pump()
                  Assert.Contains("Challan Deleted", Messages)
                  Assert.Empty(Query(strFolder, "Select ChallanID From Challan"))
                  Assert.Equal(0, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    ''' <summary>
    ''' The row is inserted without TaxApplicable, and loading it checks the non-company option. The
    ''' stored total of 300 shows as "300" in the text box.
    ''' </summary>
    <Fact>
    Public Sub ChallanWithoutTaxApplicableLoadsAsNonCompany()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Query(strFolder, "Insert Into Challan (AssesseeNo, ChallanNo, AY, SectionCode, IncomeTax, Total) Values (1, 'ITNS281', '2024-2025', '94C', 300, 300)")
                  Dim frm = Open281(strFolder)
                  frm.cboChallanList.SelectedIndex = 0
                  Pump()
                  Assert.True(frm.radNonCompany.Checked)
                  Assert.StartsWith("94C", frm.cboNatureOfPayment.Text)
                  Assert.Equal("300", frm.txtTotal.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' The payment-bank combo lists banks taken from the taxpayer records. Choosing one copies its
    ''' Credit_Card value into the BSR code and its Bank into the bank name.
    ''' </summary>
    <Fact>
    Public Sub PaymentBankFillsTheBsrCodeAndRefreshReloadsTheBanks()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Dim frm = Open281(strFolder)
                  frm.cboPaymentBank.SelectedIndex = 0
                  Pump()
                  Assert.Equal("0510001", frm.txtBSRCode.Text)
                  Assert.Equal("State Bank", frm.txtPaymentBank.Text)

                  ' A second taxpayer brings a second bank. The combo only holds it after Refresh
                  ' reloads the list, and the new bank is then at index 0.
                  Query(strFolder, "Insert Into AssesseeInfo (AssesseeNo, Assessee_Name, Bank, Credit_Card) Values (2, 'Ravi', 'Canara Bank', '0240002')")
                  frm.btnRefresh.PerformClick()
                  Pump()
                  Assert.Equal(2, frm.cboPaymentBank.Items.Count)
                  frm.cboPaymentBank.SelectedIndex = 0
                  Pump()
                  Assert.Equal("0240002", frm.txtBSRCode.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' The nature list can be narrowed per taxpayer through a panel holding a grid with a tick box
    ''' in column 0. The ticked codes go to TDS_ChallanCustomList, keyed by AssesseeNo.
    ''' </summary>
    <Fact>
    Public Sub CustomisedNatureListIsSavedAndReadBack()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Query(strFolder, "Insert Into Challan (AssesseeNo, ChallanNo, AY, TaxApplicable, TypeOfPayment, SectionCode, Total) Values (1, 'ITNS281', '2024-2025', '0', '400', '92B', 100)")
                  Dim frm = Open281(strFolder)
                  frm.btnCustomize.PerformClick()
                  Assert.True(frm.pnlCustomList.Visible)
                  ' Cancel only hides the panel; nothing is written.
                  frm.btnCancelCustomList.PerformClick()
                  Assert.False(frm.pnlCustomList.Visible)

                  frm.btnCustomize.PerformClick()
                  ' Ticking Select All ticks column 0 of each of the 51 rows. Unticking it clears
                  ' them again, so only rows 2 and 7 are ticked when the list is saved.
                  frm.chkSelectALL.Checked = True
                  Assert.True(Enumerable.Range(0, 51).All(Function(r) frm.sprList_Sheet1.Cells(r, 0).Value = True))
                  frm.chkSelectALL.Checked = False
                  frm.sprList_Sheet1.Cells(2, 0).Value = True
                  frm.sprList_Sheet1.Cells(7, 0).Value = True
                  ' Rows 2 and 7 hold codes 193 and 94C. Saving stores those two codes, hides the
                  ' panel and cuts the combo to those two entries.
                  frm.btnSaveCustomeList.PerformClick()
                  Pump()
                  Assert.False(frm.pnlCustomList.Visible)
                  Assert.Equal({"193", "94C"}, Query(strFolder, "Select SectionCode From TDS_ChallanCustomList Where AssesseeNo=1 Order By SectionCode"))
                  Assert.Equal(2, frm.cboNatureOfPayment.Items.Count)

                  ' The next opening reads the list back: the combo and the ticks in the panel.
                  frm = Open281(strFolder)
                  ' Each item keeps the layout of code, section and description, space-padded,
                  ' exactly as the full list has it.
                  Assert.Equal({"193 - 193   - Interest on securities", "94C - 194C  - Payment of contractors and sub-contractors"}, frm.cboNatureOfPayment.Items.Cast(Of String)().ToArray())
                  ' The grid still holds all 51 rows after reopening. Only the ticks come from the
                  ' saved list: row 7 is ticked and row 8 is not.
                  Assert.Equal(51, frm.sprList_Sheet1.RowCount)
                  Assert.True(frm.sprList_Sheet1.Cells(7, 0).Value = True)
                  Assert.False(frm.sprList_Sheet1.Cells(8, 0).Value = True)

                  ' A saved challan whose nature is off the list shows it and keeps it when saved.
                  frm.cboChallanList.SelectedIndex = 0
                  Pump()
                  ' 92B is not on the custom list, yet loading the challan puts its full entry in
                  ' the combo. Saving then keeps TypeOfPayment 400 and SectionCode 92B.
                  Assert.StartsWith("92B - 192", frm.cboNatureOfPayment.Text)
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Equal({"400|92B"}, Query(strFolder, "Select TypeOfPayment || '|' || SectionCode From Challan"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Preview stores the left and top margins in the Margin table under the form name Challan281.
    ''' It then shows frmPreview holding the Crystal report filled from the form.
    ''' </summary>
    <Fact>
    Public Sub PreviewShowsTheFilledReportAndSavesTheMarginsThatTheNextOpeningReads()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Dim frm = Open281(strFolder)
                  FillChallan(frm)
                  frm.txtLeft.Text = "12"
                  frm.txtTop.Text = "7"
                  frm.btnPreview.PerformClick()
                  Pump()

                  Dim frmPreview = VeldeTor.My.MyProject.Forms.frmPreview
                  Assert.True(frmPreview.Visible)
                  ' The report document is the viewer's ReportSource, and its named text objects
                  ' hold the values the form placed.
                  Dim doc = CType(frmPreview.CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                  Dim objects = doc.ReportDefinition.ReportObjects
                  Assert.Equal("PNEA12345B", CType(objects("txtTAN"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
                  ' The Companies box carries the mark text "ü" because FillChallan checked
                  ' radCompany.
                  Assert.Equal("ü", CType(objects("txtCompanies"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
                  Assert.Equal("92B", CType(objects("txtCode"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
                  Assert.Equal("11490", CType(objects("txtTotal"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
                  Assert.Equal({"Challan281|12|7"}, Query(strFolder, "Select Form || '|' || LM || '|' || TM From Margin"))

                  ' Open281 goes through Start again, and the new form reads the margins back from
                  ' the Margin row.
                  frm = Open281(strFolder)
                  Assert.Equal("12", frm.txtLeft.Text)
                  Assert.Equal("7", frm.txtTop.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Print fills the shared report object VeldeTor.Report.ReportToView and shows frmPrint. The
    ''' total 11490 matches the FillChallan figures.
    ''' </summary>
    <Fact>
    Public Sub PrintSendsTheReportToThePlatformsPrinting()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Dim frm = Open281(strFolder)
                  FillChallan(frm)
                  frm.btnPrint.PerformClick()
                  Pump()

                  Dim frmPrint = VeldeTor.My.MyProject.Forms.frmPrint
                  Assert.True(frmPrint.Visible)
                  Assert.Equal("11490", CType(VeldeTor.Report.ReportToView.ReportDefinition.ReportObjects("txtTotal"), CrystalDecisions.CrystalReports.Engine.TextObject).Text)
                  frmPrint.btnPrint.PerformClick()
                  Pump()
                  ' No printer is installed here: the platform's printing refuses the job and says so.
                  Assert.Contains("No printers are installed.", Messages)
                  ' The refused job leaves frmPrint open.
                  Assert.True(frmPrint.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' Challan 284 and 285 each read the Margin row stored under their own form name. So 284 gets 4
    ''' and 9, and 285 gets 6 and 2.
    ''' </summary>
    <Fact>
    Public Sub SavedMarginsAreReadBackByTheOtherChallanForms()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Query(strFolder, "Insert Into Margin (Form, LM, TM) Values ('Challan284', 4, 9), ('Challan285', 6, 2)")
                  Dim frmMain = StartWithTaxpayer(strFolder)
                  ' Both menu items are clicked before a single Pump, so both forms are open when
                  ' the margins are read.
                  frmMain.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.PerformClick()
                  frmMain.Challan285EqualizationLevyToolStrip.PerformClick()
                  Pump()
                  Dim f284 = VeldeTor.My.MyProject.Forms.frmChallan284
                  Dim f285 = VeldeTor.My.MyProject.Forms.frmChallan285
                  Assert.Equal({"4", "9"}, {f284.txtLeft.Text, f284.txtTop.Text})
                  Assert.Equal({"6", "2"}, {f285.txtLeft.Text, f285.txtTop.Text})
              End Sub)
    End Sub

    ''' <summary>
    ''' btnEPayment drives the window named InternetExplorer. Its lstRecord list holds the address
    ''' visited and each page field set, as plain text.
    ''' </summary>
    <Fact>
    Public Sub EPaymentButtonFillsTheChallanPageInTheBrowser()
        RunUI(Sub()
                  Dim strFolder = TaxpayerDatabase()
                  Dim frm = Open281(strFolder)
                  FillChallan(frm)
                  frm.cboState.Text = "MAHARASHTRA"
                  frm.btnEPayment.PerformClick()
                  Pump()
                  ' The browser stand-in's window shows the address and each field typed.
                  Dim frmBrowser = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "InternetExplorer")
                  Dim entries = CType(frmBrowser.Controls("lstRecord"), ListBox).Items.Cast(Of String)().ToList()
                  Assert.Contains(entries, Function(x) x.Contains("sendRequest(281)"))
                  Assert.Contains(entries, Function(x) x.Contains("TAN") AndAlso x.Contains("PNEA12345B"))
                  Assert.Contains(entries, Function(x) x.Contains("MajorHead") AndAlso x.Contains("0020"))
                  ' The state goes to the page as an option index, not a name. The assessment year
                  ' 2024-2025 is written in its short form, 2024-25.
                  Assert.Contains("0.Add_State option 21", entries)
                  Assert.Contains("0.AssessYear = 2024-25", entries)
              End Sub)
    End Sub
End Class
