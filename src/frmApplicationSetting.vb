''' <summary>
''' Lets the user set the database folder, backup folder and server machine name, and saves them
''' once a connection to that database opens. On load, each box is filled from the shared settings
''' dataset, and the two paths fall back to registry values when the dataset has no entry. OK tries
''' the connection with the chosen database path and, only on success, stores all three settings and
''' reloads groups on the main screen. Cancel closes the form without saving anything.
''' </summary>
Public Class frmApplicationSetting

    Private Sub frmApplicationSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each setting is found by KeyName in the first table and takes the KeyValue of the first
        ' matching row, so any duplicate rows are ignored. The server name has no registry
        ' fallback and stays blank when missing.
        If dsApplicationSetting.Tables(0).Select("KeyName ='DBPath'").Length > 0 Then
            txtDBPath.Text = dsApplicationSetting.Tables(0).Select("KeyName ='DBPath'")(0).Item("KeyValue")
        Else
            txtDBPath.Text = GetKeyValue("Software\Chartered Information System\Shared", "TPDBPath")
        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='DBBackupPath'").Length > 0 Then
            txtBackupPath.Text = dsApplicationSetting.Tables(0).Select("KeyName ='DBBackupPath'")(0).Item("KeyValue")
        Else
            txtBackupPath.Text = GetKeyValue("Software\Chartered Information System\Shared", "TPAutoBackupPath")
        End If

        If dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'").Length > 0 Then
            txtServerPCName.Text = dsApplicationSetting.Tables(0).Select("KeyName ='ServerPCName'")(0).Item("KeyValue")
        End If

    End Sub
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fbd As New System.Windows.Forms.FolderBrowserDialog
        Dim fullpath As String
        ' The box is cleared before the dialog opens, so cancelling it leaves the database path
        ' empty, while the backup browse keeps its old text.
        txtDBPath.Text = ""
        fbd.ShowDialog()
        If fbd.SelectedPath <> "" Then
            fullpath = fbd.SelectedPath.ToString
            txtDBPath.Text = Trim(fullpath)
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        If txtDBPath.Text <> "" Then
            ' DBPath is set before MakeConnection, and success is judged only by cnChallan's state
            ' afterwards. An empty path, or a connection that fails to open, saves nothing.
            DBPath = txtDBPath.Text
            Connect.MakeConnection()
            If cnChallan.State = ConnectionState.Open Then
                ShowMessage("Connected Successfully...")
                AddUpdateApplicationSetting("DBPath", txtDBPath.Text)
                AddUpdateApplicationSetting("DBBackupPath", txtBackupPath.Text)
                AddUpdateApplicationSetting("ServerPCName", txtServerPCName.Text)
                frmAssesseeIndex.LoadGroup()
                ' A main screen whose load stopped for want of a database is shown afresh by the shell,
                ' and reads the settings file anew.
                If frmAssesseeIndex.cboFY.SelectedIndex = -1 Then frmAssesseeIndex.Close() : frmMDIParent.blnMDILoaded = False : dsApplicationSetting = New DataSet
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This has no Handles clause and simply runs the OK logic.
    ''' </summary>
    Private Sub btnChckConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub btnBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupPath.Click
        Dim fbd As New System.Windows.Forms.FolderBrowserDialog
        Dim fullpath As String
        fbd.ShowDialog()
        If fbd.SelectedPath <> "" Then
            fullpath = fbd.SelectedPath.ToString
            txtBackupPath.Text = Trim(fullpath)
        End If
    End Sub
End Class
