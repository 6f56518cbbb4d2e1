Option Strict On
Option Explicit On

Namespace ServiceMT

    ''' <summary>
    ''' The service contract that ServiceMTmessageIntegratorClient (Reference.vb) calls, over a
    ''' BasicHttpBinding endpoint whose configuration name is ServiceMT.IServiceMTmessageIntegrator.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceMT.IServiceMTmessageIntegrator")>  _
    Public Interface IServiceMTmessageIntegrator

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IServiceMTmessageIntegrator/SetMindsResponse", ReplyAction:="http://tempuri.org/IServiceMTmessageIntegrator/SetMindsResponseResponse")>  _
        Function SetMindsResponse(ByVal mindsResponse As CLIENTE.ServiceMT.MindsResponseDTO) As String
    End Interface
End Namespace
