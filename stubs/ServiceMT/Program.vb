' Stands in for the MT message integrator service that CLIENTE.ServiceMT.ServiceMTmessageIntegratorClient
' calls: a SOAP 1.1 endpoint (BasicHttpBinding) on 127.0.0.1 that accepts SetMindsResponse, prints the
' MindsResponseDTO it received and answers with a string built from it.
' Usage: ServiceMT [port]  (or SERVICEMT_PORT; 18080 by default); address http://127.0.0.1:<port>/ServiceMT
Imports System.Runtime.Serialization
Imports System.ServiceModel

<DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/WcfMTmessageIntegratorLib.DataObjects")>
Public Class MindsResponseDTO
    <DataMember> Public Comments As String
    <DataMember> Public MtMessageId As String
    <DataMember> Public Response As String
End Class

<ServiceContract>
Public Interface IServiceMTmessageIntegrator
    <OperationContract>
    Function SetMindsResponse(mindsResponse As MindsResponseDTO) As String
End Interface

Public Class MessageIntegrator
    Implements IServiceMTmessageIntegrator

    Public Function SetMindsResponse(m As MindsResponseDTO) As String Implements IServiceMTmessageIntegrator.SetMindsResponse
        Console.WriteLine("SetMindsResponse MtMessageId={0} Response={1} Comments={2}", m.MtMessageId, m.Response, m.Comments)
        Return String.Format("Received {0}: {1} ({2})", m.MtMessageId, m.Response, m.Comments)
    End Function
End Class

Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), If(Environment.GetEnvironmentVariable("SERVICEMT_PORT"), "18080"))
        Dim host As New ServiceHost(GetType(MessageIntegrator))
        host.AddServiceEndpoint(GetType(IServiceMTmessageIntegrator), New BasicHttpBinding(), "http://127.0.0.1:" & port & "/ServiceMT")
        host.Open()
        Console.WriteLine("ServiceMT listening on http://127.0.0.1:{0}/ServiceMT", port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
