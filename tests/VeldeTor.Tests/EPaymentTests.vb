Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' E-payment: the challan forms hand their data to the portals through Chrome (Selenium, against
' the portal stand-in that tests/run.sh serves on loopback), through Internet Explorer (the
' SHDocVw stand-in) and through the embedded browser (frmWeb).
Public Class EPaymentTests

    ''' <summary>
    ''' Checking corporation tax on Challan 284 and clicking Chrome must send the challan request
    ''' plus the selected taxpayer's database values. AssessYear is compared with cboAY after
    ''' Replace("-20", "-"), so a year shown as 2024-2025 is expected as 2024-25.
    ''' </summary>
    <Fact>
    Public Sub Challan284ChromeFillsThePortalForm()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.Challan284TaxUnderTheUndisclosedForeignIncomeAndAssetsAndImpositionOfTaxACT2015ToolStripMenuItem), VeldeTor.frmChallan284)
                  frm.radCorporationTax.Checked = True
                  ' ChromeClick receives the button's PerformClick as an Action, so the click runs
                  ' between the process snapshot and the cleanup of the browser it launched.
                  Dim rec = ChromeClick(AddressOf frm.btnEPaymentChrome.PerformClick)
                  Assert.Contains("sendRequest(284)", rec)
                  Assert.Equal("0020", Last(rec, "MajorHead"))
                  Assert.Equal("12 MG ROAD", Last(rec, "Add_Line1"))
                  Assert.Equal("492001", Last(rec, "Add_PIN"))
                  Assert.Equal("CHHATISGARH", Last(rec, "Add_State"))
                  Assert.Equal(frm.cboAY.Text.Replace("-20", "-"), Last(rec, "AssessYear"))
                  Assert.Equal("ABCDE1234F", Last(rec, "PAN"))
                  Assert.Equal("ravi@example.com", Last(rec, "Add_EMAIL"))
              End Sub)
    End Sub

    ''' <summary>
    ''' The place values are those of the levy plus the interest. 123456 plus 78 is 123534, which
    ''' reads as 1 lakh, 23 thousand, 5 hundreds, 3 tens and 4 ones, as the asserts below expect.
    ''' </summary>
    <Fact>
    Public Sub Challan285ChromeFillsThePortalFormWithTheLevyAndItsPlaceValues()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.Challan285EqualizationLevyToolStrip), VeldeTor.frmChallan285)
                  frm.txtEqualisationLevy.Text = "123456"
                  frm.txtInterest.Text = "78"
                  frm.radEPaySubsequentDate.Checked = True
                  Dim rec = ChromeClick(AddressOf frm.btnEPaymentChrome.PerformClick)
                  Assert.Contains("sendRequest(285)", rec)
                  Assert.Equal("12 MG ROAD", Last(rec, "Add_Line1"))
                  Assert.Equal("CHHATISGARH", Last(rec, "Add_State"))
                  ' lblFY goes through the same Replace as the assessment year, but the 285 portal
                  ' names the field FinancialYearId.
                  Assert.Equal(frm.lblFY.Text.Replace("-20", "-"), Last(rec, "FinancialYearId"))
                  Assert.Equal("ABCDE1234F", Last(rec, "PAN"))
                  Assert.Equal("123456", Last(rec, "Equalization_Levy"))
                  Assert.Equal("78", Last(rec, "Interest"))
                  Assert.Equal("1", Last(rec, "Lakh"))
                  Assert.Equal("23", Last(rec, "Thousands"))
                  Assert.Equal("5", Last(rec, "Hundreds"))
                  Assert.Equal("3", Last(rec, "Tens"))
                  Assert.Equal("4", Last(rec, "Ones"))
                  Assert.Equal("SubsequentDate", Last(rec, "PaymentMode"))
              End Sub)
    End Sub

    ''' <summary>
    ''' With company and tax payer checked, the record must show minor head 200 and the taxpayer's
    ''' TAN from the database, where the other challans send the PAN.
    ''' </summary>
    <Fact>
    Public Sub Challan281ChromeFillsThePortalFormWithTheTAN()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.Challan281ToolStripMenuItem1), VeldeTor.frmChallan281)
                  frm.radCompany.Checked = True
                  frm.radTaxPayer.Checked = True
                  Dim rec = ChromeClick(AddressOf frm.btnChromeEPayment.PerformClick)
                  Assert.Contains("sendRequest(281)", rec)
                  Assert.Equal("0020", Last(rec, "MajorHead"))
                  Assert.Equal("200", Last(rec, "MinorHead"))
                  Assert.Equal("12 MG ROAD", Last(rec, "Add_Line1"))
                  Assert.Equal("CHHATISGARH", Last(rec, "Add_State"))
                  Assert.Equal(frm.cboAY.Text.Replace("-20", "-"), Last(rec, "AssessYear"))
                  Assert.Equal("RPRR01234A", Last(rec, "TAN"))
              End Sub)
    End Sub

    ''' <summary>
    ''' One form drives two IE pages. Each PerformClick is followed by Pump so the window has
    ''' recorded that visit, and IERecord is read again after the second click because the window
    ''' shows only the last visit.
    ''' </summary>
    <Fact>
    Public Sub Challan285IESubsequentDateAndAcknowledgementFillTheirPages()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.Challan285EqualizationLevyToolStrip), VeldeTor.frmChallan285)
                  frm.txtAckNo.Text = "ACK7788"
                  frm.txtEqualisationLevy.Text = "900"
                  frm.btnEPaymentSubSequentDate.PerformClick()
                  Pump()
                  Dim lst = IERecord()
                  Assert.Contains("Navigate https://onlineservices.tin.egov-nsdl.com/etaxnew/PopServletOfflineChallan285", lst)
                  Assert.Contains("OfflineSbi.PANPurchaser = ABCDE1234F", lst)
                  Assert.Contains("OfflineSbi.FinancialYear option 1", lst)
                  Assert.Contains("OfflineSbi.ack_no = ACK7788", lst)
                  frm.btnViewAck.PerformClick()
                  Pump()
                  lst = IERecord()
                  Assert.Contains("Navigate https://onlineservices.tin.egov-nsdl.com/etaxnew/FetchAckNoChallan285", lst)
                  Assert.Contains("FetchAckNo.PAN = ABCDE1234F", lst)
                  ' The acknowledgement page must receive whatever total the form itself shows
                  ' after the 900 levy was entered, so the expected value is read from txtTotal.
                  Assert.Contains("FetchAckNo.Total = " & frm.txtTotal.Text, lst)
              End Sub)
    End Sub

    ''' <summary>
    ''' The PANs and acknowledgement number typed here must reach both the subsequent-date page and
    ''' the demand page, each checked from a fresh IERecord after its own click.
    ''' </summary>
    <Fact>
    Public Sub Form26QBIESubsequentDateAndDemandPaymentFillTheirPages()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.ChallancumReturn26QBToolStripMenuItem), VeldeTor.frmForm26QB)
                  frm.txtTransfereePAN.Text = "ABCDE1234F"
                  frm.txtTransferorPAN.Text = "PQRSX6789K"
                  frm.txtAckNo.Text = "ACK5566"
                  frm.btnEPaymentSubSequent.PerformClick()
                  Pump()
                  Dim lst = IERecord()
                  Assert.Contains("Navigate https://onlineservices.tin.nsdl.com/etaxnew/PopServletOffline", lst)
                  Assert.Contains("OfflineSbi.PANPurchaser = ABCDE1234F", lst)
                  Assert.Contains("OfflineSbi.PANSeller = PQRSX6789K", lst)
                  Assert.Contains("OfflineSbi.ack_no = ACK5566", lst)
                  Assert.Contains("OfflineSbi.AssessYear option 1", lst)
                  frm.btnDemandPayment.PerformClick()
                  Pump()
                  lst = IERecord()
                  Assert.Contains("Navigate https://onlineservices.tin.egov-nsdl.com/etaxnew/tdsnontds.jsp", lst)
                  ' The demand page is reached by running a script rather than by filling a field,
                  ' and the record keeps the script text exactly; the doubled quotes are only VB
                  ' string escaping.
                  Assert.Contains("Script (javascript) sendRequestDemand(""PaymentAgainstDemand"");", lst)
                  Assert.Contains("OfflineSbi.PANSeller = PQRSX6789K", lst)
                  Assert.Contains("OfflineSbi.ack_no = ACK5566", lst)
              End Sub)
    End Sub

    ''' <summary>
    ''' The password is written to the current user's registry before the click and removed in
    ''' Finally, so a failing assert does not leave it behind. The record shows it masked: ten
    ''' asterisks, and crm-secret has ten characters.
    ''' </summary>
    <Fact>
    Public Sub TPCRNLinkLogsTheCustomerInWithTheRememberedPassword()
        RunUI(Sub()
                  Dim frmMain = CType(Start(), VeldeTor.frmMDIParent)
                  Dim strKey = "HKEY_CURRENT_USER\Software\Chartered Information System\GalreRen Forms"
                  Microsoft.Win32.Registry.SetValue(strKey, "TPW", "crm-secret")
                  Try
                      frmMain.lblTPCRN.Text = "TP40012345"
                      ' LinkLabel has no public member that raises LinkClicked, so the non-public
                      ' OnLinkClicked is invoked by reflection, here with event args carrying no
                      ' link.
                      frmMain.lblTPCRN.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frmMain.lblTPCRN, {New LinkLabelLinkClickedEventArgs(Nothing)})
                      Pump()
                      Dim lst = IERecord()
                      Assert.Contains("Navigate https://vendor.example/onlineCRM/LicenseManagement.aspx", lst)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$txtClientTPCRN = TP40012345", lst)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$txtClientPassword = **********", lst)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$btnClientSubmit clicked", lst)
                  Finally
                      ' Passing False keeps the delete from throwing when the key tree is already
                      ' gone.
                      Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Chartered Information System", False)
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' A registration row carrying the server-bound site key must make the main form show its
    ''' UserID in lblTPCRN. The renewal link then opens the CRM login in Chrome with that id, a
    ''' six-asterisk mask for secret, and the renewal return URL.
    ''' </summary>
    <Fact>
    Public Sub RenewalLinkOpensTheCRMSignInWithTheLicencesUserId()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  Query(strFolder, "INSERT INTO RegistrationDetails (UserID, UserPassword, SiteKey) VALUES ('AB12345678', 'secret', '" & CISPLLicense.LicenseKey.GetServerBoundSiteKey() & "')")
                  WriteSettings(strFolder)
                  Dim frmMain = CType(Start(), VeldeTor.frmMDIParent)
                  Dim lnk = VeldeTor.My.MyProject.Forms.frmAssesseeIndex.lnRenewalRequest
                  ' Unlike the TPCRN test, this link's first Link is passed in the event args.
                  Dim rec = ChromeClick(Sub() lnk.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lnk, {New LinkLabelLinkClickedEventArgs(lnk.Links(0))}))
                  Assert.Equal("AB12345678", frmMain.lblTPCRN.Text)
                  Assert.Contains("/CRM/Account/Login username=" & frmMain.lblTPCRN.Text & " UserPassword=****** Returnurl=https://products.example/user/renewalrequest", rec)
              End Sub)
    End Sub

    ''' <summary>
    ''' Challan 280 logs in with the PAN and the PAN password from the database, which is recorded
    ''' masked. For type 100 it fills basic tax, surcharge and interest, leaving penalty at 0.
    ''' </summary>
    <Fact>
    Public Sub Challan280IncomeTaxPortalLogsInWithThePANAndFillsTheBreakup()
        RunUI(Sub()
                  Dim frm = CType(OpenForm(Function(m) m.ChallansToolStripMenuItem), VeldeTor.frmChallan280)
                  frm.rad100.Checked = True
                  frm.txtIncomeTax.Text = "5000"
                  frm.txtSurcharge.Text = "250"
                  frm.txtInterest.Text = "40"
                  Dim rec = ChromeClick(AddressOf frm.btnEpayInctax.PerformClick)
                  Assert.Equal("ABCDE1234F", Last(rec, "panAdhaarUserId"))
                  Assert.Equal("**********", Last(rec, "password"))
                  Assert.Contains("Challan 280", rec)
                  Assert.Equal(frm.cboAY.Text.Replace("-20", "-"), Last(rec, "AssessmentYear"))
                  Assert.Equal("(100) Advance Tax", Last(rec, "TypeOfPayment"))
                  Assert.Equal("5000", Last(rec, "basicTax"))
                  Assert.Equal("250", Last(rec, "surcharge"))
                  Assert.Equal("40", Last(rec, "interest"))
                  Assert.Equal("0", Last(rec, "penalty"))

                  ' Tax on Regular Assessment (400) picks no type on the portal, so the breakup page
                  ' never opens: the user closing the browser ends the wait.
                  frm.rad400.Checked = True
                  ' Per the comment above, the click waits until the browser is closed, so the
                  ' closer is started on a thread-pool task before the click. It waits for the
                  ' AssessmentYear line, so the browser is closed only after the portal has got
                  ' that far.
                  rec = ChromeClick(Sub()
                                        Threading.Tasks.Task.Run(Sub() CloseBrowserOnce("AssessmentYear="))
                                        frm.btnEpayInctax.PerformClick()
                                    End Sub)
                  ' Last returns Nothing for a field never recorded, and that absence is what
                  ' shows the breakup page was not filled.
                  Assert.Null(Last(rec, "TypeOfPayment"))
                  Assert.Null(Last(rec, "basicTax"))
              End Sub)
    End Sub

    ' Closes the browser, as its user does, a second after the portal stand-in records the line.
    Private Sub CloseBrowserOnce(ByVal strLine As String)
        ' The 60-second deadline bounds the polling every 200 ms, so a line that never arrives
        ' still ends in the close instead of a hung test.
        Dim dtEnd = Date.Now.AddSeconds(60)
        Do Until PortalRecord().Exists(Function(l) l.StartsWith(strLine)) OrElse Date.Now > dtEnd
            Threading.Thread.Sleep(200)
        Loop
        ' The extra second lets the page act on the awaited line before the browser goes.
        Threading.Thread.Sleep(1000)
        ' Chromium helper processes carry --type= on their command line, so only main browser
        ' processes are killed. Reading /proc ties this helper to Linux.
        For Each p In Process.GetProcessesByName("chromium")
            If Not File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("--type=") Then p.Kill()
        Next
    End Sub

    ' A taxpayer in Raipur, selected in the list, and a form opened from the Forms menu.
    Private Function OpenForm(ByVal menuItem As Func(Of VeldeTor.frmMDIParent, ToolStripMenuItem)) As Form
        ' Each call builds a fresh database holding one assessee, number 7. Its PAN, TAN, address,
        ' email and both passwords are the values the e-payment tests assert.
        Dim strFolder = NewDatabase()
        Query(strFolder, "INSERT INTO AssesseeInfo (AssesseeNo, Assessee_Name, PAN, TAN, Status, Residential_Status, Sex, Address1, Address2, City, District, PIN, State, Phone, email, Bank, IncomeTaxPwd, IncomeTaxPwdTAN) " &
                         "VALUES (7, 'RAVI KUMAR', 'ABCDE1234F', 'RPRR01234A', 0, 0, 0, '12 MG ROAD', 'SHANTI NAGAR', 'RAIPUR', 'DURG', '492001', 'CHHATISGARH', '2456789', 'ravi@example.com', 'STATE BANK OF INDIA', 'pan-secret', 'tan-secret')")
        WriteSettings(strFolder)
        Dim frmMain = CType(Start(), VeldeTor.frmMDIParent)
        Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        ' Clearing and then setting the selection makes the list raise a selection change even
        ' when item 0 starts out selected, so the taxpayer's selection handling runs before the
        ' menu is used.
        frmIndex.lstList.Items(0).Selected = False
        frmIndex.lstList.Items(0).Selected = True
        Pump()
        menuItem(frmMain).PerformClick()
        Pump()
        ' The form the menu item just opened is the newest in OpenForms, so the last one is
        ' returned for the caller to cast.
        Return Application.OpenForms.Cast(Of Form)().Last()
    End Function

    ' Gives a click that opens Chrome and returns what reached the portal stand-in. The browser
    ' stays open for the user, as the program leaves it: the test then ends the one it started.
    Private Function ChromeClick(ByVal click As Action) As List(Of String)
        ' Deleting the record first keeps an earlier click's lines out of this result; if nothing
        ' is written, PortalRecord gives an empty list.
        File.Delete(RecordFile)
        ' The setup's driver beside the program (another test may have left a downloaded one there).
        File.Delete(Path.Combine(AppDir, "chromedriver.exe"))
        File.Copy("/usr/bin/chromedriver", Path.Combine(AppDir, "chromedriver.exe"))
        ' Chromium processes already running before the click are remembered, so the cleanup kills
        ' only main browsers this click started.
        Dim before = Process.GetProcessesByName("chromium").Select(Function(p) p.Id).ToList()
        click()
        Pump()
        For Each p In Process.GetProcessesByName("chromium")
            ' A process can exit between being listed and having its /proc entry read, so any
            ' error here is ignored and the loop moves on.
            Try
                If Not before.Contains(p.Id) AndAlso Not File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("--type=") Then p.Kill()
            Catch ex As Exception
            End Try
        Next
        ' The record is read after the kill, so it holds everything the portal got while the
        ' browser was open.
        Return PortalRecord()
    End Function

    ' What the Internet Explorer stand-in's window shows of the last visit.
    Private Function IERecord() As List(Of String)
        ' Last with a predicate picks the most recently opened IE window and throws if none is
        ' open.
        Dim frmIE = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Name = "InternetExplorer")
        Return CType(frmIE.Controls("lstRecord"), ListBox).Items.Cast(Of String)().ToList()
    End Function

    Private ReadOnly Property RecordFile As String
        Get
            Return Path.Combine(AppDir, "portal-record.txt")
        End Get
    End Property

    ' What the portal stand-in received, one line each: "name=value", a click or a script.
    Private Function PortalRecord() As List(Of String)
        ' A missing file means the portal received nothing, returned as an empty list rather than
        ' an error.
        If Not File.Exists(RecordFile) Then Return New List(Of String)
        Return File.ReadAllLines(RecordFile).ToList()
    End Function

    ' The value a field held last.
    Private Function Last(ByVal rec As List(Of String), ByVal strName As String) As String
        ' Matching on the name plus "=" stops PAN from matching PAN_purchaser lines. Given
        ' Add_PIN=492001, Last(rec, "Add_PIN") returns 492001, and a later line for the same field
        ' wins over an earlier one.
        Dim found = rec.LastOrDefault(Function(l) l.StartsWith(strName & "="))
        Return If(found Is Nothing, Nothing, found.Substring(strName.Length + 1))
    End Function
End Class
