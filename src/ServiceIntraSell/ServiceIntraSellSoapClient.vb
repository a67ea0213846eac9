' Wraps a SOAP service channel so callers can use its Ping and LizenzCheck operations. Each
' operation has two forms. One implements the service interface and hands a full request message
' to the channel. The other takes plain strings, builds that request message, calls through the
' interface form, and returns only the result string from the response body.
Namespace ServiceIntraSell

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ServiceIntraSellSoapClient
        Inherits System.ServiceModel.ClientBase(Of BelviVan.ServiceIntraSell.ServiceIntraSellSoap)
        Implements BelviVan.ServiceIntraSell.ServiceIntraSellSoap
        
        ''' <summary>
        ''' With no arguments, ClientBase takes the binding and address from the application's
        ''' configured endpoint for this contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The binding and address are supplied directly, so this overload needs no configuration
        ''' entry.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ServiceIntraSell_ServiceIntraSellSoap_Ping(ByVal request As PingRequest) As PingResponse Implements ServiceIntraSellSoap.Ping
            ' The call goes to the channel that ClientBase opens for the contract.
            Return MyBase.Channel.Ping(request)
        End Function
        
        Public Function Ping(ByVal Firma As String) As String
            Dim inValue As PingRequest = New PingRequest()
            inValue.Body = New PingRequestBody()
            inValue.Body.Firma = Firma
            ' The cast is needed because the interface method is exposed under another name,
            ' ServiceIntraSell_ServiceIntraSellSoap_Ping.
            Dim retVal As PingResponse = CType(Me,ServiceIntraSellSoap).Ping(inValue)
            ' If the response carries no Body, this line throws NullReferenceException.
            Return retVal.Body.PingResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function LizenzCheck(ByVal request As LizenzCheckRequest) As LizenzCheckResponse Implements ServiceIntraSellSoap.LizenzCheck
            Return MyBase.Channel.LizenzCheck(request)
        End Function
        
        Public Function LizenzCheck(ByVal Firma As String, ByVal UID As String, ByVal Lizenzkey As String) As String
            Dim inValue As LizenzCheckRequest = New LizenzCheckRequest()
            inValue.Body = New LizenzCheckRequestBody()
            inValue.Body.Firma = Firma
            inValue.Body.UID = UID
            inValue.Body.Lizenzkey = Lizenzkey
            ' This follows the same path as Ping, but the request body holds three strings.
            Dim retVal As LizenzCheckResponse = CType(Me,ServiceIntraSellSoap).LizenzCheck(inValue)
            Return retVal.Body.LizenzCheckResult
        End Function
    End Class
End Namespace
