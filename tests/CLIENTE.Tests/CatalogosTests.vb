Public Class CatalogosTests
    Shared Function Ctl(f As Control, nombre As String) As Object
        Return f.Controls.Find(nombre, True)(0)
    End Function
    Shared Sub Clic(f As Control, nombre As String)
        CType(Ctl(f, nombre), Button).PerformClick()
        Application.DoEvents()
    End Sub
    Shared Sub DobleClic(g As Object, fila As Integer)
        g.Row = fila
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
    End Sub
    Shared Function Fila(g As Object, col As Integer, valor As String) As Integer
        For i = 0 To g.RowCount - 1
            If CStr(g.Item(i)(col)) = valor Then Return i
        Next
        Return -1
    End Function
    Shared Sub Log(s As String)
        IO.File.AppendAllText("/tmp/c9/out.txt", s & vbLf)
    End Sub

    Shared Function Abre(t As Type) As Form
        Dim f As Form = Activator.CreateInstance(t)
        f.Show()
        Application.DoEvents()
        Return f
    End Function
    Shared Sub Pon(f As Form, ParamArray pares As Object())
        For i = 0 To pares.Length - 1 Step 2
            Dim c = Ctl(f, pares(i))
            If TypeOf c Is CheckBox Then c.Checked = pares(i + 1) Else If TypeOf c Is ComboBox AndAlso TypeOf pares(i + 1) Is Integer Then c.SelectedValue = pares(i + 1) Else c.Text = pares(i + 1)
        Next
    End Sub

    <Fact>
    Public Sub Scratch4()
        Bd.Conecta()
        Dim nom = "Z" & Now.Ticks Mod 100000000
        Using d As New Dialogos(DialogResult.Yes)
            Try
                Bd.Ejecuta("insert into CAT_MONEDA (CLAVEMONEDA, MONEDA) values (@p0, 'x')", nom)
                Dim idm = Bd.Valor("select IDMONEDA from CAT_MONEDA where CLAVEMONEDA=@p0", nom)
                Bd.Ejecuta("insert into TIPOCAMBIO (IdMoneda, Fecha, DivisaBX) values (@p0, @p1, 17.25)", idm, New Date(2024, 3, 5))
                Dim f = Abre(GetType(ActTipoCambio))
                Dim g As Object = Ctl(f, "GridMaster")
                Dim n0 = g.RowCount
                Ctl(f, "dtpfecha1").Value = New Date(2024, 3, 5)
                Application.DoEvents()
                Dim cols = ""
                If g.RowCount > 0 Then Dim tb As DataTable = g.Item(0).Row.Table : cols = String.Join(",", tb.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                Log("tc rows " & n0 & " -> " & g.RowCount & " cols " & cols & " vis0=" & g.Splits(0).DisplayColumns(0).Visible)
                DobleClic(g, Fila(g, 2, nom))
                Log("tc bx=" & Ctl(f, "txtBX").Text & " mon=" & Ctl(f, "cmbMonedas").Text & " " & d.Todo)
                f.Close()
            Catch ex As Exception
                Log("tc " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Bd.Ejecuta("insert into ReporteAnonimo (Reporte, DatosPersona, Fecha, ComentariosOC, IdEstatus) values (@p0, 'datos', now(), null, 1)", nom)
                Dim idr = Bd.Valor("select IdReporte from ReporteAnonimo where Reporte=@p0", nom)
                Dim f = Abre(GetType(FrmRepAnonimo))
                Dim g As Object = Ctl(f, "GRDMasterRep")
                Clic(f, "btnGuardar")
                DobleClic(g, Fila(g, 1, nom))
                Log("ra shown " & Ctl(f, "txtIdReporte").Text & " " & Ctl(f, "txtReporte").Text & " " & Ctl(f, "cmbEstatus").Text)
                Clic(f, "btnGuardar")
                Pon(f, "txtComentarios", "revisado ok")
                Ctl(f, "cmbEstatus").SelectedValue = 0 : Clic(f, "btnGuardar")
                Ctl(f, "cmbEstatus").SelectedValue = 2 : Clic(f, "btnGuardar")
                Log("ra " & d.Todo & " row=" & String.Join(",", Bd.Tabla("select * from ReporteAnonimo where IdReporte=@p0", idr).Rows(0).ItemArray))
                d.Textos.Clear()
                DobleClic(g, Fila(g, 1, nom)) : Clic(f, "btnGuardar")
                Log("ra nochange " & d.Todo)
                Dim abiertos As New List(Of String)
                Dim tm As New Timer With {.Interval = 100}
                AddHandler tm.Tick, Sub()
                                        For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If TypeOf x Is frmEmailAnonimo OrElse TypeOf x Is FrmEmailFTP Then abiertos.Add(x.Name) : x.Close()
                                        Next
                                    End Sub
                tm.Start()
                Clic(f, "Button1") : Clic(f, "btnFTP")
                tm.Stop()
                Log("ra buttons " & String.Join(",", abiertos))
                f.Close()
            Catch ex As Exception
                Log("ra " & ex.ToString())
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Scratch3()
        Bd.Conecta()
        Dim nom = "Z" & Now.Ticks Mod 100000000
        Using d As New Dialogos()
            Try
                Dim f = Abre(GetType(frmActividadVulnerable))
                Dim g As Object = Ctl(f, "GridMaster")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom, "chkActivo", True) : Clic(f, "BtnOk")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom) : Clic(f, "BtnOk")
                DobleClic(g, Fila(g, 1, nom)) : Clic(f, "BtnEditar") : Pon(f, "chkActivo", False) : Clic(f, "BtnOk")
                Log("actvul " & d.Todo & " n=" & Bd.Valor("select count(*) from CAT_ACTIVIDADVULNERABLE where ACTIVIDAD=@p0", nom) & " est=" & Bd.Valor("select ESTATUS from CAT_ACTIVIDADVULNERABLE where ACTIVIDAD=@p0", nom))
                f.Close()
            Catch ex As Exception
                Log("actvul " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Dim f = Abre(GetType(frmSectorEconomico))
                Dim g As Object = Ctl(f, "GridMaster")
                Dim id = 900000 + (Now.Ticks \ 10000000) Mod 99999
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom, "txtId", "") : Clic(f, "BtnOk")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom, "txtId", CStr(id), "chkActivo", True) : Clic(f, "BtnOk")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom & "B", "txtId", CStr(id)) : Clic(f, "BtnOk")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom, "txtId", CStr(id + 1)) : Clic(f, "BtnOk")
                DobleClic(g, Fila(g, 0, CStr(id))) : Log("sector shown id " & Ctl(f, "txtId").Text) : Clic(f, "BtnEditar") : Pon(f, "txtNombre", nom & "E") : Clic(f, "BtnOk")
                Log("sector " & d.Todo & " rows=" & Bd.Tabla("select * from CAT_SECTORECONOMICO where IDSECTORECONOMICO in (@p0,@p1)", id, id + 1).Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & r(2)).Aggregate("", Function(a, b) a & " / " & b))
                f.Close()
            Catch ex As Exception
                Log("sector " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Dim f = Abre(GetType(frmTipoPersona))
                Dim g As Object = Ctl(f, "GridMaster")
                Clic(f, "BtnAgregar") : Pon(f, "txtNombre", nom) : Clic(f, "BtnOk")
                Pon(f, "txtAlias", "AL") : Clic(f, "BtnOk")
                Pon(f, "txtCalif", "3", "chkMoral", True, "chkActivo", True) : Clic(f, "BtnOk")
                DobleClic(g, Fila(g, 1, nom)) : Clic(f, "BtnEditar") : Pon(f, "txtCalif", "4") : Clic(f, "BtnOk")
                Log("tipopersona " & d.Todo & " row=" & String.Join(",", Bd.Tabla("select * from CAT_TIPOPERSONA where TIPOPERSONA=@p0", nom).Rows(0).ItemArray))
                Log("audit " & Bd.Tabla("select IdSuceso, CTxtAud from AUDITORIA order by IdAuditoria desc limit 2").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1)).Aggregate(Function(a, b) a & " / " & b))
                f.Close()
            Catch ex As Exception
                Log("tipopersona " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Bd.Ejecuta("insert into CAT_RIESGOPPE (RiesgoPPE, Riesgo) values (@p0, 2)", nom)
                Dim f = Abre(GetType(frmRiesgoPPE))
                Dim g As Object = Ctl(f, "GridMaster")
                Clic(f, "btnAgregar")
                DobleClic(g, Fila(g, 1, nom)) : Clic(f, "btnEditar") : Pon(f, "txtRiesgo", "x") : Clic(f, "btnGuardar")
                Pon(f, "txtRiesgo", "7") : Clic(f, "btnGuardar")
                Log("ppe " & d.Todo & " r=" & Bd.Valor("select Riesgo from CAT_RIESGOPPE where RiesgoPPE=@p0", nom))
                f.Close()
            Catch ex As Exception
                Log("ppe " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Bd.Ejecuta("insert into CAT_PLAZA (PLAZA, ALIASID, ACTIVO, IDESTADO) values (@p0, 'X', 1, 9)", nom)
                Bd.Ejecuta("insert into cat_CASFIM_ext (Clave, RazonSocial, Siglas, Activo) values (@p0, @p0, 'S', 1)", nom)
                For Each t In {GetType(frmLocalidad), GetType(frmCASFIM)}
                    Dim f = Abre(t)
                    Dim g As Object = Ctl(f, "GridMaster")
                    Clic(f, "BtnOk")
                    DobleClic(g, Fila(g, 1, nom)) : Log(t.Name & " nombre enabled=" & Ctl(f, "txtNombre").Enabled) : Clic(f, "BtnEditar") : Pon(f, "chkActivo", False) : Clic(f, "BtnOk")
                    f.Close()
                Next
                Log("activos " & d.Todo & " " & Bd.Valor("select ACTIVO from CAT_PLAZA where PLAZA=@p0", nom) & " " & Bd.Valor("select Activo from cat_CASFIM_ext where Clave=@p0", nom))
            Catch ex As Exception
                Log("activos " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Bd.Ejecuta("insert into PARAMETROSGENERALES (DESCRIPCION, VALOR, ACTIVO) values (@p0, 5, 1)", nom)
                Dim f = Abre(GetType(frmParamsGral))
                Dim g As Object = Ctl(f, "GridMaster")
                DobleClic(g, Fila(g, 1, nom)) : Log("pg shown " & Ctl(f, "txtValor").Text) : Clic(f, "BtnEditar") : Pon(f, "txtValor", "x") : Clic(f, "BtnOk")
                Pon(f, "txtValor", "7.5") : Clic(f, "BtnOk")
                Log("pg " & d.Todo & " v=" & Bd.Valor("select VALOR from PARAMETROSGENERALES where DESCRIPCION=@p0", nom))
                f.Close()
            Catch ex As Exception
                Log("pg " & ex.ToString())
            End Try
        End Using
        Using d As New Dialogos()
            Try
                Dim f = Abre(GetType(frmParamsPerfilCta))
                Dim g As Object = Ctl(f, "GridMaster")
                Dim cb As ComboBox = Ctl(f, "txtValor")
                DobleClic(g, Fila(g, 0, "3")) : Log("ppc shown " & cb.Text & " idx=" & cb.SelectedIndex)
                Clic(f, "btnEditar") : Log("ppc after edit " & cb.Text & " idx=" & cb.SelectedIndex & " style=" & cb.DropDownStyle.ToString)
                cb.SelectedIndex = 0 : Clic(f, "btnGuardar")
                Log("ppc " & d.Todo & " v=" & Bd.Valor("select Valor from CONFIGURACIONGRALPARAM where IdConfiguracion=3"))
                DobleClic(g, Fila(g, 0, "3")) : Clic(f, "btnEditar") : cb.SelectedIndex = 1 : Clic(f, "btnGuardar")
                Log("ppc v=" & Bd.Valor("select Valor from CONFIGURACIONGRALPARAM where IdConfiguracion=3"))
                f.Close()
            Catch ex As Exception
                Log("ppc " & ex.ToString())
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Scratch2()
        Bd.Conecta()
        Dim nom = "Z" & Now.Ticks Mod 100000000
        Dim casos = {({GetType(frmFuenteIngreso), "BtnAgregar", "BtnOk", "BtnEditar", "txtNombre", "txtRiesgo", "CAT_FUENTEINGRESO", "FuenteIngreso", 1}),
                     ({GetType(frmPropositoCuenta), "BtnAgregar", "BtnOk", "BtnEditar", "txtNombre", "txtRiesgo", "CAT_PROPOSITOCUENTA", "PROPOSITOCUENTA", 1}),
                     ({GetType(frmNacionalidad), "btnAgregar", "btnGuardar", "btnEditar", "txtNacionalidad", "txtRiesgo", "CAT_NACIONALIDAD", "DESCRIPCION", 1}),
                     ({GetType(frmCiudadOperacion), "btnAgregar", "btnGuardar", "btnEditar", "txtCiudadOperacion", "txtRiesgo", "CAT_CIUDADOPERACION", "CiudadOperacion", 1}),
                     ({GetType(frmObjCuenta), "btnAgregar", "btnGuardar", "btnEditar", "txtObjCta", "txtRiesgo", "CAT_OBJETOCUENTA", "ObjetoCuenta", 1}),
                     ({GetType(frmEstatusCuenta), "btnAgregar", "btnGuardar", "btnEditar", "txtEstatusCta", "", "CAT_ESTATUSCUENTA", "EstatusCuenta", 1}),
                     ({GetType(frmPerfilCta), "btnAgregar", "btnGuardar", "btnEditar", "txtPerfilCta", "", "CAT_PERFILCUENTA", "PerfilCuenta", 1}),
                     ({GetType(frmParamsGral), "BtnAgregar", "BtnOk", "BtnEditar", "txtNombre", "txtValor", "PARAMETROSGENERALES", "DESCRIPCION", 1})}
        For Each c In casos
            Dim t As Type = c(0)
            nom &= "1"
            Using d As New Dialogos()
                Try
                    Dim f = Abre(t)
                    Dim g As Object = Ctl(f, "GridMaster")
                    Clic(f, c(1))
                    Pon(f, c(4), nom)
                    If c(5) <> "" Then Pon(f, c(5), "abc")
                    If t Is GetType(frmFuenteIngreso) Then Pon(f, "CMBRiesgo", 2)
                    Clic(f, c(2))
                    Dim r1 = d.Todo
                    d.Textos.Clear()
                    If c(5) <> "" Then Pon(f, c(5), "12")
                    Clic(f, c(2))
                    Dim n1 = Bd.Valor("select count(*) from " & c(6) & " where " & c(7) & " = @p0", nom)
                    Dim i = Fila(g, c(8), nom)
                    DobleClic(g, i)
                    Dim shown = Ctl(f, c(4)).Text
                    Clic(f, c(3))
                    Pon(f, c(4), nom & "E")
                    Clic(f, c(2))
                    Dim n2 = Bd.Valor("select count(*) from " & c(6) & " where " & c(7) & " = @p0", nom & "E")
                    Log(t.Name & " bad=[" & r1 & "] added=" & n1 & " row=" & i & " shown=" & shown & " edited=" & n2 & " all=" & d.Todo & " rows=" & g.RowCount)
                    f.Close()
                Catch ex As Exception
                    Log(t.Name & " " & ex.ToString().Substring(0, Math.Min(600, ex.ToString().Length)))
                End Try
            End Using
        Next
        Log("audit " & Bd.Tabla("select IdSuceso, CTxtAud from AUDITORIA order by IdAuditoria desc limit 3").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1)).Aggregate(Function(a, b) a & " / " & b))
    End Sub

    <Fact>
    Public Sub ScratchX()
        Bd.Conecta()
        Dim casos = {({GetType(frmConcepto), "CAT_CONCEPTO", "DESCRIPCION"}), ({GetType(frmEstructuraCorp), "CAT_TIPOESTRUCTURACORP", "DESCRIPCION"}),
            ({GetType(frmTipoDomicilio), "CAT_TIPODOMICILIO", "DESCRIPCION"}), ({GetType(frmTipoTransferencia), "CAT_TIPOTRANSFERENCIA", "DESCRIPCION"}),
            ({GetType(frmActividadVulnerable), "CAT_ACTIVIDADVULNERABLE", "ACTIVIDAD"}), ({GetType(frmCuentasUSD), "CAT_TIPOCUENTAUSD", "TIPOCUENTAUSD"}),
            ({GetType(frmIdentificacion), "CAT_IDENTIFICACION", "Identificacion"}), ({GetType(frmInstrumento), "CAT_INSTRUMENTO", "INSTRUMENTO"}),
            ({GetType(frmParentesco), "CAT_PARENTESCO", "DESCRIPCION"}), ({GetType(frmRazonesCuentaUSD), "CAT_RAZONCUENTAUSD", "RAZONCUENTAUSD"}),
            ({GetType(frmRazonesUSDMX), "CAT_RAZONCUENTAMXN", "RAZONCUENTAMXN"}), ({GetType(frmRelacionCuenta), "CAT_RELACION", "RELACION"}),
            ({GetType(frmTipoCuenta), "CAT_TIPOCUENTA", "TIPOCUENTA"}), ({GetType(frmGrupoRiesgo), "GRUPOSRIESGO", "Descripcion"}),
            ({GetType(frmFiguraLegal), "CAT_TIPOFIGURALEGAL", "TIPOFIGURALEGAL"}), ({GetType(frmEmailAnonimo), "EMailReporteAnonimo", "EMail_RA"}),
            ({GetType(FrmEmailFTP), "tbl_CargaAut_CorreosDestinoNotificaciones", "vEmail"})}
        For Each c In casos
            Dim t As Type = c(0)
            Dim nom = "Z" & Now.Ticks Mod 100000000
            Using d As New Dialogos()
                Try
                    Dim f As Form = Activator.CreateInstance(t)
                    f.Show()
                    Application.DoEvents()
                    Dim g As Object = Ctl(f, "GridMaster")
                    Clic(f, "BtnAgregar")
                    Clic(f, "BtnOk")
                    Dim r1 = d.Todo
                    Ctl(f, "txtNombre").Text = nom
                    Clic(f, "BtnOk")
                    Dim n1 = Bd.Valor("select count(*) from " & c(1) & " where " & c(2) & " = @p0", nom)
                    Dim col = If(t Is GetType(FrmEmailFTP), 0, 1)
                    Dim i = Fila(g, col, nom)
                    DobleClic(g, i)
                    Dim shown = Ctl(f, "txtNombre").Text
                    Clic(f, "BtnEditar")
                    Ctl(f, "txtNombre").Text = nom & "E"
                    Clic(f, "BtnOk")
                    Dim n2 = Bd.Valor("select count(*) from " & c(1) & " where " & c(2) & " = @p0", nom & "E")
                    Log(t.Name & " empty=[" & r1 & "] added=" & n1 & " row=" & i & " shown=" & shown & " edited=" & n2 & " all=" & d.Todo & " rows=" & g.RowCount)
                    f.Close()
                Catch ex As Exception
                    Log(t.Name & " " & ex.ToString().Substring(0, Math.Min(600, ex.ToString().Length)))
                End Try
            End Using
        Next
    End Sub
End Class
