' Part of the stand-in for the Jet OLE DB provider (System.Data.OleDb over SQLite): turns the Jet
' SQL that VeldeTor sends into SQLite SQL, binds OleDb parameters by position, and turns SQLite
' errors into OleDbException texts.
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Builds an SQLite command for a Jet statement on an open connection. Each marker (? or
        ''' @name) takes the parameter at its own position, whatever its name, as in OleDb; surplus
        ''' parameters are ignored and a missing one is an error.
        ''' </summary>
        Friend Shared Function Prepare(ByVal sql As String, ByVal parameters As OleDbParameterCollection, ByVal cn As SqliteConnection) As SqliteCommand
            Dim markers As Integer = 0
            Dim text As String = Translate(sql, markers)
            If parameters Is Nothing OrElse parameters.Count < markers Then
                Throw New OleDbException("No value given for one or more required parameters.")
            End If
            Dim cmd As New SqliteCommand(text, cn)
            For i As Integer = 0 To markers - 1
                Dim value As Object = parameters(i).Value
                cmd.Parameters.Add(New SqliteParameter("@p" & i.ToString(), If(value, DBNull.Value)))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Rewrites one Jet statement: parameter markers become @p0, @p1, ...; trailing ";" and
        ''' blanks go; in CREATE/ALTER TABLE the Jet types COUNTER, Memo and Text(n) become SQLite
        ''' ones. String literals and [bracketed names] are copied unchanged (SQLite reads both).
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByRef markers As Integer) As String
            Dim body As String = If(sql, "").Trim()
            Do While body.EndsWith(";")
                body = body.Substring(0, body.Length - 1).TrimEnd()
            Loop
            Dim isDdl As Boolean = Regex.IsMatch(body, "^(CREATE|ALTER)\s+TABLE\b", RegexOptions.IgnoreCase)

            Dim result As New StringBuilder()
            Dim plain As New StringBuilder()
            markers = 0
            Dim i As Integer = 0
            Do While i < body.Length
                Dim c As Char = body(i)
                If c = "'"c OrElse c = "["c Then
                    result.Append(PlainSql(plain.ToString(), isDdl))
                    plain.Clear()
                    Dim close As Char = If(c = "'"c, "'"c, "]"c)
                    Dim j As Integer = i + 1
                    Do While j < body.Length
                        If body(j) = close Then
                            ' A doubled quote inside a literal is one quote, not the end.
                            If close = "'"c AndAlso j + 1 < body.Length AndAlso body(j + 1) = "'"c Then
                                j += 2
                                Continue Do
                            End If
                            Exit Do
                        End If
                        j += 1
                    Loop
                    j = Math.Min(j, body.Length - 1)
                    result.Append(body, i, j - i + 1)
                    i = j + 1
                ElseIf c = "?"c OrElse (c = "@"c AndAlso i + 1 < body.Length AndAlso IsNameChar(body(i + 1))) Then
                    result.Append(PlainSql(plain.ToString(), isDdl))
                    plain.Clear()
                    result.Append("@p").Append(markers)
                    markers += 1
                    i += 1
                    If c = "@"c Then
                        Do While i < body.Length AndAlso IsNameChar(body(i))
                            i += 1
                        Loop
                    End If
                Else
                    plain.Append(c)
                    i += 1
                End If
            Loop
            result.Append(PlainSql(plain.ToString(), isDdl))
            Return result.ToString()
        End Function

        Private Shared Function IsNameChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c
        End Function

        Private Shared Function PlainSql(ByVal part As String, ByVal isDdl As Boolean) As String
            If Not isDdl Then Return part
            part = Regex.Replace(part, "\bCOUNTER\b", "INTEGER PRIMARY KEY", RegexOptions.IgnoreCase)
            part = Regex.Replace(part, "\bMemo\b", "TEXT", RegexOptions.IgnoreCase)
            part = Regex.Replace(part, "\bText\s*\(\s*\d+\s*\)", "TEXT", RegexOptions.IgnoreCase)
            Return part
        End Function

        ''' <summary>
        ''' Jet's ALTER TABLE t ALTER COLUMN c type, which SQLite lacks. SQLite keeps no lengths, so
        ''' a change that keeps the column's type (e.g. Text to Text(200)) is already in place and
        ''' succeeds; any other change is refused. Returns False when sql is not such a statement.
        ''' </summary>
        Friend Shared Function TryAlterColumn(ByVal sql As String, ByVal cn As SqliteConnection) As Boolean
            Dim m As Match = Regex.Match(If(sql, "").Trim().TrimEnd(";"c), "^ALTER\s+TABLE\s+(\[[^\]]+\]|\w+)\s+ALTER\s+COLUMN\s+(\[[^\]]+\]|\w+)\s+(.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Return False
            Dim table As String = m.Groups(1).Value.Trim("["c, "]"c)
            Dim column As String = m.Groups(2).Value.Trim("["c, "]"c)
            Dim newType As String = PlainSql(m.Groups(3).Value, True)
            For Each col As TableColumn In Columns(table, cn)
                If String.Equals(col.Name, column, StringComparison.OrdinalIgnoreCase) Then
                    If Affinity(col.DeclaredType) = Affinity(newType) Then Return True
                    Throw New OleDbException("Cannot change the type of column '" & column & "' of table '" & table & "' to " & m.Groups(3).Value.Trim() & ": SQLite keeps the declared type.")
                End If
            Next
            Throw New OleDbException("No such column in table '" & table & "': " & column)
        End Function

        ' SQLite's rule for the type affinity of a declared column type.
        Private Shared Function Affinity(ByVal declared As String) As String
            Dim t As String = declared.ToUpperInvariant()
            If t.Contains("INT") Then Return "INTEGER"
            If t.Contains("CHAR") OrElse t.Contains("CLOB") OrElse t.Contains("TEXT") Then Return "TEXT"
            If t.Trim() = "" OrElse t.Contains("BLOB") Then Return "BLOB"
            If t.Contains("REAL") OrElse t.Contains("FLOA") OrElse t.Contains("DOUB") Then Return "REAL"
            Return "NUMERIC"
        End Function

        Friend Class TableColumn
            Public Name As String
            Public DeclaredType As String
            Public KeyPosition As Integer
        End Class

        ''' <summary>The columns of a table, from PRAGMA table_info; empty when there is no such table.</summary>
        Friend Shared Function Columns(ByVal table As String, ByVal cn As SqliteConnection) As List(Of TableColumn)
            Dim list As New List(Of TableColumn)
            Using cmd As New SqliteCommand("PRAGMA table_info([" & table & "])", cn)
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    Do While rd.Read()
                        list.Add(New TableColumn With {.Name = CStr(rd("name")), .DeclaredType = If(TypeOf rd("type") Is DBNull, "", CStr(rd("type"))), .KeyPosition = CInt(rd("pk"))})
                    Loop
                End Using
            End Using
            Return list
        End Function

        ''' <summary>The message SQLite gave, without Mono's "SQLite error" first line.</summary>
        Friend Shared Function SqliteMessage(ByVal ex As SqliteException) As String
            Dim lines() As String = ex.Message.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If lines.Length > 1 Then Return String.Join(" ", lines, 1, lines.Length - 1)
            Return ex.Message
        End Function

        ''' <summary>
        ''' The OleDbException for an SQLite error. "duplicate column name: X" keeps its text with a
        ''' capital D, which Connect.RunSql looks for.
        ''' </summary>
        Friend Shared Function ToOleDb(ByVal ex As SqliteException) As OleDbException
            Dim message As String = SqliteMessage(ex)
            If message.StartsWith("duplicate column name", StringComparison.OrdinalIgnoreCase) Then
                message = "Duplicate column name" & message.Substring("duplicate column name".Length)
            End If
            Return New OleDbException(message, ex)
        End Function

    End Class

End Namespace
