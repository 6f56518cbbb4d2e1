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
        Assert.True(tecla("1.5", "."c))
        Assert.False(tecla("12", ChrW(8)))
    End Sub

    ' clsComplejo.ObtenFecha: the date formats its callers pass (the audit, the SITI file names, the
    ' procedures' date arguments), its own and those it hands to ClassMyUtils.
    <Fact>
    Public Sub ObtenFecha_DaLosFormatosQuePidenSusLlamadores()
        Dim c As New ExecConexion.clsComplejo, f As New Date(2026, 3, 5)
        Assert.Equal("20260305", c.ObtenFecha(f, "YYYYMMDD"))
        Assert.Equal("20260305", c.ObtenFecha(f, "yyyymmdd"))
        Assert.Equal("2603", c.ObtenFecha(f, "YYMM"))
        Assert.Equal("05/03/2026", c.ObtenFecha(f, "dd/mm/yyyy"))
        Assert.Equal("2026/03/05", c.ObtenFecha(f, "yyyy/mm/dd"))
        Assert.Equal("05032026", c.ObtenFecha(f, "ddmmyyyy"))
    End Sub

End Class
