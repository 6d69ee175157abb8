' Helpers for Crystal Reports documents and for per-form print margins stored in a Margin table.
' ReportToView holds the report currently being previewed. SetCrText and Suppress find a named
' text object in a report and change its text or visibility. GetMargin and AddUpdateMargin read
' and write a form's left and top margins, and CheckMarginTable creates the table when the catalog
' lacks it. The database routines report errors in a message box instead of raising them.
Imports CrystalDecisions.CrystalReports.Engine
Module Report
    Public ReportToView As ReportDocument
    ''' <summary>Closes the report a preview showed last, before a new one takes its place.</summary>
    Public Sub CloseReportToView()
        If ReportToView IsNot Nothing Then
            ReportToView.Close()
            ReportToView.Dispose()
        End If
    End Sub
    Public Sub SetCrText(ByRef crReport As ReportDocument, strTextObjectName As String, strTextToSet As String)
        Dim crText As TextObject
        ' The object must exist under this name and be a text object, or the lookup or the cast
        ' fails.
        crText = crReport.ReportDefinition.ReportObjects.Item(strTextObjectName)
        crText.Text = strTextToSet
    End Sub
    Public Sub Suppress(ByRef crReprot As ReportDocument, strTextObject As String, blnSetFlag As Boolean)
        Dim crText As TextObject
        crText = crReprot.ReportDefinition.ReportObjects.Item(strTextObject)
        crText.ObjectFormat.EnableSuppress = blnSetFlag
    End Sub
    Public Sub GetMargin(strForm As String, ByRef LM As Int16, ByRef TM As Int16)
        On Error GoTo L1
        '============================
        Dim strSql As String
        ' Quotes are doubled to keep the name inside one SQL literal: A'B becomes 'A''B'.
        strSql = "Select * From Margin Where Form ='" & Replace(strForm, "'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader
        Reader = GetReader(strSql)
        If Reader.Read Then
            ' Val turns an empty or NULL column into 0, and CShort rounds, so 12.7 gives 13.
            LM = CShort(Val(Reader("LM").ToString))
            TM = CShort(Val(Reader("TM").ToString))
        Else
            LM = 0
            TM = 0
        End If
        Reader.Close()
L0:
        Exit Sub
L1:
        MsgBox("Module - Report - GetMargin  :" & Err.Description, MsgBoxStyle.Information)
        ' On error, LM and TM keep whatever they held before.
        Resume L0
    End Sub
    Public Sub AddUpdateMargin(strForm As String, LM As Int16, TM As Int16)
        On Error GoTo L1
        '============================
        If strForm = "" Then Return
        Dim DT As DataTable = New DataTable()
        Dim DR As DataRow
        Dim strSql As String
        strSql = "Select * From Margin Where Form ='" & Replace(strForm, "'", "''") & "'"
        DT = GetTable(strSql)
        ' An existing row for the form is updated; with duplicate rows, only the first is changed.
        If DT.Rows.Count = 0 Then
            DR = DT.NewRow()
        Else
            DR = DT.Rows(0)
        End If
        DR("Form") = strForm
        DR("LM") = LM
        DR("TM") = TM
        ' Only a new row is added, because an existing row already belongs to DT.
        If DT.Rows.Count = 0 Then DT.Rows.Add(DR)
        UpdateDataSet(strSql, DT)
L0:
        Exit Sub
L1:
        MsgBox("Module - Report - AddUpdateMargin  :" & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Sub
    Private Sub CheckMarginTable()
        On Error GoTo L1
        '=========================
        Dim strSql, strTable As String
        strTable = "Margin"
        ' Any row here means Margin exists, so nothing is created.
        strSql = "Select * from sys.Tables where name ='" & strTable & "'"
        Dim DRR As OleDb.OleDbDataReader
        DRR = GetReader(strSql)
        If DRR.HasRows Then
            DRR.Close()
            Exit Sub
        End If
        DRR.Close()
        ' These columns match the Form, LM and TM fields used by GetMargin and AddUpdateMargin.
        strSql = "CREATE TABLE [dbo].[Margin]([ID] [bigint] IDENTITY(1,1) NOT NULL,[Form] [nvarchar](50) NULL,[LM] [int] NULL,[TM] [int] NULL, CONSTRAINT [PK_TDS_Margin] PRIMARY KEY CLUSTERED ( [ID] Asc )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"
        RunSql(strSql)
L0:
        Exit Sub
L1:
        MsgBox("Module Report : CheckMarginTable " & vbNewLine & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Sub
End Module
