' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameterCollection and OleDbParameter (Jet OLE
' DB provider over SQLite). The command text is Jet SQL; JetSql turns it into SQLite SQL and binds
' the parameters by position, as OleDb does.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Implements IDisposable

        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The transaction argument is ignored in this stub, unlike OleDbCommand, which assigns it
        ''' to its Transaction property.
        ''' </summary>
        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
        End Sub

        Public Property CommandText As String = ""

        Public Property Connection As OleDbConnection

        Public Property CommandType As CommandType = CommandType.Text

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>Runs the statement and returns the number of rows it changed.</summary>
        Public Function ExecuteNonQuery() As Integer
            Dim cn As SqliteConnection = OpenSqlite("ExecuteNonQuery")
            Try
                If JetSql.TryAlterColumn(CommandText, cn) Then Return 0
                Using cmd As SqliteCommand = JetSql.Prepare(CommandText, _parameters, cn)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw JetSql.ToOleDb(ex)
            End Try
        End Function

        ''' <summary>Runs a query; the reader stays open on the connection until it is closed.</summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim cn As SqliteConnection = OpenSqlite("ExecuteReader")
            Dim cmd As SqliteCommand = JetSql.Prepare(CommandText, _parameters, cn)
            Try
                Return New OleDbDataReader(cmd, cmd.ExecuteReader())
            Catch ex As SqliteException
                cmd.Dispose()
                Throw JetSql.ToOleDb(ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function OpenSqlite(ByVal method As String) As SqliteConnection
            If Connection Is Nothing Then
                Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            End If
            ' Only text commands run in this stub, unlike OleDbCommand, which also accepts
            ' CommandType.StoredProcedure and CommandType.TableDirect.
            If CommandType <> CommandType.Text Then
                Throw New NotSupportedException("Only CommandType.Text is supported.")
            End If
            Return Connection.OpenSqlite(method)
        End Function

    End Class

    Public NotInheritable Class OleDbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
        End Property

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            _items.Add(p)
            Return p
        End Function

    End Class

    Public NotInheritable Class OleDbParameter

        Public Property ParameterName As String

        Public Property Value As Object

    End Class

End Namespace
