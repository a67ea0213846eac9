Option Strict On
Option Explicit On


Namespace ServiceIntraSell
    
    ''' <summary>
    ''' Contract for a SOAP service with two operations. ConfigurationName is the name that endpoint
    ''' configuration must use to match this contract. Each operation exchanges one unwrapped
    ''' message whose single body member carries the operation element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceIntraSell.ServiceIntraSellSoap")>  _
    Public Interface ServiceIntraSellSoap
        
        ''' <summary>
        ''' Ping sends a company name and receives one string. ReplyAction "*" lets any reply action
        ''' be accepted.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ping", ReplyAction:="*")>  _
        Function Ping(ByVal request As PingRequest) As PingResponse
        
        ''' <summary>
        ''' LizenzCheck sends company, UID and license key and receives one string.
        ''' UserControlLizenzCheck stores that string in the license file and later parses it as
        ''' JSON.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/LizenzCheck", ReplyAction:="*")>  _
        Function LizenzCheck(ByVal request As LizenzCheckRequest) As LizenzCheckResponse
    End Interface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PingRequest
        
        ''' <summary>
        ''' Because IsWrapped is false, this member itself is serialized as the "Ping" element, so
        ''' PingRequestBody supplies that element's content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Ping", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BelviVan.ServiceIntraSell.PingRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PingRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue false leaves out the element entirely when Firma is Nothing, rather
        ''' than sending an empty or nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Firma As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class PingResponse
        
        ''' <summary>
        ''' The reply body must be an element named "PingResponse" in this namespace to land in this
        ''' member.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PingResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BelviVan.ServiceIntraSell.PingResponseBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PingResponseBody
        
        ''' <summary>
        ''' PingResult stays Nothing if the reply lacks this element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public PingResult As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class LizenzCheckRequest
        
        ''' <summary>
        ''' The same unwrapped pattern as Ping: the "LizenzCheck" element holds the three fields of
        ''' LizenzCheckRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LizenzCheck", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BelviVan.ServiceIntraSell.LizenzCheckRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class LizenzCheckRequestBody
        
        ''' <summary>
        ''' The Order values 0, 1 and 2 make the serializer write Firma, UID and Lizenzkey in that
        ''' sequence. Any of them that is Nothing is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Firma As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public UID As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Lizenzkey As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class LizenzCheckResponse
        
        ''' <summary>
        ''' The reply must carry a "LizenzCheckResponse" element for Body to be filled.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="LizenzCheckResponse", [Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Body As BelviVan.ServiceIntraSell.LizenzCheckResponseBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class LizenzCheckResponseBody
        
        ''' <summary>
        ''' This single string is the whole license answer that the caller receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public LizenzCheckResult As String
    End Class
    
End Namespace
