''' <summary>
''' Hosts an ActiveX control through AxHost, raises Initialized once AttachInterfaces runs, and
''' exposes the underlying control object from GetOcx as ActiveXInstance.
''' </summary>
Friend Class RawWebBrowser
    Inherits AxHost

    Public Sub New()
        MyBase.New("8856f961-340a-11d0-a96b-00c04fd705a2")
    End Sub

    Public Event Initialized(ByVal sender As Object, ByVal e As EventArgs)
    Protected Overrides Sub AttachInterfaces()
        RaiseEvent Initialized(Me, New EventArgs())
    End Sub

    Public ReadOnly Property ActiveXInstance() As Object
        Get
            Return GetOcx()
        End Get
    End Property

End Class
