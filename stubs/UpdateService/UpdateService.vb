' Stand-in for the vendor's update service (the productversion API that clsAutoUpdate reads) and
' for its download address (the new version's setup, chromedriver.exe): a small HTTP server on
' loopback that serves one folder.
'   UpdateService.exe <port> <folder>
' /api/productversion?productname=…&type=… answers the JSON shape of clsUpdateDetails.vb from
' <folder>\product.txt (Key=Value lines: Version, ProductLink = a file in the folder, and any
' UpdateDetsils member such as ChangesInVersion); with no product.txt, Status_cd is "0".
' Any other path is a file of the folder.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Newtonsoft.Json

Public Module UpdateService

    Sub Main(ByVal args As String())
        Console.WriteLine("Update service on " & Start(CInt(args(0)), args(1)))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Serves strFolder on the port (0 takes a free one); returns the server's address.
    Public Function Start(ByVal intPort As Integer, ByVal strFolder As String) As String
        If intPort = 0 Then
            Dim tcp As New TcpListener(IPAddress.Loopback, 0)
            tcp.Start()
            intPort = CType(tcp.LocalEndpoint, IPEndPoint).Port
            tcp.Stop()
        End If
        Dim strPrefix = "http://127.0.0.1:" & intPort & "/"
        Dim listener As New HttpListener
        listener.Prefixes.Add(strPrefix)
        listener.Start()
        Dim thr As New Threading.Thread(Sub()
                                           While True
                                               Dim ctx = listener.GetContext()
                                               Try
                                                   Answer(ctx, strPrefix, strFolder)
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

    Private Sub Answer(ByVal ctx As HttpListenerContext, ByVal strPrefix As String, ByVal strFolder As String)
        Dim strPath = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).Trim("/"c)
        Console.WriteLine("GET " & ctx.Request.Url.PathAndQuery)
        Dim bytes As Byte()
        If strPath.EndsWith("api/productversion", StringComparison.OrdinalIgnoreCase) Then
            bytes = Encoding.UTF8.GetBytes(ProductVersion(ctx.Request.QueryString("productname"), ctx.Request.QueryString("type"), strPrefix, strFolder))
            ctx.Response.ContentType = "application/json"
        Else
            Dim strFile = Path.Combine(strFolder, strPath)
            If Not File.Exists(strFile) Then
                ctx.Response.StatusCode = 404
                Return
            End If
            bytes = File.ReadAllBytes(strFile)
        End If
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Private Function ProductVersion(ByVal strProduct As String, ByVal strType As String, ByVal strPrefix As String, ByVal strFolder As String) As String
        Dim strFile = Path.Combine(strFolder, "product.txt")
        If Not File.Exists(strFile) Then Return JsonConvert.SerializeObject(New With {.Status_cd = "0", .Data = ""})
        Dim dicProduct As New Dictionary(Of String, String)
        Dim dicDetails As New Dictionary(Of String, String)
        For Each strLine In File.ReadAllLines(strFile)
            Dim i = strLine.IndexOf("="c)
            If i <= 0 Then Continue For
            Dim strKey = strLine.Substring(0, i).Trim, strValue = strLine.Substring(i + 1).Trim
            If strKey = "Version" Or strKey = "ProductLink" Then dicProduct(strKey) = strValue Else dicDetails(strKey) = strValue
        Next
        dicDetails("CurrentSoftwareVersion") = dicProduct("Version")
        Dim objLink = New With {.Id = 1, .ProductName = strProduct, .ProductLink = strPrefix & Uri.EscapeDataString(dicProduct("ProductLink")),
                                .Type = strType, .Version = dicProduct("Version"), .NotifyEMail = "", .UpdateDetails = JsonConvert.SerializeObject(dicDetails)}
        Return JsonConvert.SerializeObject(New With {.Status_cd = "1", .Data = JsonConvert.SerializeObject(objLink)})
    End Function
End Module
