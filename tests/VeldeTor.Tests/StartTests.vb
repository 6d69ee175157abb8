Imports System.IO
Imports Xunit

' The program's start: the settings form on a first start, then the main screen of an
' unlicensed copy.
Public Class StartTests

    ''' <summary>
    ''' With the settings file removed, the settings form is expected to be open right after Start;
    ''' the test then accepts a folder that holds a new database and checks both the success message
    ''' and the saved folder.
    ''' </summary>
    <Fact>
    Public Sub FirstStartAsksForTheDatabaseFolderAndSavesIt()
        RunUI(Sub()
                  ' Deleting the settings file before Start leaves the program with no saved
                  ' database folder.
                  File.Delete(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  Dim strFolder = NewDatabase()
                  Start()
                  Dim frmSetting = VeldeTor.My.MyProject.Forms.frmApplicationSetting
                  Assert.True(frmSetting.Visible)

                  frmSetting.txtDBPath.Text = strFolder
                  ' PerformClick runs the OK handler at once; Pump is called before the messages
                  ' are read so that any work queued on the UI thread has run.
                  frmSetting.btnOk.PerformClick()
                  Pump()

                  Assert.Contains("Connected Successfully...", Messages)
                  Dim strSettings = File.ReadAllText(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  ' Only checks that the folder text appears somewhere in the file, not which
                  ' setting holds it.
                  Assert.Contains(strFolder, strSettings)
              End Sub)
    End Sub

    <Fact>
    Public Sub FolderWithoutTheDatabaseShowsTheErrorAndKeepsTheSettingsForm()
        RunUI(Sub()
                  File.Delete(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  ' The "N" format gives 32 hex digits without hyphens, so each run gets a new
                  ' folder that is known to be empty.
                  Dim strEmpty = Path.Combine(Path.GetTempPath(), "veldetor-empty-" & Guid.NewGuid().ToString("N"))
                  Directory.CreateDirectory(strEmpty)
                  Start()
                  Dim frmSetting = VeldeTor.My.MyProject.Forms.frmApplicationSetting
                  frmSetting.txtDBPath.Text = strEmpty
                  frmSetting.btnOk.PerformClick()
                  Pump()

                  ' A failed connection must leave no trace: no success message, the form still
                  ' open, no settings file written and no database file created in the empty
                  ' folder.
                  Assert.DoesNotContain("Connected Successfully...", Messages)
                  Assert.Contains(Messages, Function(m) m.StartsWith("Database Computer not found or not accessible."))
                  Assert.True(frmSetting.Visible)
                  Assert.False(File.Exists(Path.Combine(AppDir, "ApplicationSetting.xml")))
                  Assert.False(File.Exists(Path.Combine(strEmpty, "GalreRen Challan.mdb")))
              End Sub)
    End Sub

    <Fact>
    Public Sub NextStartShowsTheEmptyTaxpayerListOfAnUnlicensedCopy()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Dim frmMain = Start()
                  Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex

                  ' Assert.Same compares references, so Start must return the default My.Forms
                  ' instance rather than a new form.
                  Assert.Same(VeldeTor.My.MyProject.Forms.frmMDIParent, frmMain)
                  Assert.True(frmIndex.Visible)
                  Assert.Same(frmMain, frmIndex.MdiParent)
                  ' A new database has no taxpayers, so the label ends in 0.
                  Assert.Equal("Assessee Count :0", frmIndex.lblNoOfAssessee.Text)
                  Assert.StartsWith("GalreRen Challan Version ", frmIndex.Text)
                  ' The license label must not show the licensed text, and the registration form
                  ' is expected to be open next to the index.
                  Assert.NotEqual("License Version", VeldeTor.My.MyProject.Forms.frmMDIParent.lblLicenseStatus.Text)
                  Assert.True(VeldeTor.My.MyProject.Forms.frmRegistrationNew.Visible)
              End Sub)
    End Sub
End Class
