Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

' The licence check at start, the registration form and the TPCRN link, behind the licence
' server stand-in that refuses every request: the program stays unlicensed (demo) and shows the
' code's own answer to each refusal.
Public Class LicenceTests
    ''' <summary>
    ''' This user ID goes into the stored registration and is expected back on the main screen and
    ''' in the login fields.
    ''' </summary>
    Private Const UserId As String = "AB12345678"
    ''' <summary>
    ''' The current-user registry key under which the customer-login password is kept, in the TPW
    ''' value.
    ''' </summary>
    Private Const CrmKey As String = "Software\Chartered Information System\GalreRen Forms"

    ''' <summary>
    ''' With no stored registration, the program starts in demo mode with licence type 0, shows the
    ''' registration form with a site key, and writes that key into the settings file in the program
    ''' folder.
    ''' </summary>
    <Fact>
    Public Sub StartWithNoRegistrationSavesTheSiteKeyAndOpensTheRegistrationForm()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Start()
                  Dim frmReg = VeldeTor.My.MyProject.Forms.frmRegistrationNew

                  Assert.True(frmReg.Visible)
                  Assert.Equal(0, CInt(VeldeTor.LicenseType))
                  Assert.Equal("Demo", VeldeTor.My.MyProject.Forms.frmMDIParent.lblLicenseStatus.Text)
                  Assert.NotEqual("", frmReg.txtSiteKey.Text)
                  Assert.Contains(frmReg.txtSiteKey.Text, File.ReadAllText(Path.Combine(AppDir, "ApplicationSetting.xml")))
                  Assert.Empty(Messages)
              End Sub)
    End Sub

    ''' <summary>
    ''' A stored registration whose key cannot be decrypted is reported by message and leaves
    ''' licence type 0. The main screen still shows the stored user ID, and the registration form
    ''' stays closed.
    ''' </summary>
    <Fact>
    Public Sub StartWithAStoredRegistrationReportsTheUndecryptableKeyAndStaysDemo()
        RunUI(Sub()
                  StartWithRegistration()
                  Dim frmMain = VeldeTor.My.MyProject.Forms.frmMDIParent

                  Assert.Contains(Messages, Function(m) m.Contains("cannot be decrypted"))
                  Assert.Equal(0, CInt(VeldeTor.LicenseType))
                  Assert.Equal(UserId, frmMain.lblTPCRN.Text)
                  Assert.Equal("Demo", frmMain.lblLicenseStatus.Text)
                  Assert.StartsWith("GalreRen Challan Version ", VeldeTor.My.MyProject.Forms.frmAssesseeIndex.Text)
                  Assert.False(VeldeTor.My.MyProject.Forms.frmRegistrationNew.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' Both the menu and the About box's activate button open the registration form, filled with
    ''' the stored user ID.
    ''' </summary>
    <Fact>
    Public Sub MenuAndAboutBoxOpenTheRegistrationFormOverAStoredRegistration()
        RunUI(Sub()
                  StartWithRegistration()
                  Messages.Clear()
                  VeldeTor.My.MyProject.Forms.frmMDIParent.NewRegistartionToolStripMenuItem.PerformClick()
                  Pump()
                  Dim frmReg = VeldeTor.My.MyProject.Forms.frmRegistrationNew
                  Assert.True(frmReg.Visible)
                  Assert.Equal(UserId, frmReg.txtRegisteredUserID.Text)
                  Assert.Contains(Messages, Function(m) m.Contains("cannot be decrypted"))
                  frmReg.Close()

                  ' The About box blocks in a modal loop, so the click on its activate button is
                  ' set up before the About picture is clicked.
                  WhenShown(Function(f) f Is VeldeTor.My.MyProject.Forms.AboutBox,
                            Sub(f) VeldeTor.My.MyProject.Forms.AboutBox.butActivateProduct.PerformClick())
                  Click(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.picAbout)
                  Pump()
                  Assert.True(VeldeTor.My.MyProject.Forms.frmRegistrationNew.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' Every server request is refused, so activate and surrender each show exactly one refusal
    ''' message. The licence type and the stored registration row stay unchanged.
    ''' </summary>
    <Fact>
    Public Sub ActivateAndSurrenderShowTheServersRefusalAndChangeNothing()
        RunUI(Sub()
                  Dim strFolder = StartWithRegistration()
                  Dim frmReg = OpenRegistration()
                  frmReg.txtPassword.Text = "secret"

                  frmReg.btnActivateLicense.PerformClick()
                  frmReg.btnSurrenderLicense.PerformClick()
                  Pump()

                  Assert.Equal(2, Messages.Count)
                  Assert.All(Messages, Sub(m) Assert.StartsWith("NO-SERVER - No licence server", m))
                  Assert.Equal(0, CInt(VeldeTor.LicenseType))
                  Assert.Equal({UserId}, Query(strFolder, "Select UserID From RegistrationDetails"))
              End Sub)
    End Sub

    ''' <summary>
    ''' An empty password stops surrender with a single message before any server request is made.
    ''' </summary>
    <Fact>
    Public Sub SurrenderWithoutAPasswordAsksForIt()
        RunUI(Sub()
                  StartWithRegistration()
                  Dim frmReg = OpenRegistration()
                  frmReg.txtPassword.Text = ""

                  frmReg.btnSurrenderLicense.PerformClick()
                  Pump()

                  Assert.Equal({"Please enter valid password"}, Messages)
              End Sub)
    End Sub

    ''' <summary>
    ''' Reset password tries to open a web page. With no browser it shows exactly one message, and
    ''' the registration form stays open.
    ''' </summary>
    <Fact>
    Public Sub ResetPasswordReportsThatNoBrowserOpensThePage()
        RunUI(Sub()
                  StartWithRegistration()
                  Dim frmReg = OpenRegistration()

                  frmReg.btnResetPassword.PerformClick()
                  Pump()

                  Assert.Single(Messages)
                  Assert.True(frmReg.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' A licence file whose encrypted detail cannot be decrypted is rejected. No success message
    ''' appears, the licence type stays 0, and nothing reaches the form or the registration table.
    ''' </summary>
    <Fact>
    Public Sub ImportedLicenceFileIsRefusedAsUndecryptable()
        RunUI(Sub()
                  Dim strFolder = NewDatabase()
                  WriteSettings(strFolder)
                  Start()
                  Dim frmReg = VeldeTor.My.MyProject.Forms.frmRegistrationNew
                  Dim strFile = Path.Combine(strFolder, "licence.json")
                  ' The file is JSON with UserId and EncLicDetail fields, and the detail is V2:
                  ' followed by Base64 text.
                  File.WriteAllText(strFile, "{""UserId"":""" & UserId & """,""EncLicDetail"":""V2:" & Convert.ToBase64String(New Byte(31) {}) & """}")
                  ChooseFile(strFile)

                  frmReg.btnImportLicense.PerformClick()
                  Pump()

                  Assert.Contains(Messages, Function(m) m.Contains("cannot be decrypted"))
                  Assert.DoesNotContain("License File Imported Successfully", Messages)
                  Assert.Equal(0, CInt(VeldeTor.LicenseType))
                  Assert.Equal("", frmReg.txtRegisteredUserID.Text)
                  Assert.Empty(Query(strFolder, "Select UserID From RegistrationDetails"))
              End Sub)
    End Sub

    ''' <summary>
    ''' Delete asks first: No keeps the stored row, while Yes removes it and reports success.
    ''' </summary>
    <Fact>
    Public Sub DeleteLicenceDataRemovesTheStoredRowsOnlyWhenConfirmed()
        RunUI(Sub()
                  Dim strFolder = StartWithRegistration()
                  Dim frmReg = OpenRegistration()

                  Answer(DialogResult.No)
                  frmReg.btnDelete.PerformClick()
                  Assert.Single(Query(strFolder, "Select UserID From RegistrationDetails"))

                  Answer(DialogResult.Yes)
                  frmReg.btnDelete.PerformClick()
                  Pump()
                  Assert.Contains("Data Deleted Successful..", Messages)
                  Assert.Empty(Query(strFolder, "Select UserID From RegistrationDetails"))
              End Sub)
    End Sub

    <Fact>
    Public Sub ShowPasswordShowsAndHidesThePassword()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Start()
                  Dim frmReg = VeldeTor.My.MyProject.Forms.frmRegistrationNew

                  ' PasswordChar 0 shows the typed text plainly, and '*' masks each character.
                  frmReg.chkShowPwd.Checked = True
                  Assert.Equal(ChrW(0), frmReg.txtPassword.PasswordChar)
                  frmReg.chkShowPwd.Checked = False
                  Assert.Equal("*"c, frmReg.txtPassword.PasswordChar)
              End Sub)
    End Sub

    <Fact>
    Public Sub TPCRNLinkAsksForThePasswordRemembersItAndFillsTheVendorLogin()
        RunUI(Sub()
                  ' The TPW value is removed before the test so that the login prompt appears, and
                  ' removed again at the end so no password is left for later tests.
                  Registry.CurrentUser.CreateSubKey(CrmKey).DeleteValue("TPW", False)
                  Try
                      StartWithRegistration()
                      ' The login prompt is answered by typing into its single text box and
                      ' pressing its accept button. The queued Yes then answers the question that
                      ' follows.
                      WhenShown(Function(f) f.Text = "GalreRen Customer Login", Sub(f) TypeAndAccept(f, "tp-secret"))
                      Answer(DialogResult.Yes)

                      ClickLink(VeldeTor.My.MyProject.Forms.frmMDIParent.lblTPCRN)
                      Pump()

                      ' The typed password ends up in the registry. The browser window records the
                      ' page it opened, the user ID and masked password filled in, and the submit
                      ' click.
                      Assert.Equal("tp-secret", Registry.CurrentUser.OpenSubKey(CrmKey).GetValue("TPW"))
                      Dim lstRecord = BrowserRecord()
                      Assert.Contains("Navigate https://vendor.example/onlineCRM/LicenseManagement.aspx", lstRecord)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$txtClientTPCRN = " & UserId, lstRecord)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$txtClientPassword = *********", lstRecord)
                      Assert.Contains("form1.ctl00$ContentPlaceHolder1$btnClientSubmit clicked", lstRecord)
                  Finally
                      Registry.CurrentUser.CreateSubKey(CrmKey).DeleteValue("TPW", False)
                  End Try
              End Sub)
    End Sub

    ' Starts the program on a new database holding one registration of this machine whose
    ' licence key the stand-in cannot decrypt; returns the database folder.
    Private Function StartWithRegistration() As String
        ' The row is inserted before Start so that the program's start-up licence check finds it,
        ' with a site key taken from CISPLLicense.
        Dim strFolder = NewDatabase()
        Dim strSiteKey = CISPLLicense.LicenseKey.GetServerBoundSiteKey()
        Query(strFolder, "Insert Into RegistrationDetails (UserID, UserLocation, UserPassword, SiteKey, LicenseKey) Values ('" & UserId & "', 'Pune', 'secret', '" & strSiteKey & "', 'V2:" & Convert.ToBase64String(New Byte(31) {}) & "')")
        WriteSettings(strFolder)
        Start()
        Return strFolder
    End Function

    Private Function OpenRegistration() As VeldeTor.frmRegistrationNew
        VeldeTor.My.MyProject.Forms.frmMDIParent.NewRegistartionToolStripMenuItem.PerformClick()
        Pump()
        ' Messages raised while the form opens are cleared, so each test counts only what its own
        ' clicks produce.
        Messages.Clear()
        Return VeldeTor.My.MyProject.Forms.frmRegistrationNew
    End Function

    ' Acts on the first visible form that fits, from a timer, as a user answers a modal window.
    Private Sub WhenShown(ByVal fits As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread even inside a modal loop, so it can act
        ' while ShowDialog waits. It stops itself before acting, so the action runs once.
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso fits(f))
                                 If frm Is Nothing Then Return
                                 tmr.Stop()
                                 act(frm)
                             End Sub
        tmr.Start()
    End Sub

    Private Sub Click(ByVal ctl As Control)
        ' OnClick is protected, so it is invoked through Control to raise Click as a mouse click
        ' would.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    Private Sub ClickLink(ByVal lnk As LinkLabel)
        ' Raises LinkClicked for the label's first link, as clicking that link does.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lnk, {New LinkLabelLinkClickedEventArgs(lnk.Links(0))})
    End Sub


    Private Sub TypeAndAccept(ByVal frm As Form, ByVal strText As String)
        ' Single requires the prompt to hold exactly one text box. The accept button is the one
        ' Enter would press.
        frm.Controls.OfType(Of TextBox)().Single().Text = strText
        CType(frm.AcceptButton, Button).PerformClick()
    End Sub

    ' What the Internet Explorer stand-in's window lists: the addresses and the fields filled.
    Private Function BrowserRecord() As List(Of String)
        ' The browser window is found by its form name, and its record list is read as strings in
        ' the order they were added.
        Dim frm = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "InternetExplorer")
        Return CType(frm.Controls("lstRecord"), ListBox).Items.Cast(Of String)().ToList()
    End Function
End Class
