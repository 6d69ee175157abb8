' Stand-in for the vendor licence library (CISPLLicense). It grants no licence: its licence
' service refuses every request without going on the network, it decrypts no licence text,
' and it makes no keys. The program therefore runs unlicensed, as the demo version. The site
' key it gives is derived from this machine's name.
Imports System.Security.Cryptography
Imports System.Text

Namespace CISPLLicense

    Public Class LicenseKey
        ''' <summary>
        ''' This machine's site key: five groups of four hex digits taken from the hash of the
        ''' upper-case machine name, so the same machine always gets the same key.
        ''' </summary>
        Public Shared Function GetServerBoundSiteKey() As String
            Dim hash As String = TPCrypto.GetHashKey(Environment.MachineName.ToUpperInvariant())
            Dim groups(4) As String
            For i As Integer = 0 To 4
                groups(i) = hash.Substring(i * 4, 4)
            Next
            Return String.Join("-", groups)
        End Function
    End Class

    Public Class TPCrypto
        ''' <summary>
        ''' Would decrypt licence text with a site key. The stand-in holds no licence keys, so
        ''' text that is not Base64 fails as malformed and any other text fails as a wrong key.
        ''' </summary>
        Public Shared Function AesDecryptBase64ToUTF8(ByVal cipherBase64 As String, ByVal key As String) As String
            If String.IsNullOrEmpty(key) Then Throw New ArgumentException("No site key was given to decrypt the licence.", "key")
            Dim cipher As Byte() = Convert.FromBase64String(If(cipherBase64, ""))
            Throw New CryptographicException("The licence (" & cipher.Length & " bytes) cannot be decrypted with site key " & key & ": this copy holds no licence keys and runs as the demo version.")
        End Function

        ''' <summary>The SHA-256 hash of the text, as 64 upper-case hex digits.</summary>
        Public Shared Function GetHashKey(ByVal value As String) As String
            Using sha As SHA256 = SHA256.Create()
                Dim digest As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(If(value, "")))
                Dim hex As New StringBuilder(digest.Length * 2)
                For Each b As Byte In digest
                    hex.Append(b.ToString("X2"))
                Next
                Return hex.ToString()
            End Using
        End Function
    End Class

    ''' <summary>A decrypted licence: product name, licence year, location and flags.</summary>
    Public Class LicenseDetailsV2
        Public Property PN As String
        Public Property Ver As String
        Public Property LO As String
        Public Property IsLicenseBlocked As Boolean
        Public Property IsMultiuser As Boolean
    End Class

    ''' <summary>A registration as the licence service or an exported licence file gives it.</summary>
    Public Class RegistrationDetails
        Public Property UserId As String
        Public Property UserPassword As String
        Public Property EncLicDetail As String
    End Class

    ''' <summary>The answer of the licence service.</summary>
    Public Class TxnResp
        Public Property IsSuccess As Boolean
        Public Property ErrorCode As String = ""
        Public Property TxnOutcome As String = ""
    End Class

    ''' <summary>An answer that carries a result object when it succeeds.</summary>
    Public Class TxnResp(Of T)
        Inherits TxnResp
        Public Property RespObj As T
    End Class

    ''' <summary>
    ''' The licence service. This copy has none to reach: every request is refused, after the
    ''' same checks of the caller's input that the service makes first.
    ''' </summary>
    Public Class RegistrationApi

        Public Shared Function GetLicenseByTPCRN(ByVal tpcrn As String, ByVal siteKey As String, ByVal location As String, ByVal productName As String, ByVal machineName As String, ByVal isCloudDB As Boolean) As TxnResp(Of RegistrationDetails)
            Dim resp As New TxnResp(Of RegistrationDetails)
            If String.IsNullOrWhiteSpace(tpcrn) Then
                Refuse(resp, "NO-TPCRN", "No customer number (TPCRN) was given.")
            ElseIf String.IsNullOrWhiteSpace(siteKey) Then
                Refuse(resp, "NO-SITEKEY", "No site key was given.")
            Else
                Refuse(resp, "NO-SERVER", NoServer("customer " & tpcrn, productName))
            End If
            Return resp
        End Function

        Public Shared Function GetLicenseByUserID(ByVal userId As String, ByVal password As String, ByVal siteKey As String, ByVal location As String, ByVal productName As String, ByVal hasOffline As Boolean, ByVal siteKeyMachineName As String) As TxnResp(Of RegistrationDetails)
            Dim resp As New TxnResp(Of RegistrationDetails)
            If Not CheckUser(resp, userId, password) Then Return resp
            If String.IsNullOrWhiteSpace(siteKey) Then
                Refuse(resp, "NO-SITEKEY", "No site key was given.")
            Else
                Refuse(resp, "NO-SERVER", NoServer("user " & userId, productName))
            End If
            Return resp
        End Function

        Public Shared Function SurrenderLicense(ByVal userId As String, ByVal password As String, ByVal productName As String, ByVal siteKey As String, ByVal location As String) As TxnResp
            Dim resp As New TxnResp
            If Not CheckUser(resp, userId, password) Then Return resp
            Refuse(resp, "NO-SERVER", "No licence server: user " & userId & " holds no licence of " & productName & " here to surrender.")
            Return resp
        End Function

        Private Shared Function CheckUser(ByVal resp As TxnResp, ByVal userId As String, ByVal password As String) As Boolean
            If String.IsNullOrWhiteSpace(userId) Then
                Refuse(resp, "NO-USER", "No user ID was given.")
                Return False
            End If
            If String.IsNullOrEmpty(password) Then
                Refuse(resp, "NO-PASSWORD", "No password was given.")
                Return False
            End If
            Return True
        End Function

        Private Shared Function NoServer(ByVal who As String, ByVal productName As String) As String
            Return "No licence server: no licence of " & productName & " for " & who & " can be had, so it runs as the demo version."
        End Function

        Private Shared Sub Refuse(ByVal resp As TxnResp, ByVal code As String, ByVal outcome As String)
            resp.IsSuccess = False
            resp.ErrorCode = code
            resp.TxnOutcome = outcome
        End Sub
    End Class

End Namespace
