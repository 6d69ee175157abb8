' Stand-in for the SMS gateway's SOAP service (namespace http://businesssms.co.in/) that
' VeldeTor.BSWS.BSWSSoapClient calls: a small SOAP 1.1 server on loopback with one account.
'   BSWSGateway.exe <port> <id> <password> <credits>
' It answers the 7 operations of the BSWSSoap contract. Each <Op>Result holds a <Result>
' element: <Status> is "OK" or the refusal ("Invalid login", "No credits", "Invalid number"),
' and then what the call asks for: the balance, whether sender IDs may be chosen freely, or the
' IDs of the messages taken, one per number, each costing one credit. Taken messages are
' printed.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Public Module BSWSGateway
    Private Const NS As String = "http://businesssms.co.in/"
    Private strID, strPwd As String
    Private intCredits, intSent As Integer

    Sub Main(ByVal args As String())
        Console.WriteLine("SMS gateway on " & Start(CInt(args(0)), args(1), args(2), CInt(args(3))))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Serves the account on the port; returns the server's address.
    Public Function Start(ByVal intPort As Integer, ByVal strAccount As String, ByVal strPassword As String, ByVal intBalance As Integer) As String
        strID = strAccount : strPwd = strPassword : intCredits = intBalance : intSent = 0
        Dim strPrefix = "http://127.0.0.1:" & intPort & "/"
        Dim listener As New HttpListener
        listener.Prefixes.Add(strPrefix)
        listener.Start()
        Dim thr As New Threading.Thread(Sub()
                                           While True
                                               Dim ctx = listener.GetContext()
                                               Try
                                                   Answer(ctx)
                                               Catch ex As Exception
                                                   ctx.Response.StatusCode = 500
                                               End Try
                                               ctx.Response.Close()
                                           End While
                                       End Sub)
        thr.IsBackground = True
        thr.Start()
        Return strPrefix
    End Function

    Private Sub Answer(ByVal ctx As HttpListenerContext)
        Dim doc As New XmlDocument
        doc.Load(ctx.Request.InputStream)
        Dim nsm As New XmlNamespaceManager(doc.NameTable)
        nsm.AddNamespace("s", "http://schemas.xmlsoap.org/soap/envelope/")
        Dim elOp = CType(doc.SelectSingleNode("/s:Envelope/s:Body/*", nsm), XmlElement)
        Dim dicArgs As New Dictionary(Of String, String)
        For Each el In elOp.ChildNodes.OfType(Of XmlElement)()
            dicArgs(el.LocalName) = el.InnerText
        Next
        Dim strResult = "<Result>" & Run(elOp.LocalName, dicArgs) & "</Result>"
        Dim strReply = "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body>" &
            "<" & elOp.LocalName & "Response xmlns=""" & NS & """><" & elOp.LocalName & "Result>" & strResult &
            "</" & elOp.LocalName & "Result></" & elOp.LocalName & "Response></s:Body></s:Envelope>"
        Dim bytes = Encoding.UTF8.GetBytes(strReply)
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Private Function Arg(ByVal dicArgs As Dictionary(Of String, String), ByVal strName As String) As String
        Return If(dicArgs.ContainsKey(strName), dicArgs(strName), "")
    End Function

    ' Runs one operation on the account; returns the Result's inner XML.
    Private Function Run(ByVal strOp As String, ByVal dicArgs As Dictionary(Of String, String)) As String
        If Arg(dicArgs, "strID") <> strID Or Arg(dicArgs, "strPwd") <> strPwd Then Return Status("Invalid login")
        Select Case strOp
            Case "BSAcIsDynamicSenderID"
                Return Status("OK") & "<DynamicSenderID>Yes</DynamicSenderID>"
            Case "BSAcBalance"
                Return Status("OK") & "<Balance>" & intCredits & "</Balance>"
            Case "BSAcBalanceExt"
                Return Status("OK") & "<Balance>" & intCredits & "</Balance><Sent>" & intSent & "</Sent>"
            Case "BSChangePwd"
                If Arg(dicArgs, "strNewPwd") = "" Then Return Status("Invalid password")
                strPwd = Arg(dicArgs, "strNewPwd")
                Return Status("OK")
            Case "SubmitSMS", "SubmitSMSDLT", "SubmitSMSI"
                Dim arrNumbers = Arg(dicArgs, "strPhNo").Split(","c).Select(Function(n) n.Trim).ToArray
                If arrNumbers.Any(Function(n) n.Length <> 10 Or Not n.All(AddressOf Char.IsDigit)) Then Return Status("Invalid number")
                If arrNumbers.Length > intCredits Then Return Status("No credits")
                Dim sb As New StringBuilder(Status("OK"))
                For Each strNumber In arrNumbers
                    intCredits -= 1 : intSent += 1
                    sb.Append("<MsgID>" & intSent & "</MsgID>")
                    Console.WriteLine(strOp & " #" & intSent & " to " & strNumber & " from " & Arg(dicArgs, "strSenderID") & " (template " & Arg(dicArgs, "TemplateId") & "): " & Arg(dicArgs, "strText"))
                Next
                Return sb.ToString
        End Select
        Return Status("Unknown operation")
    End Function

    Private Function Status(ByVal strStatus As String) As String
        Return "<Status>" & Global.System.Security.SecurityElement.Escape(strStatus) & "</Status>"
    End Function
End Module
