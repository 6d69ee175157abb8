' Stand-in for System.Data.OleDb.OleDbTransaction (Jet OLE DB provider over SQLite): a local
' transaction on the connection's SQLite database, begun by OleDbConnection.BeginTransaction.
' SQLite runs every command of that connection inside it until Commit or Rollback.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbTransaction

        Private ReadOnly _sqlite As SqliteTransaction

        Friend Sub New(ByVal sqlite As SqliteTransaction)
            _sqlite = sqlite
        End Sub

        Public Sub Commit()
            _sqlite.Commit()
        End Sub

        Public Sub Rollback()
            _sqlite.Rollback()
        End Sub

    End Class

End Namespace
