Imports System.IO
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The main screen's jobs: the taxpayer master, group filter and search, financial year, settings,
' About, backup and exit.
Public Class MainScreenTests

    ' A user's click, hover, mouse leave or key on a control that has no PerformClick.
    Private Sub Raise(ByVal ctl As Control, ByVal strEvent As String, Optional ByVal e As EventArgs = Nothing)
        ' On-handlers are protected, so reflection finds On plus the event name on the control's
        ' type. With no argument, EventArgs.Empty is passed, and Pump then lets the handler's
        ' follow-up work run.
        ctl.GetType().GetMethod("On" & strEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {If(e, EventArgs.Empty)})
        Pump()
    End Sub

    ' Runs the step once the modal form of type T is showing (ShowDialog holds the test until it closes).
    Private Sub WhenShown(Of T As Form)(ByVal step1 As Action(Of T))
        ' The timer ticks on the UI thread inside the modal loop, so the step runs while
        ' ShowDialog is still waiting. Finding the first visible T stops the timer, so the step
        ' runs once.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                 If frm IsNot Nothing AndAlso frm.Visible Then
                                     tmr.Stop()
                                     step1(frm)
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    ' Starts the program on a new database; returns the database folder.
    Private Function StartWithDatabase() As String
        Dim strFolder = NewDatabase()
        WriteSettings(strFolder)
        Start()
        Return strFolder
    End Function

    ' Adds a taxpayer through the screen, as a user does with Add and Save.
    Private Sub AddTaxpayer(ByVal strName As String, ByVal strPAN As String, ByVal strGroup As String, Optional ByVal strTAN As String = "")
        ' The TAN is blank unless one is given, and the group text typed into the box becomes the
        ' taxpayer's group.
        Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        frm.btnAdd.PerformClick()
        frm.txtLName.Text = strName
        frm.txtPAN.Text = strPAN
        frm.txtTAN.Text = strTAN
        frm.cboGroupMain.Text = strGroup
        frm.btnSave.PerformClick()
        Pump()
    End Sub

    Private Sub SelectRow(ByVal strName As String)
        Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
        ' First throws if no row has that text. The row is selected and then clicked, which is how
        ' a user loads it.
        frm.lstList.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = strName).Selected = True
        Raise(frm.lstList, "Click")
    End Sub

    ''' <summary>
    ''' Each save shows its own success message. The list and the query both order by name, the
    ''' count label follows the rows, and the fields return to read-only after saving.
    ''' </summary>
    <Fact>
    Public Sub AddedTaxpayersAreSavedAndListed()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")
                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family")
                  AddTaxpayer("Mohan Lal", "LMNOP4321Q", "Clients")

                  Assert.Equal(3, Messages.FindAll(Function(m) m = "Data Saved Successfully..").Count)
                  Assert.Equal({"Asha Rao|Family", "Mohan Lal|Clients", "Ravi Kumar|Clients"},
                               Query(strFolder, "SELECT Assessee_Name || '|' || Assessee_Group FROM AssesseeInfo ORDER BY Assessee_Name"))
                  Assert.Equal({"Asha Rao", "Mohan Lal", "Ravi Kumar"}, frm.lstList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                  Assert.Equal("Assessee Count :3", frm.lblNoOfAssessee.Text)
                  Assert.True(frm.txtLName.ReadOnly)
              End Sub)
    End Sub

    ''' <summary>
    ''' A name made only of spaces counts as missing. Nothing is written, and the form stays in
    ''' entry mode with editable fields and the list disabled.
    ''' </summary>
    <Fact>
    Public Sub SaveWithoutANameAsksForItAndWritesNothing()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  AddTaxpayer("   ", "ABCDE1234F", "Clients")

                  Assert.Contains("Enter Assessee Name after that click here.", Messages)
                  Assert.Empty(Query(strFolder, "SELECT AssesseeNo FROM AssesseeInfo"))
                  Assert.False(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.txtLName.ReadOnly)
                  Assert.False(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.lstList.Enabled)
              End Sub)
    End Sub

    ''' <summary>
    ''' Loading a row fills the fields and sets the program-wide current taxpayer name and number. A
    ''' TAN that fails the program's check is shaded light pink, and a valid one is not.
    ''' </summary>
    <Fact>
    Public Sub ClickingARowLoadsItAndSelectsTheTaxpayerForTheChallans()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients", "BADTAN")
                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family", "DELA12345E")

                  SelectRow("Ravi Kumar")
                  Assert.Equal("ABCDE1234F", frm.txtPAN.Text)
                  Assert.Equal("Clients", frm.cboGroupMain.Text)
                  Assert.Equal(Color.LightPink, frm.txtTAN.BackColor)
                  Assert.Equal("Ravi Kumar", VeldeTor.strAssesseeName)
                  Assert.Equal(Query(strFolder, "SELECT AssesseeNo FROM AssesseeInfo WHERE PAN = 'ABCDE1234F'")(0), CStr(VeldeTor.lnAssesseeNo))

                  SelectRow("Asha Rao")
                  Assert.Equal("DELA12345E", frm.txtTAN.Text)
                  Assert.NotEqual(Color.LightPink, frm.txtTAN.BackColor)
                  Assert.Equal("Asha Rao", VeldeTor.strAssesseeName)
              End Sub)
    End Sub

    ''' <summary>
    ''' Modify edits the stored row in place. Bank, ward and STD code survive a reload and a later
    ''' save of another field, Cancel restores the stored city and makes the fields read-only again,
    ''' and Add empties the form.
    ''' </summary>
    <Fact>
    Public Sub ModifySavesInPlaceAndCancelDiscardsEdits()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")

                  frm.btnModify.PerformClick()
                  frm.txtLName.Text = "Ravi K. Sharma"
                  frm.txtCity.Text = "Pune"
                  frm.cboBank.Text = "State Bank of India"
                  frm.cboWard.Text = "Ward 2(1), Pune"
                  frm.txtSTD1.Text = "020"
                  frm.cboState.Text = "KERALA"
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Equal({"Ravi K. Sharma|Pune"}, Query(strFolder, "SELECT Assessee_Name || '|' || City FROM AssesseeInfo"))
                  Assert.Equal("Ravi K. Sharma", frm.lstList.Items(0).Text)

                  SelectRow("Ravi K. Sharma")
                  Assert.Equal("State Bank of India|Ward 2(1), Pune|020", frm.cboBank.Text & "|" & frm.cboWard.Text & "|" & frm.txtSTD1.Text)
                  frm.btnModify.PerformClick()
                  frm.txtCell.Text = "9822012345"
                  frm.btnSave.PerformClick()
                  Pump()
                  Assert.Equal({"State Bank of India|Ward 2(1), Pune|020"}, Query(strFolder, "SELECT Bank || '|' || Ward || '|' || STD FROM AssesseeInfo"))

                  frm.btnModify.PerformClick()
                  frm.txtCity.Text = "Nagpur"
                  frm.btnCancel.PerformClick()
                  Pump()
                  Assert.Equal("Pune", frm.txtCity.Text)
                  Assert.True(frm.txtCity.ReadOnly)
                  Assert.Equal({"Pune"}, Query(strFolder, "SELECT City FROM AssesseeInfo"))
                  frm.btnAdd.PerformClick()
                  Assert.Equal("", frm.txtSTD1.Text)
                  ' Started again, the program shows the first taxpayer with its state.
                  Start()
                  ' The state picked in the first modify is the one shown for the first taxpayer
                  ' after restart.
                  Assert.Equal("KERALA", VeldeTor.My.MyProject.Forms.frmAssesseeIndex.cboState.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Both the plain and the hover delete pictures delete. No keeps both rows, while Yes removes
    ''' the selected taxpayer and reloads the list and its count.
    ''' </summary>
    <Fact>
    Public Sub DeleteAfterYesRemovesTheRowAndReloadsTheList()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")
                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family")

                  SelectRow("Ravi Kumar")
                  Answer(DialogResult.No)
                  Raise(frm.picDelete, "Click")
                  Assert.Equal(2, Query(strFolder, "SELECT AssesseeNo FROM AssesseeInfo").Count)

                  Answer(DialogResult.Yes)
                  Raise(frm.picDeleteMouseOver, "Click")
                  Assert.Contains("Deleted Successfully", Messages)
                  Assert.Equal({"Asha Rao"}, Query(strFolder, "SELECT Assessee_Name FROM AssesseeInfo"))
                  Assert.Equal("Assessee Count :1", frm.lblNoOfAssessee.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Choosing a group filters the list. Search matches part of the chosen column regardless of
    ''' case, so "lmnop" finds a PAN, and it also finds a taxpayer outside the selected group. Enter
    ''' in the search box searches as the picture does.
    ''' </summary>
    <Fact>
    Public Sub GroupFilterAndSearchListTheMatches()
        RunUI(Sub()
                  StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")
                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family")
                  AddTaxpayer("Mohan Lal", "LMNOP4321Q", "Clients")
                  ' The program is restarted before the group box is used, so the groups saved
                  ' above are loaded into it.
                  Start()
                  frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex

                  frm.cboGroup.SelectedIndex = frm.cboGroup.Items.IndexOf("Family")
                  Pump()
                  Assert.Equal("Assessee Count :1", frm.lblNoOfAssessee.Text)
                  Assert.Equal("Asha Rao", frm.lstList.Items(0).Text)

                  frm.cboSearch.Text = "PAN"
                  frm.txtSearch.Text = "lmnop"
                  Raise(frm.picSearch, "Click")
                  Assert.Equal("Assessee Count :1", frm.lblNoOfAssessee.Text)
                  Assert.Equal("Mohan Lal", frm.lstList.Items(0).Text)

                  frm.cboSearch.Text = "Name"
                  frm.txtSearch.Text = "ra"
                  Raise(frm.txtSearch, "KeyDown", New KeyEventArgs(Keys.Enter))
                  Assert.Equal({"Ravi Kumar", "Asha Rao"}, frm.lstList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                  Assert.Equal("Assessee Count :2", frm.lblNoOfAssessee.Text)

                  ' Index 0 brings back the full list of three.
                  frm.cboGroup.SelectedIndex = 0
                  Pump()
                  Assert.Equal("Assessee Count :3", frm.lblNoOfAssessee.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' In demo mode the first year is selected at start, and moving to another year raises no
    ''' message.
    ''' </summary>
    <Fact>
    Public Sub AnUnlicensedCopyMayChooseAnyFinancialYear()
        RunUI(Sub()
                  StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  Assert.Equal(VeldeTor.strFYList(0), frm.cboFY.Text)
                  frm.cboFY.SelectedIndex = 3
                  Pump()
                  Assert.Equal(VeldeTor.strFYList(3), frm.cboFY.Text)
                  Assert.Empty(Messages)
              End Sub)
    End Sub

    ''' <summary>
    ''' The settings form shows the database folder and a Backup folder inside it. OK reports the
    ''' connection and writes the new backup path to the settings file. Cancel hides the form and
    ''' returns to the same main screen, whose group list is unchanged.
    ''' </summary>
    <Fact>
    Public Sub SettingsShowThePathsAndCheckConnectionSavesThem()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")
                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family")
                  Start()
                  frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex

                  Raise(frm.picSettingMouseOver, "Click")
                  Dim frmSetting = VeldeTor.My.MyProject.Forms.frmApplicationSetting
                  Assert.True(frmSetting.Visible)
                  Assert.Equal(strFolder, frmSetting.txtDBPath.Text)
                  Assert.Equal(Path.Combine(strFolder, "Backup"), frmSetting.txtBackupPath.Text)

                  Dim strBackup = Path.Combine(strFolder, "Copies")
                  frmSetting.txtBackupPath.Text = strBackup
                  frmSetting.btnOk.PerformClick()
                  Pump()
                  Assert.Contains("Connected Successfully...", Messages)
                  Assert.Contains(strBackup, File.ReadAllText(Path.Combine(AppDir, "ApplicationSetting.xml")))

                  frmSetting.btnCancel.PerformClick()
                  Pump()
                  Assert.False(frmSetting.Visible)
                  Assert.Same(frm, VeldeTor.My.MyProject.Forms.frmAssesseeIndex)
                  Assert.Equal({"Clients", "Family"}, frm.cboGroupMain.Items.Cast(Of String)())
              End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheFoldersAndActivateOpensTheRegistrationForm()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  ' Start-up without a registration opens this form, so it is closed first. Its
                  ' visibility at the end then comes only from the About box.
                  VeldeTor.My.MyProject.Forms.frmRegistrationNew.Close()
                  Dim strShown As String = ""
                  WhenShown(Of VeldeTor.AboutBox)(Sub(frmAbout)
                                                      strShown = frmAbout.lblProductVersion.Text & "|" & frmAbout.lblProgramPath.Text & "|" & frmAbout.LinkLabel1.Text
                                                      frmAbout.butActivateProduct.PerformClick()
                                                  End Sub)
                  Raise(frm.picAbout, "Click")

                  ' The About box shows the version, the program folder and the database folder,
                  ' joined here with bars for one comparison.
                  Assert.Equal("1.0.0|" & AppDir & "|" & strFolder, strShown)
                  Assert.False(VeldeTor.My.MyProject.Forms.AboutBox.Visible)
                  Assert.True(VeldeTor.My.MyProject.Forms.frmRegistrationNew.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' With no Backup folder, backup reports the missing path. Once the folder exists, the database
    ''' is copied there and the main screen keeps working afterwards.
    ''' </summary>
    <Fact>
    Public Sub BackupCopiesTheDatabaseIntoTheBackupFolder()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  Dim strBackup = Path.Combine(strFolder, "Backup")
                  Answer(DialogResult.Yes)
                  Raise(frm.picAutoBAckup, "Click")
                  Assert.Contains("Back Path not exitst " & strBackup, Messages)

                  Directory.CreateDirectory(strBackup)
                  AddTaxpayer("Ravi Kumar", "ABCDE1234F", "Clients")
                  Answer(DialogResult.Yes)
                  Raise(frm.picAutoBackupMouseover, "Click")
                  ' The copy's file name is a fixed prefix, then today's date in "dd MMM yyyy"
                  ' form, then .mdb.
                  Dim strCopy = Path.Combine(strBackup, "GalreRen Challan-" & Format(Date.Now, "dd MMM yyyy") & ".mdb")
                  Assert.Contains("Backup Done SuccessFully in " & strBackup & "\GalreRen Challan-" & Format(Date.Now, "dd MMM yyyy") & ".mdb", Messages)
                  Assert.True(File.Exists(strCopy))

                  AddTaxpayer("Asha Rao", "PQRSX5678K", "Family")
                  Assert.Equal("Assessee Count :2", frm.lblNoOfAssessee.Text)
              End Sub)
    End Sub

    ''' <summary>
    ''' Cancel to the backup question keeps the program open, both for Exit and for closing the main
    ''' window, and the question is asked once per attempt.
    ''' </summary>
    <Fact>
    Public Sub ExitAndClosingTheShellKeepWorkingOnCancel()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Dim frmMain = Start()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  Answer(DialogResult.Cancel)
                  frm.btnExit.PerformClick()
                  Pump()
                  Assert.Contains("Do you want to take the Backup of GalreRen Challan?", Messages)
                  Assert.True(frm.Visible)

                  Answer(DialogResult.Cancel)
                  frmMain.Close()
                  Pump()
                  Assert.Equal(2, Messages.FindAll(Function(m) m = "Do you want to take the Backup of GalreRen Challan?").Count)
                  Assert.True(frmMain.Visible)
                  Assert.True(frm.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' A failing copy is shown as an error naming btnExit_Click, and the main window is not
    ''' disposed. Answering Yes again then takes one backup and ends the program.
    ''' </summary>
    <Fact>
    Public Sub YesOnExitBacksUpOnceAndEnds()
        RunUI(Sub()
                  Dim strFolder = StartWithDatabase()
                  Directory.CreateDirectory(Path.Combine(strFolder, "Backup"))
                  Dim frmMain = VeldeTor.My.MyProject.Forms.frmMDIParent
                  ' A copy that fails on a full disk (the dated copy's name leads to /dev/full) is
                  ' shown, and the program stays open.
                  Dim strCopy = Path.Combine(strFolder, "Backup", "GalreRen Challan-" & Format(Date.Now, "dd MMM yyyy") & ".mdb")
                  ' ln -s turns the dated file name into a link to /dev/full, so writing the copy
                  ' fails for lack of space. This step needs a system that has ln and /dev/full.
                  Process.Start("ln", "-s /dev/full """ & strCopy & """").WaitForExit()
                  Answer(DialogResult.Yes)
                  VeldeTor.My.MyProject.Forms.frmAssesseeIndex.btnExit.PerformClick()
                  Pump()
                  Assert.Contains(Messages, Function(m) m.StartsWith("Error at frmAssesseeIndex : btnExit_Click"))
                  Assert.False(frmMain.IsDisposed)
                  ' The link is removed so that the second attempt can create a real copy under
                  ' the same name.
                  File.Delete(strCopy)
                  Messages.Clear()

                  Answer(DialogResult.Yes)
                  Answer(DialogResult.Cancel) ' a second prompt would be kept from ending the tests with End
                  Answer(DialogResult.Cancel)
                  VeldeTor.My.MyProject.Forms.frmAssesseeIndex.btnExit.PerformClick()
                  Pump()

                  ' One question and one file in the folder show that the backup ran once before
                  ' the program ended.
                  Assert.Equal(1, Messages.FindAll(Function(m) m = "Do you want to take the Backup of GalreRen Challan?").Count)
                  Assert.Single(Directory.GetFiles(Path.Combine(strFolder, "Backup")))
                  Assert.True(frmMain.IsDisposed)
              End Sub)
    End Sub

    ''' <summary>
    ''' With no settings file, the settings form opens first. Entering the folder, pressing OK and
    ''' then Cancel, and activating the main window bring up the full main screen, empty of
    ''' taxpayers.
    ''' </summary>
    <Fact>
    Public Sub AfterAFirstStartCheckConnectionLeadsToTheWholeMainScreen()
        RunUI(Sub()
                  File.Delete(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  Dim strFolder = NewDatabase()
                  Dim frmMain = Start()
                  Dim frmSetting = VeldeTor.My.MyProject.Forms.frmApplicationSetting
                  frmSetting.txtDBPath.Text = strFolder
                  frmSetting.btnOk.PerformClick()
                  frmSetting.btnCancel.PerformClick()
                  Pump()
                  frmMain.Activate()
                  Pump()

                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  Assert.True(frm.Visible)
                  Assert.Equal(VeldeTor.strFYList(0), frm.cboFY.Text)
                  Assert.NotEmpty(frm.cboState.Items)
                  Assert.True(frm.txtLName.ReadOnly)
                  Assert.Equal("Assessee Count :0", frm.lblNoOfAssessee.Text)
                  ' There is exactly one DBPath row, so saving the folder on first start does not
                  ' duplicate the key.
                  Assert.Single(VeldeTor.dsApplicationSetting.Tables(0).Select("KeyName ='DBPath'"))
              End Sub)
    End Sub

    ''' <summary>
    ''' A field being edited is white, and a field left behind turns light violet (242, 236, 255). A
    ''' bad TAN is light pink, entering a filled field selects its text, and Delete in a combo box
    ''' clears its choice. Hovering a toolbar picture swaps in its twin, and leaving swaps back.
    ''' </summary>
    <Fact>
    Public Sub FieldsTakeTheirColoursAndKeysAndToolbarPicturesSwapOnHover()
        RunUI(Sub()
                  StartWithDatabase()
                  Dim frm = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  frm.btnAdd.PerformClick()
                  frm.txtLName.Focus()
                  Pump()
                  Assert.Equal(Color.White, frm.txtLName.BackColor)
                  frm.txtTAN.Text = "BADTAN"
                  frm.txtTAN.Focus()
                  Pump()
                  frm.txtCity.Focus()
                  Pump()
                  frm.txtSTD1.Text = "020"
                  ' The caret is put at the start first, so any selection seen afterwards comes
                  ' from Enter.
                  frm.txtSTD1.Select(0, 0)
                  Raise(frm.txtSTD1, "Enter")
                  Assert.Equal(Color.FromArgb(242, 236, 255), frm.txtLName.BackColor)
                  Assert.Equal(Color.LightPink, frm.txtTAN.BackColor)
                  Assert.Equal("020", frm.txtSTD1.SelectedText)

                  frm.cboStatus.SelectedIndex = 1
                  Raise(frm.cboStatus, "KeyDown", New KeyEventArgs(Keys.Delete))
                  Assert.Equal(-1, frm.cboStatus.SelectedIndex)

                  Raise(frm.picDelete, "MouseHover")
                  Assert.True(frm.picDeleteMouseOver.Visible)
                  Assert.False(frm.picDelete.Visible)
                  Raise(frm.picDeleteMouseOver, "MouseLeave")
                  Assert.True(frm.picDelete.Visible)
                  Assert.False(frm.picDeleteMouseOver.Visible)
              End Sub)
    End Sub
End Class
