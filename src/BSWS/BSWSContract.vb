' The SMS gateway's SOAP contract that BSWSSoapClient implements and names: the service
' interface, the request and response messages, and the response bodies with their Result
' members. Written in the style of the generated code in WebReference.Designer.vb.
Namespace BSWS

    ''' <summary>
    ''' Exposed to WCF under the configuration name BSWS.BSWSSoap, so a client endpoint in the app
    ''' config selects this contract by that exact string. Renaming the interface leaves that name
    ''' unchanged, but editing the string does not. The Namespace value qualifies the operation and
    ''' message elements on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://businesssms.co.in/", ConfigurationName:="BSWS.BSWSSoap")>  _
    Public Interface BSWSSoap

        ''' <summary>
        ''' Each operation takes and returns one message-contract object, so the SOAP body is
        ''' whatever that object's Body member holds. The Action string is sent as the SOAP action
        ''' and must equal the one the service expects. ReplyAction "*" lets the client accept a
        ''' reply that carries any action value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/BSAcIsDynamicSenderID", ReplyAction:="*")>  _
        Function BSAcIsDynamicSenderID(ByVal request As VeldeTor.BSWS.BSAcIsDynamicSenderIDRequest) As VeldeTor.BSWS.BSAcIsDynamicSenderIDResponse

        ''' <summary>
        ''' A call needs a BSAcBalanceRequest with its Body set. The answer arrives as raw XML in
        ''' Body.BSAcBalanceResult, and the caller must read that XML itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/BSAcBalance", ReplyAction:="*")>  _
        Function BSAcBalance(ByVal request As VeldeTor.BSWS.BSAcBalanceRequest) As VeldeTor.BSWS.BSAcBalanceResponse

        ''' <summary>
        ''' This operation has its own action and its own request and response types. Its request
        ''' cannot go through BSAcBalance, and a BSAcBalance request cannot go through it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/BSAcBalanceExt", ReplyAction:="*")>  _
        Function BSAcBalanceExt(ByVal request As VeldeTor.BSWS.BSAcBalanceExtRequest) As VeldeTor.BSWS.BSAcBalanceExtResponse

        ''' <summary>
        ''' Like the others, the outcome comes back only as an XmlElement, with no typed result
        ''' defined in this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/BSChangePwd", ReplyAction:="*")>  _
        Function BSChangePwd(ByVal request As VeldeTor.BSWS.BSChangePwdRequest) As VeldeTor.BSWS.BSChangePwdResponse

        ''' <summary>
        ''' SubmitSMS, SubmitSMSDLT and SubmitSMSI each have their own action and message pair. The
        ''' method called decides which action header the service sees, so changing only the call
        ''' name while reusing another request type will not compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/SubmitSMS", ReplyAction:="*")>  _
        Function SubmitSMS(ByVal request As VeldeTor.BSWS.SubmitSMSRequest) As VeldeTor.BSWS.SubmitSMSResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/SubmitSMSDLT", ReplyAction:="*")>  _
        Function SubmitSMSDLT(ByVal request As VeldeTor.BSWS.SubmitSMSDLTRequest) As VeldeTor.BSWS.SubmitSMSDLTResponse

        <System.ServiceModel.OperationContractAttribute(Action:="http://businesssms.co.in/SubmitSMSI", ReplyAction:="*")>  _
        Function SubmitSMSI(ByVal request As VeldeTor.BSWS.SubmitSMSIRequest) As VeldeTor.BSWS.SubmitSMSIResponse
    End Interface

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcIsDynamicSenderIDRequest

        ''' <summary>
        ''' With IsWrapped False no extra wrapper element is added, so this member's element,
        ''' BSAcIsDynamicSenderID in the service namespace, is itself the root of the SOAP body.
        ''' Order 0 puts it first, and it is the only body member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcIsDynamicSenderID", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcIsDynamicSenderIDRequestBody

        ''' <summary>
        ''' The parameterless constructor lets WCF create the message when reading it. It also lets
        ''' a caller assign Body later; until then Body is Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Sets Body in one step. Passing Nothing gives a message with no body content.
        ''' </summary>
        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcIsDynamicSenderIDRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcIsDynamicSenderIDResponse

        ''' <summary>
        ''' The reply's body element must be named BSAcIsDynamicSenderIDResponse in the same
        ''' namespace for WCF to read it into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcIsDynamicSenderIDResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcIsDynamicSenderIDResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcIsDynamicSenderIDResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class BSAcIsDynamicSenderIDResponseBody

        ''' <summary>
        ''' The result is held as an untyped XmlElement, so its inner structure is not checked here
        ''' and callers must walk it themselves. EmitDefaultValue False leaves the element out when
        ''' a Nothing value is serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public BSAcIsDynamicSenderIDResult As System.Xml.XmlElement

        ''' <summary>
        ''' Lets a body exist before its result is known, as when WCF fills it while reading a
        ''' reply.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal BSAcIsDynamicSenderIDResult As System.Xml.XmlElement)
            MyBase.New
            Me.BSAcIsDynamicSenderIDResult = BSAcIsDynamicSenderIDResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcBalanceRequest

        ''' <summary>
        ''' The request body element is named after the operation (BSAcBalance), while the response
        ''' element adds "Response". Each request and response pair in this namespace follows that
        ''' pattern.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcBalance", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcBalanceRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcBalanceRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcBalanceResponse

        ''' <summary>
        ''' Follows the operation-plus-"Response" naming. Changing the Name here without a matching
        ''' change on the service side means the reply body is not mapped to this member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcBalanceResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcBalanceResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcBalanceResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class BSAcBalanceResponseBody

        ''' <summary>
        ''' DataMember sets no Name, so the field name BSAcBalanceResult is also the element name
        ''' inside the response body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public BSAcBalanceResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal BSAcBalanceResult As System.Xml.XmlElement)
            MyBase.New
            Me.BSAcBalanceResult = BSAcBalanceResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcBalanceExtRequest

        ''' <summary>
        ''' The body element is BSAcBalanceExt, distinct from BSAcBalance, so the service tells the
        ''' two requests apart by element as well as by action.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcBalanceExt", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcBalanceExtRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcBalanceExtRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSAcBalanceExtResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSAcBalanceExtResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSAcBalanceExtResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSAcBalanceExtResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class BSAcBalanceExtResponseBody

        ''' <summary>
        ''' Renaming this field changes the element name it is bound to, so a reply from the service
        ''' would no longer fill it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public BSAcBalanceExtResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal BSAcBalanceExtResult As System.Xml.XmlElement)
            MyBase.New
            Me.BSAcBalanceExtResult = BSAcBalanceExtResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSChangePwdRequest

        ''' <summary>
        ''' The body root element is BSChangePwd in the service namespace. It must match the name
        ''' the service expects for this action.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSChangePwd", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSChangePwdRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSChangePwdRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class BSChangePwdResponse

        ''' <summary>
        ''' Read from the element BSChangePwdResponse. Body stays as WCF leaves it if the reply uses
        ''' a different name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="BSChangePwdResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.BSChangePwdResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.BSChangePwdResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class BSChangePwdResponseBody

        ''' <summary>
        ''' Same binding rule as the other results: the field name is the element name, and Order 0
        ''' makes it the first member of the body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public BSChangePwdResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal BSChangePwdResult As System.Xml.XmlElement)
            MyBase.New
            Me.BSChangePwdResult = BSChangePwdResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSRequest

        ''' <summary>
        ''' The body element is SubmitSMS. Only the Body object is sent, so every value the service
        ''' needs must be set on it before the call.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMS", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSResponse

        ''' <summary>
        ''' Pairs with the SubmitSMS action. The reply element SubmitSMSResponse carries the
        ''' SubmitSMSResult member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMSResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class SubmitSMSResponseBody

        ''' <summary>
        ''' Whatever the service reports for a submission arrives here as XML. Any status or
        ''' identifier must be read from this element by the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public SubmitSMSResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SubmitSMSResult As System.Xml.XmlElement)
            MyBase.New
            Me.SubmitSMSResult = SubmitSMSResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSDLTRequest

        ''' <summary>
        ''' The body element SubmitSMSDLT differs from SubmitSMS, so this request needs its own
        ''' SubmitSMSDLTRequestBody rather than the plain submit body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMSDLT", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSDLTRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSDLTRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSDLTResponse

        ''' <summary>
        ''' Read only when the reply element is named SubmitSMSDLTResponse in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMSDLTResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSDLTResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSDLTResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class SubmitSMSDLTResponseBody

        ''' <summary>
        ''' Bound to the element SubmitSMSDLTResult, and omitted on output when Nothing because
        ''' EmitDefaultValue is False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public SubmitSMSDLTResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal SubmitSMSDLTResult As System.Xml.XmlElement)
            MyBase.New
            Me.SubmitSMSDLTResult = SubmitSMSDLTResult
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSIRequest

        ''' <summary>
        ''' The body element is SubmitSMSI, with the same single-member, unwrapped layout as the
        ''' other requests.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMSI", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSIRequestBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSIRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>  _
    Partial Public Class SubmitSMSIResponse

        ''' <summary>
        ''' Matches the reply element SubmitSMSIResponse. Its Body holds the SubmitSMSIResult XML.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SubmitSMSIResponse", [Namespace]:="http://businesssms.co.in/", Order:=0)>  _
        Public Body As VeldeTor.BSWS.SubmitSMSIResponseBody

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal Body As VeldeTor.BSWS.SubmitSMSIResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://businesssms.co.in/")>  _
    Partial Public Class SubmitSMSIResponseBody

        ''' <summary>
        ''' Like every result in this contract, it is a raw XmlElement. Callers get no typed fields
        ''' and must handle a missing element as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)>  _
        Public SubmitSMSIResult As System.Xml.XmlElement

        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Sets the result directly, so a response body can be built in code without going through
        ''' the service.
        ''' </summary>
        Public Sub New(ByVal SubmitSMSIResult As System.Xml.XmlElement)
            MyBase.New
            Me.SubmitSMSIResult = SubmitSMSIResult
        End Sub
    End Class

End Namespace
