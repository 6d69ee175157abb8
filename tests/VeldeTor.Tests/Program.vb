Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Mono.Data.Sqlite

' Starts the program as My.MyApplication does, on one UI thread for every test, and answers its
' message boxes the way a user would.
Public Module Program
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private tmrDialogs As System.Windows.Forms.Timer
    Private thrUI As Thread

    Public ReadOnly Property AppDir As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ' Runs a test's body on the UI thread and hands its failure back to the test.
    Public Sub RunUI(ByVal body As Action)
        If thrUI Is Nothing Then
            thrUI = New Thread(Sub()
                                   For Each a In Work.GetConsumingEnumerable()
                                       a()
                                   Next
                               End Sub)
            thrUI.IsBackground = True
            thrUI.SetApartmentState(ApartmentState.STA)
            thrUI.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' Makes an empty database from the shipped schema in a new folder; returns the folder.
    Public Function NewDatabase() As String
        Dim strFolder = Path.Combine(Path.GetTempPath(), "veldetor-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(strFolder, "GalreRen Challan.mdb"))
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDir, "Schema.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return strFolder
    End Function

    ' Runs a query on a database folder made by NewDatabase; returns the first column of each row.
    Public Function Query(ByVal strFolder As String, ByVal strSql As String) As List(Of String)
        Dim lst As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(strFolder, "GalreRen Challan.mdb"))
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = strSql
                Using rdr = cmd.ExecuteReader()
                    While rdr.Read()
                        lst.Add(Convert.ToString(rdr(0)))
                    End While
                End Using
            End Using
        End Using
        Return lst
    End Function

    ' Writes the settings file that a first start leaves behind, pointing at strFolder.
    Public Sub WriteSettings(ByVal strFolder As String)
        Dim ds As New DataSet
        Dim dt = ds.Tables.Add("ApplicationSetting")
        dt.Columns.Add("KeyName")
        dt.Columns.Add("KeyValue")
        dt.Rows.Add("DBPath", strFolder)
        dt.Rows.Add("DBBackupPath", Path.Combine(strFolder, "Backup"))
        ds.WriteXml(Path.Combine(AppDir, "ApplicationSetting.xml"))
    End Sub

    ' The answer the user gives to the next message box (OK boxes need none).
    Public Sub Answer(ByVal result As DialogResult)
        Answers.Enqueue(result)
    End Sub

    ' Closes what an earlier start left open and clears the program's shared state.
    Public Sub Reset()
        For Each frm In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Dispose()
        Next
        Dim forms = Global.VeldeTor.My.MyProject.Forms
        For Each prop In forms.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(prop.PropertyType) AndAlso prop.CanWrite Then prop.SetValue(forms, Nothing)
        Next
        VeldeTor.cnChallan.Close()
        VeldeTor.dsApplicationSetting = New DataSet
        VeldeTor.DBPath = ""
        VeldeTor.LicenseFY = ""
        VeldeTor.LicenseUserId = ""
        VeldeTor.LicenseType = Nothing
        VeldeTor.strWebbrowser = Nothing
        Messages.Clear()
        Answers.Clear()
    End Sub

    ' The program's start: My.MyApplication creates its main form, which is then shown.
    Public Function Start() As Form
        Reset()
        If tmrDialogs Is Nothing Then
            tmrDialogs = New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler tmrDialogs.Tick, AddressOf AnswerDialogs
            tmrDialogs.Start()
        End If
        Dim app As New Global.VeldeTor.My.MyApplication
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        GetType(Global.VeldeTor.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim frmMain = CType(GetType(Global.VeldeTor.My.MyApplication).GetProperty("MainForm", flags).GetValue(app), Form)
        frmMain.Show()
        Pump()
        Return frmMain
    End Function

    ' Lets the forms handle their pending events, as the message loop does between user actions.
    Public Sub Pump()
        For i = 1 To 20
            Application.DoEvents()
            Thread.Sleep(5)
        Next
    End Sub

    ' Types strFile into the next file dialog that opens and presses Open/Save, as a user picks a
    ' file; Nothing presses Cancel.
    Public Sub ChooseFile(ByVal strFile As String)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "DialogForm")
                                 If frm Is Nothing Then Return
                                 tmr.Stop()
                                 Dim dlg = frm.GetType().GetField("owner", flags).GetValue(frm)
                                 If strFile Is Nothing Then
                                     CType(GetType(FileDialog).GetField("cancelButton", flags).GetValue(dlg), Button).PerformClick()
                                 Else
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = strFile
                                     CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
                                 End If
                             End Sub
        tmr.Start()
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm In Application.OpenForms.Cast(Of Form)().ToList()
            If frm.GetType().Name = "MessageBoxForm" AndAlso frm.Visible Then
                Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
                Messages.Add(CStr(frm.GetType().GetField("msgbox_text", flags).GetValue(frm)))
                Dim buttons = CType(frm.GetType().GetField("msgbox_buttons", flags).GetValue(frm), MessageBoxButtons)
                If Answers.Count > 0 Then
                    frm.DialogResult = Answers.Dequeue()
                ElseIf buttons = MessageBoxButtons.OK Then
                    frm.DialogResult = DialogResult.OK
                Else
                    frm.DialogResult = DialogResult.No
                End If
            End If
        Next
    End Sub
End Module
