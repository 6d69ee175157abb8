' Stand-in for System.Data.OleDb.OleDbDataReader (Jet OLE DB provider over SQLite): a forward-only
' reader over an SQLite query. Fields are read by position or by name (either case); NULL comes
' back as DBNull.Value.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader

        Private ReadOnly _command As SqliteCommand
        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(ByVal command As SqliteCommand, ByVal reader As SqliteDataReader)
            _command = command
            _reader = reader
        End Sub

        Friend ReadOnly Property Source As SqliteDataReader
            Get
                Return _reader
            End Get
        End Property

        Public Function Read() As Boolean
            Try
                Return _reader.Read()
            Catch ex As SqliteException
                Throw JetSql.ToOleDb(ex)
            End Try
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _reader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return _reader.GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return _reader.GetValue(_reader.GetOrdinal(name))
            End Get
        End Property

        Public Sub Close()
            If Not _reader.IsClosed Then _reader.Close()
            _command.Dispose()
        End Sub

    End Class

End Namespace
