Imports System.IO
Imports System.Net

Namespace GalreRenUpdate
    Public Class Updater
        'Fetches the new version from the link of the update service and starts it.
        Public Shared Function Update(ByVal strLink As String) As Boolean
            Try
                Dim strSetupFile As String = Path.Combine(Path.GetTempPath, Path.GetFileName(New Uri(strLink).LocalPath))
                Dim objWebClient As New WebClient
                objWebClient.DownloadFile(strLink, strSetupFile)
                Process.Start(strSetupFile)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
