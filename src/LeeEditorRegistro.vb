''' <summary>
''' Reads the connection settings that the registry holds (see dmModulo.LEE).
''' </summary>
Public Class LeeEditorRegistro
    ''' <summary>Reads the registry into dmModulo.strConnection and returns the string in cadena.</summary>
    Public Sub LEE(ByRef cadena As String)
        dmModulo.LEE()
        cadena = dmModulo.strConnection
    End Sub

    ''' <summary>The connection string of the environment; there is one, the one read at sign-in.</summary>
    Public Function cad(ByVal ambiente As String) As String
        Return dmModulo.strConnection
    End Function
End Class
