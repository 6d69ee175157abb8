Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' E-payment by Chrome through the portals' multi-step pages: the NSDL Form 26QB wizard (both of
' the 26QB form's paths) and Challan 281 on the income-tax e-portal, against the portal stand-in
' that tests/run.sh serves on loopback. The 26QB stand-in presses Next once a step is filled, as
' the user does.
Public Class EPaymentWizardTests

    ''' <summary>
    ''' In the Chrome path of the 26QB form, each wizard step's fields must arrive, with dates split
    ''' into day, month name and year. 5512345 is split into 55 lakh, 12 thousand, 3 hundreds, 4
    ''' tens and 5 ones.
    ''' </summary>
    <Fact>
    Public Sub Form26QBChromeFillsTheWizardStepByStep()
        RunUI(Sub()
                  Dim frm = Open26QB()
                  ' This ChromeClick takes the button itself rather than an Action; the record and
                  ' driver were already reset by OpenForm.
                  Dim rec = ChromeClick(frm.btnEPayment)
                  Assert.Contains("26QB", rec)
                  Assert.Equal("0020", Last(rec, "MajorHead"))
                  Assert.Equal("Indian", Last(rec, "Residential"))
                  Assert.Equal("ABCDE1234F", Last(rec, "PAN_purchaser_confirm"))
                  Assert.Equal("PQRSX6789K", Last(rec, "PAN_seller_confirm"))
                  Assert.Equal("Flat 4", Last(rec, "Add_Line1"))
                  Assert.Equal("Shanti Bhavan", Last(rec, "Add_Line2"))
                  Assert.Equal("CHHATISGARH", Last(rec, "Add_State"))
                  ' cboTransferee at index 1 and cboTransferor at index 0, as set in Open26QB,
                  ' come out as Buyer=No and Seller=Yes.
                  Assert.Equal("No", Last(rec, "Buyer"))
                  Assert.Equal("Durg", Last(rec, "transferer_Add_Line5"))
                  Assert.Equal("MAHARASHTRA", Last(rec, "transferer_Add_State"))
                  Assert.Equal("Yes", Last(rec, "Seller"))
                  Assert.Equal("Land", Last(rec, "propertyType"))
                  Assert.Equal("Survey 12", Last(rec, "p_Add_Line1"))
                  Assert.Equal("490001", Last(rec, "p_Add_PIN"))
                  Assert.Equal({"5", "Mar", "2024"}, {Last(rec, "agmt_day"), Last(rec, "agmt_month"), Last(rec, "agmt_year")})
                  ' The third value here is the deduction day from the sheet's 12/03/2024; the
                  ' payment year is not checked on this path.
                  Assert.Equal({"10", "Mar", "12"}, {Last(rec, "pymntDay"), Last(rec, "pymntMonth"), Last(rec, "deductionDay")})
                  Assert.Equal("Lumpsum", Last(rec, "paymentType"))
                  Assert.Equal({"55", "12", "3", "4", "5"}, {Last(rec, "Lakh"), Last(rec, "Thousands"), Last(rec, "Hundreds"), Last(rec, "Tens"), Last(rec, "Ones")})
                  Assert.Equal("5512345", Last(rec, "value_entered_user"))
                  Assert.Equal(frm.txtTDS.Text, Last(rec, "TDS_amt"))
                  Assert.Equal("250", Last(rec, "fee"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Unchecking chkChrome sends the same button down the form's other path through the wizard.
    ''' The record marks that path with the step1_div6 click and carries the rate, total and amount
    ''' in words.
    ''' </summary>
    <Fact>
    Public Sub Form26QBByNameFillsTheWizardWithTheRateAndTotal()
        RunUI(Sub()
                  Dim frm = Open26QB()
                  frm.chkChrome.Checked = False
                  ' A payment date held as text with dashes, as an imported file gives it; the date
                  ' check accepts it.
                  frm.sprPaymentDetails_Sheet1.Cells(0, 1).Value = "10-03-2024"
                  Dim rec = ChromeClick(frm.btnEPayment)
                  Assert.Contains("step1_div6 clicked", rec)
                  Assert.Equal("Indian", Last(rec, "Residential"))
                  Assert.Equal("ABCDE1234F", Last(rec, "PAN_purchaser"))
                  Assert.Equal("PQRSX6789K", Last(rec, "PAN_seller"))
                  Assert.Equal("Raipur", Last(rec, "Add_Line5"))
                  Assert.Equal("CHHATISGARH", Last(rec, "Add_State"))
                  Assert.Equal("491001", Last(rec, "transferer_Add_PIN"))
                  Assert.Equal("Ring Road", Last(rec, "p_Add_Line3"))
                  Assert.Equal({"5", "Mar", "2024"}, {Last(rec, "agmt_day"), Last(rec, "agmt_month"), Last(rec, "agmt_year")})
                  Assert.Equal({"10", "Mar", "2024"}, {Last(rec, "pymntDay"), Last(rec, "pymntMonth"), Last(rec, "pymntYear")})
                  Assert.Equal({"12", "Mar", "2024"}, {Last(rec, "deductionDay"), Last(rec, "deductionMonth"), Last(rec, "deductionYear")})
                  Assert.Equal({"55", "12", "5"}, {Last(rec, "Lakh"), Last(rec, "Thousands"), Last(rec, "Ones")})
                  Assert.Equal(frm.txtTDSPer.Text, Last(rec, "TDS_rate"))
                  Assert.Equal(frm.txtTotalPayment.Text, Last(rec, "totalPayment"))
                  Assert.Equal(frm.txtAmtInWords.Text, Last(rec, "value_in_words"))
                  ' Exactly three Next presses are expected, so a skipped or repeated step fails
                  ' the count.
                  Assert.Equal(3, rec.Where(Function(l) l = "Next").Count())
              End Sub)
    End Sub

    ''' <summary>
    ''' Challan 281 on the income-tax portal logs in with the TAN as user id and the TAN's own
    ''' password, recorded masked.
    ''' </summary>
    <Fact>
    Public Sub Challan281IncomeTaxPortalLogsInWithTheTANAndFillsTheBreakup()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.Challan281ToolStripMenuItem1), VeldeTor.frmChallan281)
                  ' FindString returns the first item whose text starts with 94L, and the portal
                  ' is expected to receive 194LA as the nature of payment.
                  frm.cboNatureOfPayment.SelectedIndex = frm.cboNatureOfPayment.FindString("94L")
                  frm.txtIncomeTax.Text = "1200"
                  frm.txtSurcharge.Text = "30"
                  frm.txtEduCess.Text = "48"
                  frm.txtInterest.Text = "15"
                  Dim rec = ChromeClick(frm.btnEpayInctax)
                  Assert.Equal("RPRR01234A", Last(rec, "panAdhaarUserId"))
                  Assert.Equal("**********", Last(rec, "password"))
                  Assert.Equal(frm.cboAY.Text.Replace("-20", "-"), Last(rec, "AssessmentYear"))
                  Assert.Contains("Challan 281", rec)
                  Assert.Equal("(200) TDS/TCS Payable by Taxpayer", Last(rec, "TypeOfPayment"))
                  Assert.Equal("194LA", Last(rec, "NatureOfPayment"))
                  ' Penalty was never entered, so it is expected as 0 alongside the four typed
                  ' amounts.
                  Assert.Equal({"1200", "30", "48", "15", "0"}, {Last(rec, "basicTax"), Last(rec, "surcharge"), Last(rec, "cess"), Last(rec, "interest"), Last(rec, "penalty")})
              End Sub)
    End Sub

    ' Form 26QB of the taxpayer, filled: buyer, seller, property, and one payment of 55,12,345.
    Private Function Open26QB() As VeldeTor.frmForm26QB
        ' Dates are typed day first, so 05/03/2024 is expected on the portal as 5, Mar, 2024.
        ' Sheet column 0 holds the payment amount, column 1 the payment date and column 4 the
        ' deduction date.
        Dim frm = CType(OpenForm(Function(m) m.ChallancumReturn26QBToolStripMenuItem), VeldeTor.frmForm26QB)
        frm.optMajor1.Checked = True
        frm.txtTransfereePAN.Text = "ABCDE1234F"
        frm.txtTransfereeFlat.Text = "Flat 4"
        frm.txtTransfereePremises.Text = "Shanti Bhavan"
        frm.txtTransfereeRoad.Text = "MG Road"
        frm.txtTransfereeCity.Text = "Raipur"
        frm.cboTransfereeState.Text = "CHHATISGARH"
        frm.txtTransfereePIN.Text = "492001"
        frm.cboTransferee.SelectedIndex = 1
        frm.cboTransferorResident.Text = "Resident"
        frm.txtTransferorPAN.Text = "PQRSX6789K"
        frm.txtTransferorFlat.Text = "House 9"
        frm.txtTransferorCity.Text = "Durg"
        frm.cboTransferorState.Text = "MAHARASHTRA"
        frm.txtTransferorPIN.Text = "491001"
        frm.cboTransferor.SelectedIndex = 0
        frm.cboPropertype.SelectedIndex = 0
        frm.txtPropertyFlat.Text = "Survey 12"
        frm.txtPropertyRoad.Text = "Ring Road"
        frm.txtPropertyCity.Text = "Bhilai"
        frm.cboPropertyState.Text = "CHHATISGARH"
        frm.txtPropertyPIN.Text = "490001"
        frm.txtAgreementDate.Text = "05/03/2024"
        frm.txtTotalConsideration.Text = "5512345"
        frm.cboPayementType.SelectedIndex = 0
        Dim sheet = frm.sprPaymentDetails_Sheet1
        sheet.Cells(0, 0).Text = "5512345"
        sheet.Cells(0, 1).Text = "10/03/2024"
        sheet.Cells(0, 4).Text = "12/03/2024"
        frm.txtFee.Text = "250"
        Return frm
    End Function

    ' A taxpayer in Raipur, selected in the list, and a form opened from the Forms menu.
    Private Function OpenForm(ByVal menuItem As Func(Of VeldeTor.frmMDIParent, ToolStripMenuItem)) As Form
        Dim strFolder = NewDatabase()
        ' This is the same single assessee as in the other test class, so the PAN, TAN and
        ' passwords asserted here come from this row.
        Query(strFolder, "INSERT INTO AssesseeInfo (AssesseeNo, Assessee_Name, PAN, TAN, Status, Residential_Status, Sex, Address1, Address2, City, District, PIN, State, Phone, email, Bank, IncomeTaxPwd, IncomeTaxPwdTAN) " &
                         "VALUES (7, 'RAVI KUMAR', 'ABCDE1234F', 'RPRR01234A', 0, 0, 0, '12 MG ROAD', 'SHANTI NAGAR', 'RAIPUR', 'DURG', '492001', 'CHHATISGARH', '2456789', 'ravi@example.com', 'STATE BANK OF INDIA', 'pan-secret', 'tan-secret')")
        WriteSettings(strFolder)
        Dim frmMain = CType(Start(), VeldeTor.frmMDIParent)
        Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        frmIndex.lstList.Items(0).Selected = False
        frmIndex.lstList.Items(0).Selected = True
        Pump()
        ' Here the record file and the driver copy are reset before the form opens, so ChromeClick
        ' only snapshots processes. A test that clicked twice would therefore get both clicks'
        ' lines.
        File.Delete(RecordFile)
        ' The setup's driver beside the program (another test may have left a downloaded one there).
        File.Delete(Path.Combine(AppDir, "chromedriver.exe"))
        File.Copy("/usr/bin/chromedriver", Path.Combine(AppDir, "chromedriver.exe"))
        menuItem(frmMain).PerformClick()
        Pump()
        ' The newest open form is the one the menu item opened.
        Return Application.OpenForms.Cast(Of Form)().Last()
    End Function

    ' Clicks an e-payment button and returns what reached the portal stand-in; then ends the
    ' browser (and driver) the click started, which the program leaves open for the user.
    Private Function ChromeClick(ByVal btn As Button) As List(Of String)
        ' Both chromium and chromedriver processes running before the click are remembered, so
        ' afterwards only the ones this click started are killed.
        Dim before = Process.GetProcessesByName("chromium").Concat(Process.GetProcessesByName("chromedriver")).Select(Function(p) p.Id).ToList()
        btn.PerformClick()
        Pump()
        For Each p In Process.GetProcessesByName("chromium").Concat(Process.GetProcessesByName("chromedriver"))
            Try
                ' Helper chromium processes are skipped by their --type= flag. Errors from
                ' processes that vanish mid-loop are ignored.
                If Not before.Contains(p.Id) AndAlso Not File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("--type=") Then p.Kill()
            Catch ex As Exception
            End Try
        Next
        ' No record file means the portal got nothing, returned as an empty list.
        If Not File.Exists(RecordFile) Then Return New List(Of String)
        Return File.ReadAllLines(RecordFile).ToList()
    End Function

    Private ReadOnly Property RecordFile As String
        Get
            Return Path.Combine(AppDir, "portal-record.txt")
        End Get
    End Property

    ' The value a field held last.
    Private Function Last(ByVal rec As List(Of String), ByVal strName As String) As String
        ' A field is matched by its name plus "=", and its latest value is returned, or Nothing
        ' when the field never appears.
        Dim found = rec.LastOrDefault(Function(l) l.StartsWith(strName & "="))
        Return If(found Is Nothing, Nothing, found.Substring(strName.Length + 1))
    End Function
End Class
