' Stand-in for System.Data.OleDb.OleDbCommandBuilder (Jet OLE DB provider over SQLite). Made on a
' data adapter, it lets the adapter's Update write rows to the one table its select names: an
' INSERT for an Added row, an UPDATE keyed on the table's primary key for a Modified row. A single
' INTEGER PRIMARY KEY is the auto-number (Jet's AutoNumber): SQLite gives it on INSERT.
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            adapter.Builder = Me
        End Sub

        Friend Class TargetTable
            Public Name As String
            Public Columns As List(Of JetSql.TableColumn)
            Public Keys As New List(Of JetSql.TableColumn)
            Public AutoNumber As JetSql.TableColumn
        End Class

        ''' <summary>The base table of the adapter's select, with its columns and key.</summary>
        Friend Function Target(ByVal selectSql As String, ByVal cn As SqliteConnection) As TargetTable
            Dim markers As Integer
            Dim sql As String = JetSql.Translate(selectSql, markers)
            Dim m As Match = Regex.Match(sql, "\bFROM\s+(\[[^\]]+\]|\w+)\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success OrElse m.Groups(2).Value.StartsWith(",") OrElse Regex.IsMatch(m.Groups(2).Value, "\bJOIN\b", RegexOptions.IgnoreCase) Then
                Throw New InvalidOperationException("Dynamic SQL generation is supported only for a select from a single base table.")
            End If
            Dim t As New TargetTable With {.Name = m.Groups(1).Value.Trim("["c, "]"c)}
            t.Columns = JetSql.Columns(t.Name, cn)
            If t.Columns.Count = 0 Then Throw New OleDbException("No such table: " & t.Name)
            For Each col As JetSql.TableColumn In t.Columns
                If col.KeyPosition > 0 Then t.Keys.Add(col)
            Next
            If t.Keys.Count = 1 AndAlso t.Keys(0).DeclaredType.Trim().ToUpperInvariant() = "INTEGER" Then
                t.AutoNumber = t.Keys(0)
            End If
            Return t
        End Function

        ''' <summary>Writes one Added or Modified row of the table the adapter filled.</summary>
        Friend Sub WriteRow(ByVal t As TargetTable, ByVal row As DataRow, ByVal cn As SqliteConnection)
            Dim cols As New List(Of KeyValuePair(Of JetSql.TableColumn, DataColumn))
            For Each col As JetSql.TableColumn In t.Columns
                If col IsNot t.AutoNumber AndAlso row.Table.Columns.Contains(col.Name) Then
                    cols.Add(New KeyValuePair(Of JetSql.TableColumn, DataColumn)(col, row.Table.Columns(col.Name)))
                End If
            Next
            Using cmd As New SqliteCommand("", cn)
                Dim sql As New StringBuilder()
                Select Case row.RowState
                    Case DataRowState.Added
                        Dim values As New StringBuilder()
                        sql.Append("INSERT INTO [").Append(t.Name).Append("] (")
                        For i As Integer = 0 To cols.Count - 1
                            If i > 0 Then sql.Append(", ") : values.Append(", ")
                            sql.Append("[").Append(cols(i).Key.Name).Append("]")
                            values.Append(AddValue(cmd, row(cols(i).Value)))
                        Next
                        If cols.Count = 0 Then
                            sql.Length -= 2
                            sql.Append(" DEFAULT VALUES")
                        Else
                            sql.Append(") VALUES (").Append(values.ToString()).Append(")")
                        End If
                    Case DataRowState.Modified
                        If t.Keys.Count = 0 Then
                            Throw New InvalidOperationException("Dynamic SQL generation for the UpdateCommand is not supported against a table without a primary key (" & t.Name & ").")
                        End If
                        sql.Append("UPDATE [").Append(t.Name).Append("] SET ")
                        For i As Integer = 0 To cols.Count - 1
                            If i > 0 Then sql.Append(", ")
                            sql.Append("[").Append(cols(i).Key.Name).Append("] = ").Append(AddValue(cmd, row(cols(i).Value)))
                        Next
                        ' The WHERE clause matches on the primary key's original values only in
                        ' this stub, unlike OleDbCommandBuilder, whose default
                        ' ConflictOption.CompareAllSearchableValues also compares the original
                        ' values of the other searchable columns.
                        sql.Append(" WHERE ")
                        For i As Integer = 0 To t.Keys.Count - 1
                            If Not row.Table.Columns.Contains(t.Keys(i).Name) Then
                                Throw New InvalidOperationException("Dynamic SQL generation for the UpdateCommand needs the key column " & t.Keys(i).Name & " in the select.")
                            End If
                            If i > 0 Then sql.Append(" AND ")
                            sql.Append("[").Append(t.Keys(i).Name).Append("] = ").Append(AddValue(cmd, row(t.Keys(i).Name, DataRowVersion.Original)))
                        Next
                    ' Deleted rows are refused here, unlike OleDbCommandBuilder, which also
                    ' generates a DELETE command keyed on the row's original values.
                    Case Else
                        Throw New NotSupportedException("Update writes Added and Modified rows only; this row is " & row.RowState.ToString() & ".")
                End Select
                cmd.CommandText = sql.ToString()
                If cmd.ExecuteNonQuery() = 0 Then
                    Throw New DBConcurrencyException("Concurrency violation: the UpdateCommand affected 0 of the expected 1 records.")
                End If
            End Using
        End Sub

        Private Shared Function AddValue(ByVal cmd As SqliteCommand, ByVal value As Object) As String
            Dim name As String = "@p" & cmd.Parameters.Count.ToString()
            cmd.Parameters.Add(New SqliteParameter(name, If(value, DBNull.Value)))
            Return name
        End Function

    End Class

End Namespace
