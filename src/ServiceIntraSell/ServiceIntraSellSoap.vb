Option Strict On
Option Explicit On


Namespace ServiceIntraSell
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceIntraSell.ServiceIntraSellSoap")>  _
    Public Interface ServiceIntraSellSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Ping", ReplyAction:="*")>  _
        Function Ping(ByVal request As PingRequest) As PingResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/LizenzCheck", ReplyAction:="*")>  _
        Function LizenzCheck(ByVal request As LizenzCheckRequest) As LizenzCheckResponse
    End Interface
    
End Namespace
