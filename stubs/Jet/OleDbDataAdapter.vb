' Stand-in for System.Data.OleDb.OleDbDataAdapter (Jet OLE DB provider over SQLite). Fill loads a
' query's columns (even when it returns no rows) and rows into a DataTable; Update writes Added and
' Modified rows back through the OleDbCommandBuilder made on this adapter.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Private _selectCommand As OleDbCommand
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            _selectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ''' <summary>
        ''' Unlike the library's OleDbDataAdapter, whose SelectCommand is public and can be set,
        ''' this stub exposes it only inside the assembly and read-only, so the query is set only
        ''' through the two-argument constructor.
        ''' </summary>
        Friend ReadOnly Property SelectCommand As OleDbCommand
            Get
                Return _selectCommand
            End Get
        End Property

        ''' <summary>Adds the query's rows to dataTable (columns first) and returns the row count.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim loaded As Integer = 0
            UsingConnection("Fill",
                Sub()
                    Dim reader As OleDbDataReader = SelectCommandOrFail("Fill").ExecuteReader()
                    Try
                        loaded = Load(reader.Source, dataTable)
                    Catch ex As SqliteException
                        Throw JetSql.ToOleDb(ex)
                    Finally
                        reader.Close()
                    End Try
                End Sub)
            Return loaded
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table As DataTable = dataSet.Tables(srcTable)
            If table Is Nothing Then table = dataSet.Tables.Add(srcTable)
            Return Fill(table)
        End Function

        ''' <summary>Writes the table's Added and Modified rows and returns how many were written.</summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim rows As New List(Of DataRow)
            For Each row As DataRow In dataTable.Rows
                If row.RowState <> DataRowState.Unchanged Then rows.Add(row)
            Next
            If rows.Count = 0 Then Return 0
            ' The stub has no InsertCommand or UpdateCommand properties, unlike the library class.
            ' It writes only through an OleDbCommandBuilder stored in Builder.
            If Builder Is Nothing Then
                Throw New InvalidOperationException("Update requires a valid InsertCommand or UpdateCommand: make an OleDbCommandBuilder on this adapter first.")
            End If
            Dim written As Integer = 0
            UsingConnection("Update",
                Sub()
                    Dim cn As SqliteConnection = _selectCommand.Connection.OpenSqlite("Update")
                    Try
                        Dim target As OleDbCommandBuilder.TargetTable = Builder.Target(_selectCommand.CommandText, cn)
                        For Each row As DataRow In rows
                            Builder.WriteRow(target, row, cn)
                            row.AcceptChanges()
                            written += 1
                        Next
                    Catch ex As SqliteException
                        Throw JetSql.ToOleDb(ex)
                    End Try
                End Sub)
            Return written
        End Function

        ''' <summary>Writes the DataSet's table named "Table", the adapter's default source table.</summary>
        Public Function Update(ByVal dataSet As DataSet) As Integer
            Dim table As DataTable = dataSet.Tables("Table")
            If table Is Nothing Then
                Throw New InvalidOperationException("Update unable to find TableMapping['Table'] or DataTable 'Table'.")
            End If
            Return Update(table)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function SelectCommandOrFail(ByVal method As String) As OleDbCommand
            If _selectCommand Is Nothing OrElse _selectCommand.Connection Is Nothing Then
                Throw New InvalidOperationException(method & ": SelectCommand.Connection property has not been initialized.")
            End If
            Return _selectCommand
        End Function

        ' Like a data adapter, opens a closed connection for the work and closes it again after.
        Private Sub UsingConnection(ByVal method As String, ByVal work As Action)
            Dim cn As OleDbConnection = SelectCommandOrFail(method).Connection
            Dim opened As Boolean = False
            If cn.State <> ConnectionState.Open Then
                cn.Open()
                opened = True
            End If
            Try
                work()
            Finally
                If opened Then cn.Close()
            End Try
        End Sub

        ' Columns are matched by name (added when missing, typed as SQLite reports them); loaded
        ' rows are Unchanged.
        Private Shared Function Load(ByVal reader As SqliteDataReader, ByVal table As DataTable) As Integer
            Dim targets(reader.FieldCount - 1) As DataColumn
            For i As Integer = 0 To reader.FieldCount - 1
                Dim name As String = reader.GetName(i)
                If name = "" Then name = "Column" & (i + 1).ToString()
                Dim column As DataColumn = table.Columns(name)
                If column Is Nothing OrElse Array.IndexOf(targets, column) >= 0 Then
                    Dim unique As String = name
                    Dim n As Integer = 1
                    Do While table.Columns.Contains(unique)
                        unique = name & n.ToString()
                        n += 1
                    Loop
                    column = table.Columns.Add(unique, reader.GetFieldType(i))
                End If
                targets(i) = column
            Next
            Dim count As Integer = 0
            table.BeginLoadData()
            Try
                Do While reader.Read()
                    Dim row As DataRow = table.NewRow()
                    For i As Integer = 0 To targets.Length - 1
                        row(targets(i)) = reader.GetValue(i)
                    Next
                    table.Rows.Add(row)
                    row.AcceptChanges()
                    count += 1
                Loop
            Finally
                table.EndLoadData()
            End Try
            Return count
        End Function

    End Class

End Namespace
