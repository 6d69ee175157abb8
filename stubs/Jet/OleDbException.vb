' Stand-in for System.Data.OleDb.OleDbException (Jet OLE DB provider over SQLite): the error the
' stand-in raises for a file it cannot open, a missing parameter or an SQLite error. It derives
' from DbException, so Visual Basic's Err.Number is 5 and Err.Description is the message.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

End Namespace
