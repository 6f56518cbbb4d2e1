''' <summary>
''' Fills panels 0 to 5 of a status bar for the current Windows user: it runs spcbDatosUsuario, then
''' writes the passed user text, name, profile, today's date, server and database.
''' </summary>
Module BarraInformacion

    Public Sub DatosBarra(ByVal Barra As StatusBar, ByVal usuario As String)
        Dim Com As New Command

        Try
            Com.spsql = "spcbDatosUsuario '" & Replace(My.User.Name, "'", "''") & "'"
            Com.Lee(Com.spsql)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' If the lookup fails, the panels stay untouched.
            Exit Sub
        End Try

        Try
            Barra.Panels(0).Text = usuario
            Barra.Panels(2).Text = Com.dtReader("Nombre")
            Barra.Panels(1).Text = Com.dtReader("NombrePerfil")
            Barra.Panels(3).Text = Date.Today
            Barra.Panels(4).Text = _Servidor
            Barra.Panels(5).Text = _DB
        Finally
            Com.dtReader.Close()
        End Try
    End Sub

End Module
