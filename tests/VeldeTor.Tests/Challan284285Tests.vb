Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports Xunit

' Challan 284 (Undisclosed Foreign Income and Assets Act) and Challan 285 (Equalisation Levy),
' each opened from the Forms menu for the taxpayer selected in the list.
Public Class Challan284285Tests

    ''' <summary>
    ''' Only ITNS284 rows for the opening year 2024-2025 are listed; the 2023-2024 row and the
    ''' ITNS285 row are left out. Each entry reads AY year, type with its code, Rs.total and a
    ''' trailing field, with Company shown for TypeOfPayment 109.
    ''' </summary>
    <Fact>
    Public Sub Challan284OpensWithMasterDataAndThisYearsSavedChallans()
        RunUI(Sub()
                  Dim frm = Open284("INSERT INTO Challan (AssesseeNo, ChallanNo, AY, TypeOfPayment, Total) VALUES " &
                                    "(7, 'ITNS284', '2024-2025', '109', 5000), (7, 'ITNS284', '2023-2024', '108', 10), (7, 'ITNS285', '2024-2025', '119', 20)")

                  Assert.Equal("ABCDE1234F", frm.txtPAN.Text)
                  Assert.Equal("RAVI KUMAR", frm.txtName.Text)
                  Assert.Equal("RAIPUR, Dist: DURG", frm.txtAddress5.Text)
                  Assert.Equal("2024-2025", frm.cboAY.Text)
                  ' The taxpayer's state is chosen, and each state is listed once.
                  Assert.Equal("CHHATISGARH", frm.cboState.Text)
                  ' arrStateList is the program's own state array, and the combo holds exactly as
                  ' many items as that array has.
                  Assert.Equal(VeldeTor.arrStateList.Length, frm.cboState.Items.Count)
                  Assert.Equal(New String() {"AY 2024-2025 | Company(109) | Rs.5000 | 1"}, frm.cboChallanList.Items.Cast(Of String)().ToArray())
              End Sub)
    End Sub

    ''' <summary>
    ''' Education cess follows the year. For 2024-2025 it is (10000 + 1000) × 4% = 440, total 11500
    ''' with interest 60. For 2013-2014 it is (20000 + 1000) × 3% = 630, total 20000 + 1000 + 630 +
    ''' 60 = 21690. Interest stays outside the cess base in both years.
    ''' </summary>
    <Fact>
    Public Sub Challan284AmountsTakeTheCessOfTheYearAndTheTaxTypeTakesItsMinorHead()
        RunUI(Sub()
                  Dim frm = Open284()
                  frm.txtIncomeTax.Text = "10000"
                  frm.txtSurcharge.Text = "1000"
                  frm.txtInterest.Text = "60"
                  Assert.Equal("440", frm.txtEduCess.Text)
                  Assert.Equal("11500", frm.txtTotal.Text)

                  frm.cboAY.SelectedItem = "2013-2014"
                  frm.txtIncomeTax.Text = "20000"
                  Assert.Equal("630", frm.txtEduCess.Text)
                  Assert.Equal("21690", frm.txtTotal.Text)

                  ' Choosing corporation tax selects minor head 109, and choosing income tax
                  ' selects 108.
                  frm.radCorporationTax.Checked = True
                  Assert.True(frm.rad109.Checked)
                  frm.radIncomeTax.Checked = True
                  Assert.True(frm.rad108.Checked)
              End Sub)
    End Sub

    <Fact>
    Public Sub Challan284SaveStoresListsLoadsBackUpdatesAndDeletes()
        RunUI(Sub()
                  Dim strFolder As String = Nothing
                  ' The empty first argument skips the extra SQL, while the ByRef strFolder hands
                  ' back the new database folder for the queries below.
                  Dim frm = Open284(, strFolder)
                  frm.btnNew.PerformClick()
                  frm.txtIncomeTax.Text = "10000"
                  frm.radCorporationTax.Checked = True
                  ' Index 0 is the taxpayer's own bank, whose Credit_Card value 0002345 becomes
                  ' the BSR code.
                  frm.cboPaymentBank.SelectedIndex = 0
                  Assert.Equal("0002345", frm.txtBSRCode.Text)
                  frm.txtChallanNo.Text = "00417"
                  frm.mskPaymentDate.Text = "05/06/2024"
                  frm.btnSave.PerformClick()
                  Pump()

                  ' The row holds TaxApplicable 0 and TypeOfPayment 109 for corporation tax, cess
                  ' 400 (4% of 10000) and total 10400. The BSR code, bank, challan serial and
                  ' payment date are stored as entered.
                  Assert.Equal(New String() {"ITNS284|2024-2025|0|109|10000.0|400.0|10400.0|0002345|STATE BANK OF INDIA|00417|05/06/2024"},
                               Query(strFolder, "SELECT ChallanNo||'|'||AY||'|'||TaxApplicable||'|'||TypeOfPayment||'|'||IncomeTax||'|'||EducationCess||'|'||Total||'|'||BSRCode||'|'||BankBranchName||'|'||ChallanSrNo||'|'||DateOfPayment FROM Challan").ToArray())
                  Assert.Equal(New String() {"AY 2024-2025 | Company(109) | Rs.10400 | 1"}, frm.cboChallanList.Items.Cast(Of String)().ToArray())

                  ' After btnNew, switching to income tax still leaves the amount blank. The -1
                  ' then 0 selection then reloads the saved row, corporation-tax choice included.
                  frm.btnNew.PerformClick()
                  frm.radIncomeTax.Checked = True
                  Assert.Equal("", frm.txtIncomeTax.Text)
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Assert.Equal("10000", frm.txtIncomeTax.Text)
                  Assert.Equal("400", frm.txtEduCess.Text)
                  Assert.Equal("10400", frm.txtTotal.Text)
                  Assert.True(frm.radCorporationTax.Checked)
                  Assert.True(frm.rad109.Checked)
                  Assert.Equal("0002345", frm.txtBSRCode.Text)
                  Assert.Equal("STATE BANK OF INDIA", frm.txtPaymentBank.Text)
                  Assert.Equal("00417", frm.txtChallanNo.Text)
                  Assert.Equal("05/06/2024", frm.mskPaymentDate.Text)

                  ' Switching to income tax and saving updates the same row to TaxApplicable 1 and
                  ' TypeOfPayment 108, with 20000 + 800 cess = 20800. The query runs with no Pump,
                  ' so the save is written before PerformClick returns.
                  frm.radIncomeTax.Checked = True
                  frm.txtIncomeTax.Text = "20000"
                  frm.btnSave.PerformClick()
                  Assert.Equal(New String() {"1|108|20800.0"}, Query(strFolder, "SELECT TaxApplicable||'|'||TypeOfPayment||'|'||Total FROM Challan").ToArray())

                  frm.btnDelete.PerformClick()
                  Pump()
                  Assert.Contains("Challan Deleted", Messages)
                  Assert.Empty(Query(strFolder, "SELECT ChallanID FROM Challan"))
                  Assert.Equal(0, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    ''' <summary>
    ''' Preview saves the margins as the row Challan284, 12, 7. It then shows frmPreview bound to
    ''' the shared ReportToView document.
    ''' </summary>
    <Fact>
    Public Sub Challan284ChangedMarginsAreSavedAndThePreviewAndPrintGetTheFilledReport()
        RunUI(Sub()
                  Dim strFolder As String = Nothing
                  Dim frm = Open284(, strFolder)
                  frm.txtIncomeTax.Text = "1500"
                  frm.radIncomeTax.Checked = True
                  frm.txtLeft.Text = "12"
                  frm.txtTop.Text = "7"
                  frm.btnPreview.PerformClick()
                  Pump()

                  Assert.Equal(New String() {"Challan284|12|7"}, Query(strFolder, "SELECT Form||'|'||LM||'|'||TM FROM Margin").ToArray())
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPreview.Visible)
                  Assert.Same(VeldeTor.ReportToView, VeldeTor.My.MyProject.Forms.frmPreview.CrystalReportViewer1.ReportSource)
                  Assert.Equal("ABCDE1234F", ReportText("txtPAN"))
                  ' txtPayerRs holds the total: 1500 plus 4% cess of 60 gives 1560. The income-tax
                  ' choice puts the mark text "ü" in the 108 box.
                  Assert.Equal("1560", ReportText("txtPayerRs"))
                  Assert.Equal("ü", ReportText("txtPayer108"))

                  ' Print refills the shared report from the current fields, so 2000 shows as 2080
                  ' with its 80 cess. Margin still holds a single row after this second save.
                  frm.txtIncomeTax.Text = "2000"
                  frm.btnPrint.PerformClick()
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPrint.Visible)
                  Assert.Equal("2080", ReportText("txtPayerRs"))
                  Assert.Equal(1, Query(strFolder, "SELECT Form FROM Margin").Count)
              End Sub)
    End Sub

    ''' <summary>
    ''' The financial-year label is one year behind the assessment year, so AY 2024-2025 shows FY
    ''' 2023-2024. Immediate e-payment is checked on opening, and only ITNS285 rows are listed,
    ''' labelled Equalization Levy.
    ''' </summary>
    <Fact>
    Public Sub Challan285OpensWithMasterDataTheFinancialYearAndThisYearsSavedChallans()
        RunUI(Sub()
                  Dim frm = Open285("INSERT INTO Challan (AssesseeNo, ChallanNo, AY, TypeOfPayment, Total) VALUES " &
                                    "(7, 'ITNS285', '2024-2025', '119', 3000), (7, 'ITNS284', '2024-2025', '108', 10)")

                  Assert.Equal("ABCDE1234F", frm.txtPAN.Text)
                  Assert.Equal("CHHATISGARH", frm.cboState.Text)
                  Assert.Equal("2024-2025", frm.cboAY.Text)
                  Assert.Equal("2023-2024", frm.lblFY.Text)
                  Assert.True(frm.radEpayImmediate.Checked)
                  Assert.Equal(New String() {"AY 2024-2025 | Equalization Levy | Rs.3000 | 1"}, frm.cboChallanList.Items.Cast(Of String)().ToArray())
              End Sub)
    End Sub

    ''' <summary>
    ''' The total adds levy, interest and penalty with no cess: 8000 + 150 + 50 = 8200.
    ''' </summary>
    <Fact>
    Public Sub Challan285SaveStoresTheLevyPaymentTypeAndAcknowledgementAndLoadsThemBack()
        RunUI(Sub()
                  Dim strFolder As String = Nothing
                  Dim frm = Open285(, strFolder)
                  frm.txtEqualisationLevy.Text = "8000"
                  frm.txtInterest.Text = "150"
                  frm.txtPenalty.Text = "50"
                  Assert.Equal("8200", frm.txtTotal.Text)
                  frm.radEPaySubsequentDate.Checked = True
                  frm.txtAckNo.Text = "ACK778"
                  frm.cboPaymentBank.SelectedIndex = 0
                  Assert.Equal("0002345", frm.txtBSRCode.Text)
                  frm.btnSave.PerformClick()
                  Pump()

                  ' The levy is written to both EqualizationLevy and IncomeTax, 8000.0 each.
                  ' TaxApplicable holds 0045 and TypeOfPayment holds 119. EPaymentType 2 goes with
                  ' the subsequent-date option.
                  Assert.Equal(New String() {"ITNS285|0045|119|8000.0|8000.0|8200.0|ACK778|2|0002345"},
                               Query(strFolder, "SELECT ChallanNo||'|'||TaxApplicable||'|'||TypeOfPayment||'|'||EqualizationLevy||'|'||IncomeTax||'|'||Total||'|'||AckNo||'|'||EPaymentType||'|'||BSRCode FROM Challan").ToArray())
                  Assert.Equal(New String() {"AY 2024-2025 | Equalization Levy | Rs.8200 | 1"}, frm.cboChallanList.Items.Cast(Of String)().ToArray())

                  ' btnNew resets the payment choice to immediate and clears the acknowledgement
                  ' number.
                  frm.btnNew.PerformClick()
                  Assert.True(frm.radEpayImmediate.Checked)
                  Assert.Equal("", frm.txtAckNo.Text)
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Assert.Equal("8000", frm.txtEqualisationLevy.Text)
                  Assert.Equal("8200", frm.txtTotal.Text)
                  Assert.Equal("ACK778", frm.txtAckNo.Text)
                  Assert.True(frm.radEPaySubsequentDate.Checked)
                  Assert.Equal("0002345", frm.txtBSRCode.Text)

                  ' Switching back to immediate stores EPaymentType 1, and Other 100 is added to
                  ' the total: 8200 + 100 = 8300.
                  frm.radEpayImmediate.Checked = True
                  frm.txtOther.Text = "100"
                  frm.btnSave.PerformClick()
                  Assert.Equal(New String() {"8300.0|1"}, Query(strFolder, "SELECT Total||'|'||EPaymentType FROM Challan").ToArray())

                  frm.btnDelete.PerformClick()
                  Pump()
                  Assert.Contains("Challan Deleted", Messages)
                  Assert.Empty(Query(strFolder, "SELECT ChallanID FROM Challan"))
                  Assert.Equal(0, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    ''' <summary>
    ''' With the EqualizationLevy column dropped, saving still succeeds. Loading takes the levy from
    ''' IncomeTax, so 4000 comes back as both levy and total.
    ''' </summary>
    <Fact>
    Public Sub Challan285LoadsTheLevyBackFromIncomeTaxWhereTheTableHasNoLevyColumn()
        RunUI(Sub()
                  Dim frm = Open285("ALTER TABLE Challan DROP COLUMN EqualizationLevy")
                  frm.txtEqualisationLevy.Text = "4000"
                  frm.btnSave.PerformClick()
                  Pump()
                  frm.btnNew.PerformClick()
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Assert.Equal("4000", frm.txtEqualisationLevy.Text)
                  Assert.Equal("4000", frm.txtTotal.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Only the left margin is typed, so the row is saved with a top margin of 0. The report shows
    ''' FY 2023-2024 and puts the mark text in the deductor box without any choice being made here.
    ''' </summary>
    <Fact>
    Public Sub Challan285ChangedMarginsAreSavedAndThePreviewAndPrintGetTheFilledReport()
        RunUI(Sub()
                  Dim strFolder As String = Nothing
                  Dim frm = Open285(, strFolder)
                  frm.txtEqualisationLevy.Text = "2500"
                  frm.txtLeft.Text = "9"
                  frm.btnPreview.PerformClick()
                  Pump()

                  Assert.Equal(New String() {"Challan285|9|0"}, Query(strFolder, "SELECT Form||'|'||LM||'|'||TM FROM Margin").ToArray())
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPreview.Visible)
                  Assert.Same(VeldeTor.ReportToView, VeldeTor.My.MyProject.Forms.frmPreview.CrystalReportViewer1.ReportSource)
                  Assert.Equal("2023-2024", ReportText("txtFY"))
                  Assert.Equal("2500", ReportText("txtEqualizationLevy"))
                  Assert.Equal("ü", ReportText("txtLevyPayableDeductor"))

                  ' Print refills the shared report from the current fields: 2500 + 10 interest =
                  ' 2510.
                  frm.txtInterest.Text = "10"
                  frm.btnPrint.PerformClick()
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPrint.Visible)
                  Assert.Equal("2510", ReportText("txtPayerRs"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Each form's e-payment button opens the page for its own challan number and sets its fields.
    ''' The record lists the Navigate address and one "0.field = value" line per field.
    ''' </summary>
    <Fact>
    Public Sub EPaymentIEFillsThePortalPageOfEachChallan()
        RunUI(Sub()
                  Dim frm284 = Open284()
                  frm284.radCorporationTax.Checked = True
                  frm284.btnEPayment.PerformClick()
                  Pump()
                  Dim lst284 = IERecord()
                  Assert.Contains("Navigate javascript:sendRequest(284)", lst284)
                  Assert.Contains("0.MajorHead = 0020", lst284)
                  Assert.Contains("0.MinorHead = 109", lst284)
                  Assert.Contains("0.AssessYear = 2024-25", lst284)
                  Assert.Contains("0.PAN = ABCDE1234F", lst284)

                  Dim frm285 = Open285()
                  frm285.txtEqualisationLevy.Text = "700"
                  frm285.btnEPayment.PerformClick()
                  Pump()
                  Dim lst285 = IERecord()
                  Assert.Contains("Navigate javascript:sendRequest(285)", lst285)
                  ' The financial year is written short, 2023-24, in the same way as the
                  ' assessment year on the 284 page.
                  Assert.Contains("0.FinancialYearId = 2023-24", lst285)
                  Assert.Contains("0.Equalization_Levy = 700", lst285)
                  ' The levy 700 is also split into digit fields: 7 hundreds and 0 ones.
                  Assert.Contains("0.Hundreds = 7", lst285)
                  Assert.Contains("0.Ones = 0", lst285)
                  Assert.Contains("0.PaymentMode = Immediate", lst285)
              End Sub)
    End Sub

    ' A taxpayer in Raipur with a bank on record, selected in the list, and the form opened from
    ' the Forms menu. strSql runs on the new database before the start.
    Private Function OpenDatabase(ByVal strSql As String, ByRef strFolder As String) As Form
        ' The extra SQL runs after the taxpayer row and before WriteSettings and Start. Dropped
        ' columns or inserted challans are therefore in place when the form first loads.
        strFolder = NewDatabase()
        Query(strFolder, "INSERT INTO AssesseeInfo (AssesseeNo, Assessee_Name, PAN, Status, Residential_Status, Sex, Address1, Address2, City, District, PIN, State, Phone, email, Bank, Credit_Card, Credit_Card_No, File_No) " &
                         "VALUES (7, 'RAVI KUMAR', 'ABCDE1234F', 0, 0, 0, '12 MG ROAD', 'SHANTI NAGAR', 'RAIPUR', 'DURG', '492001', 'CHHATISGARH', '2456789', 'ravi@example.com', 'STATE BANK OF INDIA', '0002345', 'RAIPUR MAIN', 'F-12')")
        If strSql <> "" Then Query(strFolder, strSql)
        WriteSettings(strFolder)
        Dim frmMain = Start()
        Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        ' Deselecting and then selecting the first row makes the selection change fire even if the
        ' list opened with that row already selected.
        frmIndex.lstList.Items(0).Selected = False
        frmIndex.lstList.Items(0).Selected = True
        Pump()
        Return frmMain
    End Function

    ''' <summary>
    ''' The Optional ByRef folder lets a test call Open284() bare, or pass a variable to receive the
    ''' folder.
    ''' </summary>
    Private Function Open284(Optional ByVal strSql As String = "", Optional ByRef strFolder As String = Nothing) As VeldeTor.frmChallan284
        Dim frmMain = CType(OpenDatabase(strSql, strFolder), VeldeTor.frmMDIParent)
        frmMain.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem.PerformClick()
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmChallan284
    End Function

    Private Function Open285(Optional ByVal strSql As String = "", Optional ByRef strFolder As String = Nothing) As VeldeTor.frmChallan285
        Dim frmMain = CType(OpenDatabase(strSql, strFolder), VeldeTor.frmMDIParent)
        frmMain.Challan285EqualizationLevyToolStrip.PerformClick()
        Pump()
        Return VeldeTor.My.MyProject.Forms.frmChallan285
    End Function

    ''' <summary>
    ''' Reads one named text object from the shared ReportToView document, which both preview and
    ''' print fill. A report object that is not a text object fails the cast.
    ''' </summary>
    Private Function ReportText(ByVal strName As String) As String
        Return CType(VeldeTor.ReportToView.ReportDefinition.ReportObjects.Item(strName), TextObject).Text
    End Function

    ' What the Internet Explorer stand-in's window shows of the last visit.
    Private Function IERecord() As List(Of String)
        ' Last is used instead of Single because one test can open more than one such window. The
        ' latest window is the one just visited.
        Dim frmIE = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Name = "InternetExplorer")
        Dim lstRecord = CType(frmIE.Controls("lstRecord"), ListBox)
        Return lstRecord.Items.Cast(Of String)().ToList()
    End Function
End Class
