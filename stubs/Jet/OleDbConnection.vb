' Stand-in for System.Data.OleDb.OleDbConnection with the Microsoft.Jet.OLEDB.4.0 provider.
' Mono's System.Data.OleDb is not implemented, so this type (compiled into VeldeTor, where a type
' in source wins over System.Data's) opens the file named by "Data Source" as an SQLite database
' through Mono.Data.Sqlite. Provider and "Jet OLEDB:Database Password" are ignored.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection

        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = If(connectionString, "")
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If State = ConnectionState.Open Then
                    Throw New InvalidOperationException("The ConnectionString property cannot be changed while the connection is open.")
                End If
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                If _sqlite IsNot Nothing AndAlso _sqlite.State = ConnectionState.Open Then
                    Return ConnectionState.Open
                End If
                Return ConnectionState.Closed
            End Get
        End Property

        ''' <summary>
        ''' Opens the database file. A closed object may be opened again. Like Jet, a missing file is
        ''' refused (never created), and so is a file that is not an SQLite database.
        ''' </summary>
        Public Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            If _connectionString.Trim() = "" Then
                Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            End If

            Dim parts As New DbConnectionStringBuilder()
            parts.ConnectionString = _connectionString
            Dim source As Object = Nothing
            If Not parts.TryGetValue("Data Source", source) OrElse CStr(source).Trim() = "" Then
                Throw New OleDbException("The Microsoft Jet database engine cannot open the file ''. No Data Source is given.")
            End If
            Dim dataSource As String = CStr(source).Trim()
            ' Mono.Data.Sqlite opens the file natively, which MONO_IOMAP does not cover.
            Dim filePath As String = dataSource.Replace("\"c, "/"c)
            If Not File.Exists(filePath) Then
                Throw New OleDbException("The Microsoft Jet database engine cannot open the file '" & dataSource & "'. The file does not exist.")
            End If

            Dim settings As New SqliteConnectionStringBuilder()
            settings.DataSource = filePath
            settings.FailIfMissing = True
            Dim cn As New SqliteConnection(settings.ToString())
            Try
                cn.Open()
                ' SQLite reads the file only on first use: read the schema now so that a file of
                ' another format is refused here, as Jet refuses it on Open.
                Using probe As New SqliteCommand("SELECT count(*) FROM sqlite_master", cn)
                    probe.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                cn.Dispose()
                Throw New OleDbException("The Microsoft Jet database engine cannot open the file '" & dataSource & "'. " & JetSql.SqliteMessage(ex))
            End Try
            _sqlite = cn
        End Sub

        ''' <summary>Closes the connection; closing a closed connection does nothing.</summary>
        Public Sub Close()
            If _sqlite IsNot Nothing Then
                _sqlite.Close()
                _sqlite.Dispose()
                _sqlite = Nothing
            End If
        End Sub

        Public Sub Dispose()
            Close()
        End Sub

        ''' <summary>Begins a local transaction on the open connection.</summary>
        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(OpenSqlite("BeginTransaction").BeginTransaction())
        End Function

        ''' <summary>The open SQLite connection; throws as OleDb does when it is not open.</summary>
        Friend Function OpenSqlite(ByVal method As String) As SqliteConnection
            If State <> ConnectionState.Open Then
                Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Return _sqlite
        End Function

    End Class

End Namespace
