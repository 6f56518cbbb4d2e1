' Rules of the first commit's classes that the jobs rest on and that need no database.
Public Class ReglasTests

    ' ValidaTexto.NumeroDec: the key filter of the numeric fields (digits, one point, six decimals).
    <Fact>
    Public Sub NumeroDec_AceptaSeisDecimalesYRechazaLetrasYPuntoInicial()
        Dim v As New ValidaTexto
        Dim caja As New TextBox
        Dim tecla = Function(texto As String, c As Char)
                        caja.Text = texto
                        Dim e As New KeyPressEventArgs(c)
                        v.NumeroDec(e, caja)
                        Return e.Handled
                    End Function
        Assert.False(tecla("1.23456", "7"c))
        Assert.True(tecla("1.234567", "8"c))
        Assert.True(tecla("12", "a"c))
        Assert.True(tecla("", "."c))
        Assert.False(tecla("12", ChrW(8)))
    End Sub

End Class
