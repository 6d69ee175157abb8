' Stand-in for System.Data.OleDb.OleDbTransaction (Jet OLE DB provider over SQLite). VeldeTor names
' it only as a parameter type (Connect.Getsqlvalue) and never begins a transaction, so the stand-in
' has no members and no public constructor.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbTransaction

        Private Sub New()
        End Sub

    End Class

End Namespace
