' The regulator's SITI files: ReporteCNBV (Generar Reporte, Parámetros) with ClassSITI and frmParam.
' Operations are put on a day of their own per run, so each file holds this run's lines.
Public Class SITITests

    Private Shared ReadOnly Marca As String = "S" & Now.ToString("MMddHHmmssfff")
    Private Shared ReadOnly Dia As Date = #1/1/2001#.AddDays(CInt((Now.Ticks \ TimeSpan.TicksPerSecond) Mod 7000))

    Private Shared Function Seis(id As Object) As String
        Return Format(CLng(id.ToString.Replace("-", "")), "000000")
    End Function

    ' The first five fields of every line: kind, period, sequence, organism and institution.
    Private Shared Function Cabecera(tipo As String, periodo As String, consecutivo As String) As String
        Dim p = Bd.Tabla("SELECT * FROM ParamRep").Rows(0)
        Return tipo & ";" & periodo & ";" & consecutivo & ";" & Seis(p("IdOrganismoInternacional")) & ";" & Seis(p("IdInstitucionFinanciera")) & ";"
    End Function

    ' The file's lines, after Generar Reporte with the kind chosen over Dia; the messages it showed.
    Private Shared Function Genera(tipo As RadioButton, f As ReporteCNBV, archivo As String, d As Dialogos) As String()
        tipo.Checked = True
        f.DTPInicio.Value = Dia
        f.DTPFinal.Value = Dia
        f.BTGenerar.PerformClick()
        Assert.Equal("El archivo " & archivo & " se creó satisfactoriamente", d.Textos.Last.TrimEnd(" "c, "."c))
        Return IO.File.ReadAllLines(archivo.Replace("\", "/"))
    End Function

    ' The operation line of the person named, with its related persons after it.
    Private Shared Function Lineas(todas As String(), nombre As String, cuantas As Integer) As String()
        Dim i = Array.FindIndex(todas, Function(l) l.Contains(";" & nombre & ";"))
        Assert.True(i >= 0, nombre & " not in the file")
        Return todas.Skip(i).Take(cuantas).ToArray
    End Function

    Private Shared Function Ruta(columna As String) As String
        Return Bd.Valor("SELECT " & columna & " FROM ParamRep").ToString
    End Function

    Private Shared Function Auditorias() As Integer
        Return CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = 116"))
    End Function

    ' An unusual alarm on a transaction of product 1 (pattern 99: reported by its amount in pesos)
    ' goes to the relevant operations' file and is marked sent.
    <Fact>
    Public Sub Relevantes_EscribeLaOperacionCampoPorCampoYLaMarcaEnviada()
        Dim c = SinTransaccionTests.Catalogos()
        Dim nombre = "REL" & Marca
        Dim cliente = SinTransaccionTests.Cliente(c, nombre)
        Bd.Ejecuta("INSERT INTO CUENTAS (NOCUENTA, IDCLIENTE, IDPRODUCTO) VALUES (@p0, @p1, 1)", "C" & Marca, cliente)
        Dim cuenta = Bd.Valor("SELECT IDCUENTA FROM CUENTAS WHERE NOCUENTA = @p0", "C" & Marca)
        Bd.Ejecuta("INSERT INTO BANCATRADICIONAL (IDCUENTA, FECHA, MONTO, IDMONEDA, MONTOMB, IDTIPOOPERACION, IDINSTRUMENTO, IDSUCURSAL) VALUES (@p0, @p1, 1000, 2, 18500.5, 3, 1, @p2)", cuenta, Dia, c.Sucursal)
        Dim id = Bd.Valor("SELECT IDTRANSACCION FROM BANCATRADICIONAL WHERE IDCUENTA = @p0", cuenta)
        Bd.Ejecuta("INSERT INTO TransaccionReporte (IdTransaccion, IdProducto, IdTipoAlarma, IdPatron, IdEstatusAlarma, Fecha) VALUES (@p0, 1, 1, 99, 1, @p1)", id, Dia)
        Dim auditadas = Auditorias()
        Dim archivo = Ruta("RutaRelevantes") & "\1" & Seis(Ruta("IdInstitucionFinanciera")) & Dia.ToString("yyMM") & ".002"
        Using f As New ReporteCNBV, d As New Dialogos
            f.Show()
            Dim l = Lineas(Genera(f.rdbRelevante, f, archivo, d), nombre, 1)(0)
            Dim plaza = Format(c.Plaza, "00000000")
            Assert.Equal(Cabecera("1", Dia.ToString("yyyyMM"), l.Split(";"c)(2)) & plaza & ";06600;03;01;C" & Marca & ";18500.50;2;" & Dia.ToString("yyyyMMdd") & ";;" &
                         c.Nacionalidad & ";1;;" & nombre & ";PEREZ;LOPEZ;PELA800101AB1;PELA800101MDFRRN01;19800101;REFORMA 10 B ;CENTRO;" & plaza & ";5555;" &
                         c.Actividad & ";;;;;;;;;;;;;", l)
        End Using
        Assert.Equal(5, CInt(Bd.Valor("SELECT IdEstatusAlarma FROM TransaccionReporte WHERE IdTransaccion = @p0 AND IdProducto = 1", id)))
        Assert.Equal(auditadas + 1, Auditorias())
    End Sub

    ' Unusual operations without transaction to report (status 3): the 24-hour file takes only the
    ' 24-hour one, its related person on a line of its own after it; the ordinary file the other.
    ' Each written operation is marked sent.
    <Fact>
    Public Sub InusualesY24Horas_SeparanPorLaBanderaYAgreganLaPersonaRelacionada()
        Dim c = SinTransaccionTests.Catalogos()
        Dim urgente = SinTransaccionTests.Operacion(c, "URG" & Marca, 3, 2, "INUSUAL", Dia, 1)
        Dim comun = SinTransaccionTests.Operacion(c, "COM" & Marca, 3, 1, "INUSUAL", Dia, 0)
        Bd.Ejecuta("INSERT INTO PersonasRelacionadas (IdTransaccion, IdProducto, IdPatron, IdTipoAlarma, NoCuenta, ClaveCNBVInstitucion, Nombre, APaterno, AMaterno) " &
                   "VALUES (@p0, 0, 2, 2, '778899', @p1, 'Rosa', 'Diaz', '')", urgente, c.Institucion)
        Dim archivo = Ruta("RutaInusuales") & "\2" & Seis(Ruta("IdInstitucionFinanciera")) & Dia.ToString("yyMMdd") & ".002"
        Dim plaza = Format(c.Plaza, "00000000")
        Dim datos = ";06600;00;00;;0.00;;" & Dia.ToString("yyyyMMdd") & ";" & Dia.ToString("yyyyMMdd") & ";" & c.Nacionalidad
        Dim domicilio = ";RFC;CURP;19800101;REFORMA 10   ;CENTRO;" & plaza & ";5555;" & c.Actividad & ";;;;;;00;;;;;;NOTA;RAZON"
        Using f As New ReporteCNBV, d As New Dialogos
            f.Show()
            Dim todas = Genera(f.rdb24Horas, f, archivo, d)
            Dim l = Lineas(todas, "URG" & Marca, 2)
            Dim cab = Cabecera("2", Dia.ToString("yyyyMMdd"), l(0).Split(";"c)(2))
            Assert.Equal(cab & plaza & datos & ";1;;URG" & Marca & ";PEREZ;LOPEZ" & domicilio, l(0))
            Assert.Equal(cab & New String(";"c, 28) & "01;778899;" & c.Institucion & ";ROSA;DIAZ;;", l(1))
            Assert.DoesNotContain(todas, Function(x) x.Contains("COM" & Marca))
            Assert.Equal(3, CInt(Bd.Valor("SELECT IdEstatusTransaccion FROM OperacionesSinTran WHERE idSinTransaccion = @p0", comun)))

            l = Lineas(Genera(f.rdbInusual, f, archivo, d), "COM" & Marca, 1)
            Assert.Equal(Cabecera("2", Dia.ToString("yyyyMMdd"), l(0).Split(";"c)(2)) & plaza & datos & ";2;COM" & Marca & ";;;" & domicilio, l(0))
        End Using
        Assert.Equal(2, CInt(Bd.Valor("SELECT COUNT(*) FROM OperacionesSinTran WHERE idSinTransaccion IN (@p0, @p1) AND IdEstatusTransaccion = 5", urgente, comun)))
    End Sub

    ' A worrying operation captured in OperPreoSinTran's way goes to the worrying file and is marked sent.
    <Fact>
    Public Sub Preocupantes_EscribeLaOperacionYLaMarcaEnviada()
        Dim c = SinTransaccionTests.Catalogos()
        Dim id = SinTransaccionTests.Operacion(c, "PRE" & Marca, 3, 2, "PREOCUPANTE", Dia)
        Dim archivo = Ruta("RutaPreocupantes") & "\3" & Seis(Ruta("IdInstitucionFinanciera")) & Now.ToString("yy") & Dia.ToString("MM") & Now.ToString("dd") & ".002"
        Dim auditadas = Auditorias()
        Using f As New ReporteCNBV, d As New Dialogos
            f.Show()
            Dim l = Lineas(Genera(f.rdbPreocupantes, f, archivo, d), "PRE" & Marca, 1)(0)
            Dim plaza = Format(c.Plaza, "00000000")
            Assert.Equal(Cabecera("3", Dia.ToString("yyyyMMdd"), l.Split(";"c)(2)) & plaza & ";06600;00;00;;0.00;;" & Dia.ToString("yyyyMMdd") & ";" & Dia.ToString("yyyyMMdd") & ";" &
                         c.Nacionalidad & ";1;;PRE" & Marca & ";PEREZ;LOPEZ;RFC;CURP;19800101;REFORMA 10   ;CENTRO;" & plaza & ";5555;" & c.Actividad & ";;;;;;00;;;;;;NOTA;RAZON", l)
        End Using
        Assert.Equal(5, CInt(Bd.Valor("SELECT IdEstatusTransaccion FROM OperacionesSinTran WHERE idSinTransaccion = @p0", id)))
        Assert.Equal(auditadas + 1, Auditorias())

        ' ArchivoPre (a numeric institution id, RutaInusuales\Reportes) numbers the operations from 000001.
        SinTransaccionTests.Operacion(c, "PRA" & Marca, 3, 2, "PREOCUPANTE", Dia)
        Dim institucion = Ruta("IdInstitucionFinanciera")
        Bd.Ejecuta("UPDATE ParamRep SET IdInstitucionFinanciera = '40001'")
        Try
            IO.Directory.CreateDirectory(Ruta("RutaInusuales") & "/Reportes")
            Using d As New Dialogos
                Call New ClassSITI().ArchivoPre(Dia, Dia)
            End Using
            Dim lineas = IO.File.ReadAllLines(Ruta("RutaInusuales") & "/Reportes/3040001" & Dia.ToString("yyyyMMdd") & ".002")
            Assert.Equal("000001", Assert.Single(lineas, Function(x) x.Contains("PRA" & Marca)).Split(";"c)(2))
        Finally
            Bd.Ejecuta("UPDATE ParamRep SET IdInstitucionFinanciera = @p0", institucion)
        End Try
    End Sub

    ' Parámetros shows and saves ParamRep; the next file goes to the new folder, created when
    ' missing, replacing an old file of the same name. With no kind chosen nothing happens; an
    ' error (an institution id that is not a number) is shown and audited.
    <Fact>
    Public Sub Parametros_GuardaLaCarpetaDelArchivoYLosErroresSeMuestran()
        Dim antes = Bd.Tabla("SELECT * FROM ParamRep").Rows(0)
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "siti-" & Marca)
        Try
            Using f As New ReporteCNBV, d As New Dialogos
                f.Show()
                Using m As New SinTransaccionTests.EnModal(Of frmParam)(
                        Sub(p)
                            Assert.Equal({antes("IdInstitucionFinanciera"), antes("RutaInusuales")}, {p.txtInstitucion.Text, p.txtRutaInusuales.Text})
                            p.txtRutaInusuales.Text = carpeta & "/Inusuales"
                            p.btnGuardar.PerformClick()
                            p.btnCerrar.PerformClick()
                        End Sub)
                    f.BTParametros.PerformClick()
                End Using
                Assert.Equal("Operacion Satisfactoria", d.Todo)
                Assert.Equal(carpeta & "/Inusuales", Ruta("RutaInusuales"))
                Assert.Equal(antes("RutaPreocupantes"), Ruta("RutaPreocupantes"))

                f.BTGenerar.PerformClick()
                Assert.Single(d.Textos)

                Dim archivo = carpeta & "/Inusuales\2" & Seis(antes("IdInstitucionFinanciera")) & #1/1/1999#.ToString("yyMMdd") & ".002"
                IO.Directory.CreateDirectory(carpeta & "/Inusuales")
                IO.File.WriteAllText(archivo.Replace("\", "/"), "archivo anterior")
                f.rdbInusual.Checked = True
                f.DTPInicio.Value = #1/1/1999#
                f.DTPFinal.Value = #1/1/1999#
                f.BTGenerar.PerformClick()
                Assert.Equal("El archivo " & archivo & " se creó satisfactoriamente. ", d.Textos.Last)
                Assert.Equal("", IO.File.ReadAllText(archivo.Replace("\", "/")))

                Dim auditadas = Auditorias()
                Bd.Ejecuta("UPDATE ParamRep SET IdInstitucionFinanciera = 'X'")
                f.BTGenerar.PerformClick()
                Assert.StartsWith("Error en la generación del reporte inusuales ", d.Textos.Last)
                Assert.Equal(auditadas + 1, Auditorias())
                Assert.StartsWith("Inusuales: error al generar reporte ", Bd.Valor("SELECT CTxtAud FROM AUDITORIA WHERE IdSuceso = 116 ORDER BY IdAuditoria DESC LIMIT 1"))
                ' The unusual-operations file of the older layout reports the same error with no file open.
                Call New ClassSITI().ArchivoInusuales(#1/1/1999#, #1/1/1999#)
                Assert.StartsWith("Error en la Generación del Reporte de Inusuales: ", d.Textos.Last)
            End Using
        Finally
            Bd.Ejecuta("UPDATE ParamRep SET IdInstitucionFinanciera = @p0, RutaInusuales = @p1", antes("IdInstitucionFinanciera"), antes("RutaInusuales"))
            If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        End Try
    End Sub

End Class
