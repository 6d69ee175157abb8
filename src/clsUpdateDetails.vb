Imports Newtonsoft.Json

''' <summary>
''' One product entry as read or written with Newtonsoft.Json; property names map to JSON keys.
''' </summary>
Public Class DownloadProductLink
    Public Property Id As Integer
    Public Property ProductName As String
    Public Property ProductLink As String
    Public Property Type As String
    Public Property Version As String
    Public Property NotifyEMail As String
    ''' <summary>
    ''' NullValueHandling.Ignore omits this key when the value is Nothing on serializing, and
    ''' ignores a null for it on reading.
    ''' </summary>
    <JsonPropertyAttribute(NullValueHandling:=NullValueHandling.Ignore)>
    Public Property UpdateDetails As String

End Class

Public Class UpdateDetsils

    Public Property CurrentSoftwareVersion As String

    Public Property ChangesInVersion As String

    Public Property NotificationLink As String

    Public Property NotificationMsg As String

    Public Property BlockLicense As String

    Public Property NewChangeLink As String

    Public Property DefaultMsg As String

End Class

''' <summary>
''' Status code and payload, both held as strings.
''' </summary>
Public Class APIResp
    Public Property Status_cd As String
    Public Property Data As String

End Class
