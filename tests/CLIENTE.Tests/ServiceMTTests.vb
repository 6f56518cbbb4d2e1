' ServiceMT.ServiceMTmessageIntegratorClient (default constructor, so the endpoint of App.config)
' against the message integrator's stand-in, stubs/ServiceMT, started as its own process.
Public Class ServiceMTTests

    <Fact>
    Public Sub SetMindsResponse_LlegaAlServicioYDevuelveSuRespuesta()
        Dim inicio As New Diagnostics.ProcessStartInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServiceMT.exe")) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using servicio = Diagnostics.Process.Start(inicio)
            Try
                ' Reading the first output line blocks until the started process prints it, so the
                ' client call below is made only after the service reports it is listening.
                Assert.StartsWith("ServiceMT listening", servicio.StandardOutput.ReadLine())
                Dim cliente As New Global.CLIENTE.ServiceMT.ServiceMTmessageIntegratorClient()
                Dim respuesta = cliente.SetMindsResponse(New Global.CLIENTE.ServiceMT.MindsResponseDTO With {
                    .MtMessageId = "MT-103-7", .Response = "Aceptada", .Comments = "sin observaciones"})
                cliente.Close()
                Assert.Equal("Received MT-103-7: Aceptada (sin observaciones)", respuesta)
                ' The second output line is what the service printed for the request it received,
                ' so it shows each field of the sent object arrived unchanged.
                Assert.Equal("SetMindsResponse MtMessageId=MT-103-7 Response=Aceptada Comments=sin observaciones",
                             servicio.StandardOutput.ReadLine())
            Finally
                ' Kill sits in Finally so the service process is ended even when an assertion
                ' above fails.
                servicio.Kill()
            End Try
        End Using
    End Sub

End Class
