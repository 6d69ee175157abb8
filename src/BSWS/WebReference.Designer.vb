Namespace BSWS

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class BSAcIsDynamicSenderIDRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class BSAcBalanceRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class BSAcBalanceExtRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class BSChangePwdRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public strNewPwd As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String, ByVal strNewPwd As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
            Me.strNewPwd = strNewPwd
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class SubmitSMSRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public strPhNo As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public strText As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)>  _
        Public strSchedule As String

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public intRetryMin As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public strSenderID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public strSenderNo As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
            Me.strPhNo = strPhNo
            Me.strText = strText
            Me.strSchedule = strSchedule
            Me.intRetryMin = intRetryMin
            Me.strSenderID = strSenderID
            Me.strSenderNo = strSenderNo
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class SubmitSMSDLTRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public strPhNo As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public strText As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)>  _
        Public strSchedule As String

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public intRetryMin As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public strSenderID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public strSenderNo As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=8)>  _
        Public PE As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=9)>  _
        Public TM As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=10)>  _
        Public TemplateId As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String, ByVal PE As String, ByVal TM As String, ByVal TemplateId As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
            Me.strPhNo = strPhNo
            Me.strText = strText
            Me.strSchedule = strSchedule
            Me.intRetryMin = intRetryMin
            Me.strSenderID = strSenderID
            Me.strSenderNo = strSenderNo
            Me.PE = PE
            Me.TM = TM
            Me.TemplateId = TemplateId
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Public Class SubmitSMSIRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public strID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)>  _
        Public strPwd As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=2)>  _
        Public strPhNo As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)>  _
        Public strText As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=4)>  _
        Public strSchedule As String

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public intRetryMin As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=6)>  _
        Public strSenderID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)>  _
        Public strSenderNo As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=8)>  _
        Public strSubInterface As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=9)>  _
        Public PE As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=10)>  _
        Public TM As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=11)>  _
        Public TemplateId As String

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String, ByVal strSubInterface As String, ByVal PE As String, ByVal TM As String, ByVal TemplateId As String)
            MyBase.New
            Me.strID = strID
            Me.strPwd = strPwd
            Me.strPhNo = strPhNo
            Me.strText = strText
            Me.strSchedule = strSchedule
            Me.intRetryMin = intRetryMin
            Me.strSenderID = strSenderID
            Me.strSenderNo = strSenderNo
            Me.strSubInterface = strSubInterface
            Me.PE = PE
            Me.TM = TM
            Me.TemplateId = TemplateId
        End Sub
    End Class

End Namespace
