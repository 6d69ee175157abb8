' Wraps a SOAP service contract in a client proxy built on the WCF ClientBase, so callers can
' reach each remote operation as an ordinary method. Every operation comes in two overloads. The
' message-contract form hands a prepared request object straight to the channel that ClientBase
' owns. The flattened form builds that request and its body from plain arguments, sends it through
' the interface, and unwraps the single result element from the response body. Results come back
' as raw XmlElement values, so callers parse the returned XML themselves. Callers construct the
' proxy, invoke operations and then close or dispose it, as with any ClientBase.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace BSWS
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them, so
    ''' breakpoints placed inside this class are easy to miss while stepping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class BSWSSoapClient
        Inherits System.ServiceModel.ClientBase(Of VeldeTor.BSWS.BSWSSoap)
        Implements VeldeTor.BSWS.BSWSSoap
        
        ''' <summary>
        ''' With no arguments, ClientBase looks up the client endpoint for this contract in the
        ''' application configuration, so construction fails when that lookup finds no usable entry.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects one client endpoint entry by name, which is useful when the configuration lists
        ''' several endpoints for the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding of the named configuration entry but replaces its address with this
        ''' string, which is parsed into an endpoint address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file at all, since the caller supplies both the binding and the
        ''' address in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this overload from default code completion, which steers
        ''' callers toward the flattened overload below.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BSAcIsDynamicSenderID(ByVal request As VeldeTor.BSWS.BSAcIsDynamicSenderIDRequest) As VeldeTor.BSWS.BSAcIsDynamicSenderIDResponse Implements VeldeTor.BSWS.BSWSSoap.BSAcIsDynamicSenderID
            ' The base channel is the proxy's shared connection, and every message-contract
            ' overload in this class sends through it.
            Return MyBase.Channel.BSAcIsDynamicSenderID(request)
        End Function
        
        ''' <summary>
        ''' Copies the two credential strings into a new request body unchanged, with no trimming or
        ''' null checks, so whatever the caller passes is serialized as is.
        ''' </summary>
        Public Function BSAcIsDynamicSenderID(ByVal strID As String, ByVal strPwd As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.BSAcIsDynamicSenderIDRequest = New VeldeTor.BSWS.BSAcIsDynamicSenderIDRequest()
            inValue.Body = New VeldeTor.BSWS.BSAcIsDynamicSenderIDRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            ' The cast to the contract interface routes the call to the message-contract overload
            ' above rather than back into this method, and that overload then forwards it to the
            ' channel.
            Dim retVal As VeldeTor.BSWS.BSAcIsDynamicSenderIDResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).BSAcIsDynamicSenderID(inValue)
            ' Only the result element of the response body is returned, and the response wrapper
            ' is discarded.
            Return retVal.Body.BSAcIsDynamicSenderIDResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BSAcBalance(ByVal request As VeldeTor.BSWS.BSAcBalanceRequest) As VeldeTor.BSWS.BSAcBalanceResponse Implements VeldeTor.BSWS.BSWSSoap.BSAcBalance
            Return MyBase.Channel.BSAcBalance(request)
        End Function
        
        ''' <summary>
        ''' Follows the same build, send and unwrap path as the sender-ID check, carrying only the
        ''' account credentials.
        ''' </summary>
        Public Function BSAcBalance(ByVal strID As String, ByVal strPwd As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.BSAcBalanceRequest = New VeldeTor.BSWS.BSAcBalanceRequest()
            inValue.Body = New VeldeTor.BSWS.BSAcBalanceRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            Dim retVal As VeldeTor.BSWS.BSAcBalanceResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).BSAcBalance(inValue)
            Return retVal.Body.BSAcBalanceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BSAcBalanceExt(ByVal request As VeldeTor.BSWS.BSAcBalanceExtRequest) As VeldeTor.BSWS.BSAcBalanceExtResponse Implements VeldeTor.BSWS.BSWSSoap.BSAcBalanceExt
            Return MyBase.Channel.BSAcBalanceExt(request)
        End Function
        
        ''' <summary>
        ''' Takes the same two credentials as the plain balance call but maps to a separate
        ''' operation with its own request and response types.
        ''' </summary>
        Public Function BSAcBalanceExt(ByVal strID As String, ByVal strPwd As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.BSAcBalanceExtRequest = New VeldeTor.BSWS.BSAcBalanceExtRequest()
            inValue.Body = New VeldeTor.BSWS.BSAcBalanceExtRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            Dim retVal As VeldeTor.BSWS.BSAcBalanceExtResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).BSAcBalanceExt(inValue)
            Return retVal.Body.BSAcBalanceExtResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BSChangePwd(ByVal request As VeldeTor.BSWS.BSChangePwdRequest) As VeldeTor.BSWS.BSChangePwdResponse Implements VeldeTor.BSWS.BSWSSoap.BSChangePwd
            Return MyBase.Channel.BSChangePwd(request)
        End Function
        
        ''' <summary>
        ''' The current credentials go in strID and strPwd and the replacement goes in strNewPwd.
        ''' All three are strings, so passing them in the wrong order still compiles.
        ''' </summary>
        Public Function BSChangePwd(ByVal strID As String, ByVal strPwd As String, ByVal strNewPwd As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.BSChangePwdRequest = New VeldeTor.BSWS.BSChangePwdRequest()
            inValue.Body = New VeldeTor.BSWS.BSChangePwdRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            inValue.Body.strNewPwd = strNewPwd
            Dim retVal As VeldeTor.BSWS.BSChangePwdResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).BSChangePwd(inValue)
            Return retVal.Body.BSChangePwdResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubmitSMS(ByVal request As VeldeTor.BSWS.SubmitSMSRequest) As VeldeTor.BSWS.SubmitSMSResponse Implements VeldeTor.BSWS.BSWSSoap.SubmitSMS
            Return MyBase.Channel.SubmitSMS(request)
        End Function
        
        ''' <summary>
        ''' Eight positional arguments, seven of them strings, are copied field by field. A swapped
        ''' pair such as strSenderID and strSenderNo still compiles and is sent without complaint,
        ''' because the proxy validates nothing, including the schedule text and the retry minutes.
        ''' </summary>
        Public Function SubmitSMS(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.SubmitSMSRequest = New VeldeTor.BSWS.SubmitSMSRequest()
            inValue.Body = New VeldeTor.BSWS.SubmitSMSRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            inValue.Body.strPhNo = strPhNo
            inValue.Body.strText = strText
            inValue.Body.strSchedule = strSchedule
            ' intRetryMin is a value type, so the body always carries a number, and zero is sent
            ' when the caller has nothing else.
            inValue.Body.intRetryMin = intRetryMin
            inValue.Body.strSenderID = strSenderID
            inValue.Body.strSenderNo = strSenderNo
            Dim retVal As VeldeTor.BSWS.SubmitSMSResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).SubmitSMS(inValue)
            Return retVal.Body.SubmitSMSResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubmitSMSDLT(ByVal request As VeldeTor.BSWS.SubmitSMSDLTRequest) As VeldeTor.BSWS.SubmitSMSDLTResponse Implements VeldeTor.BSWS.BSWSSoap.SubmitSMSDLT
            Return MyBase.Channel.SubmitSMSDLT(request)
        End Function
        
        ''' <summary>
        ''' Carries the same eight fields as SubmitSMS and appends PE, TM and TemplateId. Changes to
        ''' the shared fields need to be made in each submit variant, because every method builds
        ''' its own body.
        ''' </summary>
        Public Function SubmitSMSDLT(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String, ByVal PE As String, ByVal TM As String, ByVal TemplateId As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.SubmitSMSDLTRequest = New VeldeTor.BSWS.SubmitSMSDLTRequest()
            inValue.Body = New VeldeTor.BSWS.SubmitSMSDLTRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            inValue.Body.strPhNo = strPhNo
            inValue.Body.strText = strText
            inValue.Body.strSchedule = strSchedule
            inValue.Body.intRetryMin = intRetryMin
            inValue.Body.strSenderID = strSenderID
            inValue.Body.strSenderNo = strSenderNo
            inValue.Body.PE = PE
            inValue.Body.TM = TM
            inValue.Body.TemplateId = TemplateId
            ' The SubmitSMSDLT request and response types belong to this operation alone, so the
            ' SubmitSMS types cannot be reused here.
            Dim retVal As VeldeTor.BSWS.SubmitSMSDLTResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).SubmitSMSDLT(inValue)
            Return retVal.Body.SubmitSMSDLTResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SubmitSMSI(ByVal request As VeldeTor.BSWS.SubmitSMSIRequest) As VeldeTor.BSWS.SubmitSMSIResponse Implements VeldeTor.BSWS.BSWSSoap.SubmitSMSI
            Return MyBase.Channel.SubmitSMSI(request)
        End Function
        
        ''' <summary>
        ''' Extends the SubmitSMSDLT field set with strSubInterface, which sits between strSenderNo
        ''' and PE in the parameter list. Callers switching from SubmitSMSDLT must shift every later
        ''' positional argument by one.
        ''' </summary>
        Public Function SubmitSMSI(ByVal strID As String, ByVal strPwd As String, ByVal strPhNo As String, ByVal strText As String, ByVal strSchedule As String, ByVal intRetryMin As Integer, ByVal strSenderID As String, ByVal strSenderNo As String, ByVal strSubInterface As String, ByVal PE As String, ByVal TM As String, ByVal TemplateId As String) As System.Xml.XmlElement
            Dim inValue As VeldeTor.BSWS.SubmitSMSIRequest = New VeldeTor.BSWS.SubmitSMSIRequest()
            inValue.Body = New VeldeTor.BSWS.SubmitSMSIRequestBody()
            inValue.Body.strID = strID
            inValue.Body.strPwd = strPwd
            inValue.Body.strPhNo = strPhNo
            inValue.Body.strText = strText
            inValue.Body.strSchedule = strSchedule
            inValue.Body.intRetryMin = intRetryMin
            inValue.Body.strSenderID = strSenderID
            inValue.Body.strSenderNo = strSenderNo
            inValue.Body.strSubInterface = strSubInterface
            inValue.Body.PE = PE
            inValue.Body.TM = TM
            inValue.Body.TemplateId = TemplateId
            ' As with the other operations, the result element is returned without any inspection,
            ' so status or error content inside the XML has to be checked by the caller.
            Dim retVal As VeldeTor.BSWS.SubmitSMSIResponse = CType(Me,VeldeTor.BSWS.BSWSSoap).SubmitSMSI(inValue)
            Return retVal.Body.SubmitSMSIResult
        End Function
    End Class
    
End Namespace
