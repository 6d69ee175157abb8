Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Live update and the chrome-driver update against the update service's stand-in, the programs
' the main screen starts through the explorer stand-in, and the SMS client against the gateway's
' stand-in.
Public Class VendorServiceTests

    ' Settings for a new database, with the update service's and the download's addresses pointed
    ' at a stand-in serving strFolder.
    Private Function StartWithUpdateService(ByVal strFolder As String) As String
        ' The returned address is used as a prefix for relative paths below, so it is expected to
        ' end with a slash.
        Dim strServer = UpdateService.Start(0, strFolder)
        WriteSettings(NewDatabase())
        ' The settings file is loaded as a DataSet and two name/value rows are added to its first
        ' table, which therefore needs at least two columns.
        Dim ds As New DataSet
        ds.ReadXml(Path.Combine(AppDir, "ApplicationSetting.xml"))
        ds.Tables(0).Rows.Add("UpdateAPIUrl", strServer & "api/productversion?productname=GalreRen%20e-TDS&type=AutoUpdate")
        ds.Tables(0).Rows.Add("ChromeDriverUrl", strServer & "Temp/chromedriver.exe")
        ds.WriteXml(Path.Combine(AppDir, "ApplicationSetting.xml"))
        ' Clearing these shared fields means the values asserted later come from this start's
        ' update check and not from an earlier test.
        VeldeTor.strOnlineVersion = Nothing
        VeldeTor.strUpdateLink = Nothing
        Start()
        Balloons.Clear()
        ' The wait on the background worker is capped at 20 seconds, so a check that never ends
        ' stops the wait instead of the run.
        Dim dtEnd = Date.Now.AddSeconds(20)
        While VeldeTor.My.MyProject.Forms.frmAssesseeIndex.bgUpdate.IsBusy And Date.Now < dtEnd
            Pump()
            ' The open forms are copied to an array before filtering, and balloons are picked out
            ' by type name.
            Balloons.AddRange(From f In Application.OpenForms.Cast(Of Form)().ToArray() Where f.GetType().Name = "BalloonWindow" Select f.Text)
            ' Once a balloon has been collected, the held download response is released; when the
            ' console is not redirected, setting the event has no effect.
            If Balloons.Count > 0 Then Download.Released.Set()
        End While
        ' One more Pump after the worker stops lets completion work posted to the UI thread run
        ' before the caller asserts.
        Pump()
        Return strServer
    End Function

    Private Function ServiceFolder(ByVal strVersion As String) As String
        Dim strFolder = Path.Combine(Path.GetTempPath(), "veldetor-update-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(strFolder, "Temp"))
        ' Three newline-separated key=value lines; the setup file name is built from the version,
        ' so for "9.9.9" it names the file written on the next line.
        File.WriteAllText(Path.Combine(strFolder, "product.txt"), "Version=" & strVersion & vbLf & "ProductLink=GalreRen Challan Setup " & strVersion & ".exe" & vbLf & "ChangesInVersion=Challan 281 fixes")
        File.WriteAllText(Path.Combine(strFolder, "GalreRen Challan Setup " & strVersion & ".exe"), "setup " & strVersion)
        ' The driver text carries the version, so a test can tell a downloaded driver from one it
        ' wrote itself.
        File.WriteAllText(Path.Combine(strFolder, "Temp", "chromedriver.exe"), "driver " & strVersion)
        Return strFolder
    End Function

    Private Function ProgramVersion() As String
        Dim ver = GetType(VeldeTor.clsAutoUpdate).Assembly.GetName.Version
        Return ver.Major & "." & ver.Minor & "." & ver.Revision
    End Function

    ' The texts of the tray balloons seen while the update check ran.
    Private ReadOnly Balloons As New List(Of String)

    ' Holds the update service's answer to the new setup's download (the stand-in logs each request
    ' on the console first) until a balloon is seen, as a long download would.
    Private Class HeldDownload
        Inherits StringWriter
        ''' <summary>
        ''' The event starts unset, so the first write naming the setup blocks.
        ''' </summary>
        Public ReadOnly Released As New Threading.ManualResetEventSlim()
        ''' <summary>
        ''' The line is never passed to the base writer, so nothing is stored.
        ''' </summary>
        Public Overrides Sub WriteLine(ByVal value As String)
            ' Wait returns after 10 seconds even if never set, so a missing balloon cannot hold
            ' the download for good.
            If value.Contains("Setup") Then Released.Wait(10000)
        End Sub
    End Class
    Private ReadOnly Download As New HeldDownload

    ' A click on a picture, as the user gives it.
    Private Sub ClickOn(ByVal ctl As Control)
        ' OnClick is protected and Control has no public PerformClick, so reflection raises Click
        ' on pictures and labels.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
        Pump()
    End Sub

    ' Clicks ctl with the explorer stand-in logging; returns what explorer was given.
    Private Function ExplorerGets(ByVal ctl As Control) As String()
        ' GetTempFileName creates an empty file, so if nothing is logged the result is an empty
        ' array.
        Dim strLog = Path.GetTempFileName()
        ' A child process started during the click inherits this process's environment and so sees
        ' the log path.
        Environment.SetEnvironmentVariable("EXPLORER_LOG", strLog)
        ClickOn(ctl)
        ' Gives the started process time to write its log before the file is read.
        Threading.Thread.Sleep(500)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", Nothing)
        Return File.ReadAllLines(strLog)
    End Function

    <Fact>
    Public Sub LiveUpdateWithTheCurrentVersionNeedsNoAction()
        RunUI(Sub()
                  StartWithUpdateService(ServiceFolder(ProgramVersion()))
                  Assert.Equal(ProgramVersion(), VeldeTor.strOnlineVersion)
                  ClickOn(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.picLiveUpdate)
                  Assert.Contains("Your Software Version Updated. No further action required", Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub NewerVersionIsFetchedAndLiveUpdateOffersItsLink()
        RunUI(Sub()
                  ' File.Delete does not throw on a missing file; removing it makes sure the
                  ' contents checked later come from this run's download.
                  Dim strSetup = Path.Combine(Path.GetTempPath(), "GalreRen Challan Setup 9.9.9.exe")
                  File.Delete(strSetup)
                  Dim conOut = Console.Out
                  ' The held writer sees the request log while the update check runs; the original
                  ' console is put back afterwards.
                  Console.SetOut(Download)
                  Dim strServer = StartWithUpdateService(ServiceFolder("9.9.9"))
                  Console.SetOut(conOut)
                  Assert.Equal("setup 9.9.9", File.ReadAllText(strSetup))
                  ' The same balloon may be collected on several pump passes, but there must be
                  ' exactly one distinct text.
                  Assert.Contains("new Version GalreRen Challan 9.9.9", Balloons.Distinct().Single())
                  Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) f.GetType().Name = "BalloonWindow")

                  ' The Yes answer is set up before the click that asks the question.
                  Answer(DialogResult.Yes)
                  ' The link is the service address plus the product link, with spaces written as
                  ' %20.
                  Assert.Equal({strServer & "GalreRen%20Challan%20Setup%209.9.9.exe"}, ExplorerGets(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.picLiveUpdate))
                  Assert.Contains("Your Version in not updated, Do you want to download the Updated Version?", Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub ChromeDriverUpdateKeepsTheOldDriver()
        RunUI(Sub()
                  ' An old driver with known text lets the test check that it is kept under the
                  ' old name.
                  File.WriteAllText(Path.Combine(AppDir, "chromedriver.exe"), "driver 1")
                  StartWithUpdateService(ServiceFolder(ProgramVersion()))
                  Answer(DialogResult.Yes)
                  ClickOn(VeldeTor.My.MyProject.Forms.frmAssesseeIndex.picPrint)
                  Assert.Contains("Chrome Driver Update Successfully.", Messages)
                  Assert.Equal("driver " & ProgramVersion(), File.ReadAllText(Path.Combine(AppDir, "chromedriver.exe")))
                  Assert.Equal("driver 1", File.ReadAllText(Path.Combine(AppDir, "chromedriverOld.exe")))
              End Sub)
    End Sub

    <Fact>
    Public Sub HelpAndProductLinksOpenInExplorer()
        RunUI(Sub()
                  WriteSettings(NewDatabase())
                  Start()
                  Dim frmIndex = VeldeTor.My.MyProject.Forms.frmAssesseeIndex
                  ' Each control is expected to pass exactly one argument.
                  Assert.Equal({"https://downloads.vendor.example/Temp/GalreRen%20e-TDS%20Professional.pps"}, ExplorerGets(frmIndex.picHelp))
                  Assert.Equal({"https://sms.vendor.example"}, ExplorerGets(frmIndex.lblBSSMS))
              End Sub)
    End Sub

    <Fact>
    Public Sub SmsClientCallsTheGatewayOfTheProgramsConfig()
        RunUI(Sub()
                  ' A separate domain with the program's config file lets the SOAP client read its
                  ' endpoint from there instead of the test host's config.
                  Dim setup As New AppDomainSetup With {.ApplicationBase = AppDir, .ConfigurationFile = Path.Combine(AppDir, "VeldeTor.exe.config")}
                  Dim dom = AppDomain.CreateDomain("sms", Nothing, setup)
                  Try
                      ' DoCallBack needs a static method; results come back through SetData and
                      ' GetData as a string array.
                      dom.DoCallBack(AddressOf CallGateway)
                      ' The expected texts follow the call order; the last balance call still uses
                      ' the old password after BSChangePwd, so it gets "Invalid login".
                      Assert.Equal({"OK|Yes", "OK|3", "OK|1", "OK|2|3", "No credits", "OK|0|3", "OK", "Invalid login"}, CType(dom.GetData("results"), String()))
                  Finally
                      ' Unloading in Finally drops the domain even when the assertion fails.
                      AppDomain.Unload(dom)
                  End Try
              End Sub)
    End Sub

    ' Runs in a domain with the program's config: the client finds its endpoint there.
    Private Shared Sub CallGateway()
        BSWSGateway.Start(47811, "demo", "pw1", 3)
        Dim client As New VeldeTor.BSWS.BSWSSoapClient()
        Dim lst = {client.BSAcIsDynamicSenderID("demo", "pw1"),
                   client.BSAcBalance("demo", "pw1"),
                   client.SubmitSMS("demo", "pw1", "9876543210", "Challan 281 paid", "", 0, "GALREN", ""),
                   client.SubmitSMSDLT("demo", "pw1", "9876543210,9123456789", "Challan 280 paid", "", 0, "GALREN", "", "PE1", "TM1", "T100"),
                   client.SubmitSMSI("demo", "pw1", "9876543210", "Challan 284 paid", "", 0, "GALREN", "", "API", "PE1", "TM1", "T100"),
                   client.BSAcBalanceExt("demo", "pw1"),
                   client.BSChangePwd("demo", "pw1", "pw2"),
                   client.BSAcBalance("demo", "pw1")}
        ' The inner texts of each reply's child nodes are joined with "|", so a reply with
        ' children "OK" and "3" becomes "OK|3".
        AppDomain.CurrentDomain.SetData("results", lst.Select(Function(el) String.Join("|", el.ChildNodes.Cast(Of Xml.XmlNode).Select(Function(n) n.InnerText))).ToArray)
    End Sub

    <Fact>
    Public Sub UnreachableUpdateServiceIsPassedOverQuietly()
        RunUI(Sub()
                  ' Port 0 yields a free port; stopping the listener at once leaves a port that
                  ' nothing answers on.
                  Dim tcp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                  tcp.Start()
                  Dim intPort = CType(tcp.LocalEndpoint, Net.IPEndPoint).Port
                  tcp.Stop()
                  Dim strFolder = NewDatabase()
                  WriteSettings(strFolder)
                  Dim ds As New DataSet
                  ds.ReadXml(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  ds.Tables(0).Rows.Add("UpdateAPIUrl", "http://127.0.0.1:" & intPort & "/api/productversion")
                  ds.WriteXml(Path.Combine(AppDir, "ApplicationSetting.xml"))
                  Start()
                  ' Unlike StartWithUpdateService, this wait has no time limit.
                  While VeldeTor.My.MyProject.Forms.frmAssesseeIndex.bgUpdate.IsBusy
                      Pump()
                  End While
                  Pump()
                  ' A refused connection must raise no message at all.
                  Assert.Empty(Messages)
              End Sub)
    End Sub
End Class
