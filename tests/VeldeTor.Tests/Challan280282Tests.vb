Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports Xunit

' Challan 280 (income tax) and Challan 282 (hotel, gift, STT … tax), each opened from the menu
' for the taxpayer selected in the list.
Public Class Challan280282Tests

    ' A database with one taxpayer (and the bank on his record), the program started and the
    ' challan form opened from the shell's menu; returns the database folder.
    Private Function OpenChallan(ByVal mnuChallan As Func(Of ToolStripMenuItem)) As String
        Dim strFolder = NewDatabase()
        ' The Bank and Credit_Card columns of this record feed the payment-bank list. Credit_Card
        ' comes back as the BSR code, '0002345', in PaymentBankFillsTheBSRCode….
        Query(strFolder, "Insert Into AssesseeInfo (Assessee_Name, PAN, Address1, Address2, City, District, PIN, State, email, Bank, Credit_Card) " &
              "Values ('ASHA TRADERS', 'AAAPA1234A', '12 Mill Road', 'Near Station', 'Pune', 'Pune', '411001', 'MAHARASHTRA', 'asha@example.com', 'STATE BANK OF INDIA', '0002345')")
        WriteSettings(strFolder)
        Start()
        ' The menu item is taken from the lambda only here, after Start has run. So it comes from
        ' the shell that Start opened, not from a form read before it.
        mnuChallan().PerformClick()
        Pump()
        Return strFolder
    End Function

    Private Function Open280() As String
        ' The menu item is passed as a function so that frmMDIParent is read only once the program
        ' has started.
        Return OpenChallan(Function() VeldeTor.My.MyProject.Forms.frmMDIParent.ChallansToolStripMenuItem)
    End Function

    Private Function Open282() As String
        Return OpenChallan(Function() VeldeTor.My.MyProject.Forms.frmMDIParent.Challan282ToolStripMenuItem)
    End Function

    Private Function ReportText(ByVal strName As String) As String
        ' This throws InvalidCastException if the named report object is not a TextObject. It
        ' reads whichever report ReportToView holds at that moment, so it sees the report of the
        ' last Preview or Print.
        Return CType(VeldeTor.ReportToView.ReportDefinition.ReportObjects(strName), TextObject).Text
    End Function

    <Fact>
    Public Sub Challan280OpensWithTheTaxpayersMasterData()
        RunUI(Sub()
                  Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  Assert.True(frm.Visible)
                  Assert.Same(VeldeTor.My.MyProject.Forms.frmMDIParent, frm.MdiParent)
                  ' Each field is copied from the single AssesseeInfo row.
                  Assert.Equal("AAAPA1234A", frm.txtPAN.Text)
                  Assert.Equal("ASHA TRADERS", frm.txtName.Text)
                  Assert.Equal("12 Mill Road", frm.txtAddress1.Text)
                  ' City and District are joined as "City, Dist: District".
                  Assert.Equal("Pune, Dist: Pune", frm.txtAddress5.Text)
                  ' Only the shape of the assessment year is checked, not a particular year.
                  Assert.Matches("^\d{4}-\d{4}$", frm.cboAY.Text)
                  Assert.EndsWith("- ASHA TRADERS", frm.Text)
                  ' Only one bank is listed, since the database holds one taxpayer with one bank.
                  Assert.Equal(1, frm.cboPaymentBank.Items.Count)
                  ' No challan has been saved yet, so the list starts empty.
                  Assert.Equal(0, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub Challan280SavesListsLoadsUpdatesAndDeletesAChallan()
        RunUI(Sub()
                  Dim strFolder = Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  frm.cboAY.Text = "2020-2021"
                  frm.btnNew.PerformClick()
                  frm.radCorporationTax.Checked = True
                  frm.rad300.Checked = True
                  frm.txtIncomeTax.Text = "10000"
                  frm.txtSurcharge.Text = "1000"
                  frm.txtInterest.Text = "60"
                  ' The cess is 4% of income tax plus surcharge. Interest is left out: (10000 +
                  ' 1000) × 0.04 = 440.
                  Assert.Equal("440", frm.txtEduCess.Text)
                  ' 10000 + 1000 + 60 + 440 = 11500, so the total includes the interest and the
                  ' derived cess.
                  Assert.Equal("11500", frm.txtTotal.Text)

                  frm.btnSave.PerformClick()
                  Pump()
                  ' Each row is joined into one string with ||. One comparison then checks that
                  ' exactly one row exists and what it holds: form ITNS280, tax head 0020 from
                  ' radCorporationTax, payment type 300, total 11500 and cess 440.
                  Assert.Equal({"ITNS280|0020|300|11500|440"}, Query(strFolder, "Select ChallanNo||'|'||TaxApplicable||'|'||TypeOfPayment||'|'||Cast(Total As Integer)||'|'||Cast(EducationCess As Integer) From Challan"))
                  Assert.Equal(1, frm.cboChallanList.Items.Count)
                  ' Only the start of the entry is checked, because its text goes on after the
                  ' last separator.
                  Assert.StartsWith("AY 2020-2021 | Self Assessment Tax (300) | Rs.11500 | ", frm.cboChallanList.Text)

                  ' New clears the amounts; picking the saved entry loads it back.
                  frm.btnNew.PerformClick()
                  Assert.Equal("", frm.txtIncomeTax.Text)
                  ' The radios are moved away from the saved 0020/300 so that loading must set
                  ' them back.
                  frm.radIncomeTax.Checked = True
                  frm.rad100.Checked = True
                  ' ComboBox raises its selection event only when the index changes. Going through
                  ' -1 makes picking index 0 load the entry even if it was already selected.
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Assert.Equal("10000", frm.txtIncomeTax.Text)
                  Assert.Equal("11500", frm.txtTotal.Text)
                  Assert.True(frm.radCorporationTax.Checked)
                  Assert.True(frm.rad300.Checked)

                  ' Saving the loaded challan updates its row.
                  frm.txtPenalty.Text = "500"
                  frm.btnSave.PerformClick()
                  Pump()
                  ' A single row with the new total shows that saving a loaded challan updated it
                  ' rather than inserting a second one.
                  Assert.Equal({"12000"}, Query(strFolder, "Select Cast(Total As Integer) From Challan"))

                  frm.btnDelete.PerformClick()
                  Pump()
                  Assert.Contains("Challan Deleted", Messages)
                  Assert.Empty(Query(strFolder, "Select ChallanID From Challan"))
                  Assert.Equal(0, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub Challan280SavedWithNoTypeOfPaymentIsListedWithABlankTypeAndOpensAgain()
        RunUI(Sub()
                  Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  frm.txtIncomeTax.Text = "1000"
                  frm.btnSave.PerformClick()
                  Pump()
                  ' No payment type was chosen, so the entry has nothing between its two
                  ' separators.
                  Assert.Contains(" |  | Rs.", frm.cboChallanList.Text)
                  ' The challan form is closed and opened again from the menu. The list must then
                  ' be read back from the database, so a row with a blank type still loads.
                  frm.btnClose.PerformClick()
                  VeldeTor.My.MyProject.Forms.frmMDIParent.ChallansToolStripMenuItem.PerformClick()
                  Pump()
                  Assert.Equal(1, VeldeTor.My.MyProject.Forms.frmChallan280.cboChallanList.Items.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub Challan282SavesItsHeadsAndTotalAndLoadsThemBack()
        RunUI(Sub()
                  Dim strFolder = Open282()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan282
                  Assert.Equal("AAAPA1234A", frm.txtPAN.Text)
                  frm.rad0034.Checked = True
                  frm.rad400.Checked = True
                  frm.txtIncomeTax.Text = "2500"
                  frm.txtInterest.Text = "100"
                  frm.txtPenalty.Text = "50"
                  frm.txtOther.Text = "7"
                  ' 2500 + 100 + 50 + 7 = 2657. Unlike Challan 280, no cess is added.
                  Assert.Equal("2657", frm.txtTotal.Text)

                  frm.btnSave.PerformClick()
                  Pump()
                  ' Challan 282 stores the ITNS282 prefix with the chosen head 0034 and type 400.
                  Assert.Equal({"ITNS282|0034|400|2657"}, Query(strFolder, "Select ChallanNo||'|'||TaxApplicable||'|'||TypeOfPayment||'|'||Cast(Total As Integer) From Challan"))

                  frm.btnNew.PerformClick()
                  ' A different head is chosen before loading, so loading must restore 0034.
                  frm.rad0023.Checked = True
                  frm.cboChallanList.SelectedIndex = -1
                  frm.cboChallanList.SelectedIndex = 0
                  Assert.True(frm.rad0034.Checked)
                  Assert.True(frm.rad400.Checked)
                  Assert.Equal("2657", frm.txtTotal.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub NewAfterLoadingSavesASecondChallanAndDeleteWithoutAChallanDoesNothing()
        RunUI(Sub()
                  Dim strFolder = Open282()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan282
                  ' Delete on a fresh form with no challan loaded must not report a deletion.
                  frm.btnDelete.PerformClick()
                  Pump()
                  Assert.DoesNotContain("Challan Deleted", Messages)

                  frm.rad0033.Checked = True
                  frm.rad100.Checked = True
                  frm.txtIncomeTax.Text = "100"
                  frm.btnSave.PerformClick()
                  ' New after a save forgets the saved challan. The next Save therefore inserts a
                  ' second row instead of updating the first.
                  frm.btnNew.PerformClick()
                  frm.txtIncomeTax.Text = "200"
                  frm.btnSave.PerformClick()
                  Pump()
                  ' Ordering by ChallanID gives the insertion order, first 100, then 200.
                  Assert.Equal({"100", "200"}, Query(strFolder, "Select Cast(Total As Integer) From Challan Order By ChallanID"))
                  Assert.Equal(2, frm.cboChallanList.Items.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub PaymentBankFillsTheBSRCodeAndRefreshListsABankAddedLater()
        RunUI(Sub()
                  Dim strFolder = Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  ' Choosing a bank fills the BSR code and the bank name from the taxpayer's
                  ' record.
                  frm.cboPaymentBank.SelectedIndex = 0
                  Assert.Equal("0002345", frm.txtBSRCode.Text)
                  Assert.Equal("STATE BANK OF INDIA", frm.txtPaymentBank.Text)

                  ' A second taxpayer brings a second bank, added after the form was filled.
                  Query(strFolder, "Insert Into AssesseeInfo (Assessee_Name, Bank, Credit_Card) Values ('B', 'CANARA BANK', '0240001')")
                  frm.btnRefresh.PerformClick()
                  Pump()
                  ' After Refresh the list holds both banks. The BSR code text box keeps the
                  ' earlier value until a bank is chosen again.
                  Assert.Equal(2, frm.cboPaymentBank.Items.Count)
                  Assert.Equal("0002345", frm.txtBSRCode.Text)
                  ' The bank added later now sits at index 0, ahead of STATE BANK OF INDIA.
                  frm.cboPaymentBank.SelectedIndex = 0
                  Assert.Equal("0240001", frm.txtBSRCode.Text)
                  Assert.Equal("CANARA BANK", frm.txtPaymentBank.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub PreviewAndPrintFillTheirOwnReports()
        RunUI(Sub()
                  Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  frm.cboAY.Text = "2020-2021"
                  frm.radIncomeTax.Checked = True
                  frm.rad100.Checked = True
                  frm.txtIncomeTax.Text = "1000"
                  frm.btnPreview.PerformClick()
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPreview.Visible)
                  ' The preview shows the shared ReportToView object itself, so ReportText reads
                  ' the report that is on screen.
                  Assert.Same(VeldeTor.ReportToView, VeldeTor.My.MyProject.Forms.frmPreview.CrystalReportViewer1.ReportSource)
                  Assert.Equal("AAAPA1234A", ReportText("txtPAN"))
                  ' The chosen head 0021 and type 100 each get "ü", while a head that was not
                  ' chosen, such as 0020, gets "".
                  Assert.Equal("ü", ReportText("txt0021"))
                  Assert.Equal("ü", ReportText("txt100"))
                  Assert.Equal("", ReportText("txt0020"))
                  ' The report carries the derived cess 4% of 1000 = 40 and the total 1000 + 40 =
                  ' 1040.
                  Assert.Equal("40", ReportText("txtEduCess"))
                  Assert.Equal("1040", ReportText("txtTotal"))
                  ' The report joins the whole address: Address1, Address2, City, "Dist: "
                  ' District and " - " State.
                  Assert.Equal("12 Mill Road, Near Station, Pune, Dist: Pune - MAHARASHTRA", ReportText("txtAddress1"))

                  VeldeTor.My.MyProject.Forms.frmMDIParent.Challan282ToolStripMenuItem.PerformClick()
                  Pump()
                  Dim frm282 = VeldeTor.My.MyProject.Forms.frmChallan282
                  frm282.rad0032.Checked = True
                  frm282.rad300.Checked = True
                  frm282.txtIncomeTax.Text = "750"
                  ' Print fills the same ReportToView with Challan 282's fields and shows frmPrint
                  ' instead of frmPreview.
                  frm282.btnPrint.PerformClick()
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmPrint.Visible)
                  Assert.Equal("ü", ReportText("txt0032"))
                  Assert.Equal("ü", ReportText("txt300"))
                  Assert.Equal("750", ReportText("txtTax"))
                  ' Only income tax was entered, so the tax and the payer's amount are both 750.
                  Assert.Equal("750", ReportText("txtPayerRs"))
              End Sub)
    End Sub

    <Fact>
    Public Sub MarginsSavedByPreviewAndPrintAreReadBackWhenTheFormsOpenAgain()
        RunUI(Sub()
                  Open280()
                  Dim forms = VeldeTor.My.MyProject.Forms
                  forms.frmChallan280.txtLeft.Text = "5"
                  forms.frmChallan280.txtTop.Text = "20"
                  ' Preview and Print store the margins typed in txtLeft and txtTop.
                  forms.frmChallan280.btnPreview.PerformClick()
                  forms.frmMDIParent.Challan282ToolStripMenuItem.PerformClick()
                  Pump()
                  forms.frmChallan282.txtLeft.Text = "7"
                  forms.frmChallan282.txtTop.Text = "9"
                  forms.frmChallan282.btnPrint.PerformClick()
                  ' Closing disposes the forms, so the menu clicks below make new instances. Those
                  ' instances must read the margins back rather than keep their old text.
                  forms.frmChallan280.Close()
                  forms.frmChallan282.Close()

                  forms.frmMDIParent.ChallansToolStripMenuItem.PerformClick()
                  forms.frmMDIParent.Challan282ToolStripMenuItem.PerformClick()
                  Pump()
                  Assert.Equal({"5", "20"}, {forms.frmChallan280.txtLeft.Text, forms.frmChallan280.txtTop.Text})
                  Assert.Equal({"7", "9"}, {forms.frmChallan282.txtLeft.Text, forms.frmChallan282.txtTop.Text})
              End Sub)
    End Sub

    ' Needs the Challan Register to read the "ITNS" prefix the challan forms store.
    <Fact>
    Public Sub ChallanRegisterShowsThe280And282ChallansWithTheirLabels()
        RunUI(Sub()
                  Open280()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmChallan280
                  frm.radCorporationTax.Checked = True
                  ' For Challan 280, head 0020 with type 107 is saved. For Challan 282, head 0031
                  ' with type 300 is saved.
                  frm.rad107.Checked = True
                  frm.txtIncomeTax.Text = "100"
                  frm.btnSave.PerformClick()
                  VeldeTor.My.MyProject.Forms.frmMDIParent.Challan282ToolStripMenuItem.PerformClick()
                  Pump()
                  Dim frm282 = VeldeTor.My.MyProject.Forms.frmChallan282
                  frm282.rad0031.Checked = True
                  frm282.rad300.Checked = True
                  frm282.txtIncomeTax.Text = "200"
                  frm282.btnSave.PerformClick()

                  ' The register has to tell the two challan forms apart by their stored ITNS
                  ' number to label each head and type.
                  VeldeTor.My.MyProject.Forms.frmMDIParent.ChallanRegisterToolStripMenuItem1.PerformClick()
                  Pump()
                  Dim sht = VeldeTor.My.MyProject.Forms.frmChallan.sprChallanDetails1_Sheet1
                  ' In the sheet, column 6 holds the tax-head label and column 7 the payment-type
                  ' label. The Challan 280 entry appears in row 1.
                  Assert.Equal("INCOME TAX ON COMPANIES", sht.Cells(1, 6).Text)
                  Assert.Equal("Tax on Distributed Income to Unit Holders", sht.Cells(1, 7).Text)
                  ' The Challan 282 entry appears in row 0, with head 0031 labelled ESTATE DUTY
                  ' and type 300 labelled Self Assessment Tax.
                  Assert.Equal("ESTATE DUTY", sht.Cells(0, 6).Text)
                  Assert.Equal("Self Assessment Tax", sht.Cells(0, 7).Text)
              End Sub)
    End Sub
End Class
