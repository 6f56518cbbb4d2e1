' Catalogs, parameters, exchange rates and anonymous reports: each form opened as its menu handler
' opens it (New and Show; MdiParent for those the main window hosts), driven through its buttons
' and grid, and checked in the database.
Public Class CatalogosTests

    ''' <summary>
    ''' Creates the form through its parameterless constructor. With mdi, a new container window is
    ''' shown first and made the form's MdiParent, since MdiParent only accepts a form whose
    ''' IsMdiContainer is set. DoEvents lets messages posted while the form loads run before the
    ''' test drives its controls.
    ''' </summary>
    Private Shared Function Abre(t As Type, Optional mdi As Boolean = False) As Form
        Bd.Conecta()
        Dim f As Form = Activator.CreateInstance(t)
        If mdi Then
            Dim p As New Form With {.IsMdiContainer = True}
            p.Show()
            f.MdiParent = p
        End If
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Reads MdiParent before Close, because closing a form shown with Show disposes it. The
    ''' container Abre made is then closed too, so no window outlives the test.
    ''' </summary>
    Private Shared Sub Cierra(f As Form)
        Dim p = f.MdiParent
        f.Close()
        If p IsNot Nothing Then p.Close()
    End Sub

    ''' <summary>
    ''' Searches every nested control by name and takes the first match; a missing name throws
    ''' IndexOutOfRangeException. It returns Object so callers reach Text, Checked, SelectedValue
    ''' and grid members late-bound, without casting to each control's type.
    ''' </summary>
    Private Shared Function Ctl(f As Form, nombre As String) As Object
        Return f.Controls.Find(nombre, True)(0)
    End Function

    ''' <summary>
    ''' PerformClick runs the button's Click handlers synchronously; DoEvents then processes
    ''' whatever they posted before the next step.
    ''' </summary>
    Private Shared Sub Clic(f As Form, nombre As String)
        CType(Ctl(f, nombre), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Makes the row whose column col shows valor the grid's current row and double-clicks the grid.
    Private Shared Sub DobleClic(f As Form, grid As String, col As Integer, valor As String)
        Dim g As Object = Ctl(f, grid)
        For i = 0 To g.RowCount - 1
            If CStr(g.Item(i)(col)) = valor Then g.Row = i : Exit For
        Next
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Bd.Valor gives Nothing for an empty result and CInt(Nothing) is 0, so a query with no rows
    ''' counts as 0. Cuenta is also used to read a single non-count column (ACTIVO).
    ''' </summary>
    Private Shared Function Cuenta(sql As String, ParamArray p As Object()) As Integer
        Return CInt(Bd.Valor(sql, p))
    End Function

    ''' <summary>
    ''' Builds a name unique to this run. Ticks are 100 ns units, so Ticks \ 1000 counts tenths of a
    ''' millisecond, and Mod 1000000000 keeps at most nine digits, repeating after about 27.8 hours.
    ''' For Ticks 638000000123456789 this gives 638000000123456, then 123456, so "Z123456". Names
    ''' built from it (n &amp; "E") all share the prefix that the LIKE cleanups match.
    ''' </summary>
    Private Shared Function Nuevo() As String
        Return "Z" & (Now.Ticks \ 1000) Mod 1000000000
    End Function

    ' The common pattern (frmConcepto): Agregar, an empty name refused, add; double-click, Editar, Guardar.
    <Fact>
    Public Sub Catalogo_AgregaYEditaYRechazaNombreVacio()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmConcepto))
        Try
            Using d As New Dialogos()
                ' The first OK comes with an empty name and gives the first expected message; the
                ' second, with n typed, adds the row.
                Clic(f, "BtnAgregar") : Clic(f, "BtnOk")
                Ctl(f, "txtNombre").Text = n : Clic(f, "BtnOk")
                ' After the add, the grid lists exactly as many rows as the table holds.
                Assert.Equal(Cuenta("select count(*) from CAT_CONCEPTO"), Ctl(f, "GridMaster").RowCount)
                DobleClic(f, "GridMaster", 1, n)
                Assert.Equal(n, Ctl(f, "txtNombre").Text)
                ' Editar on the row loaded by the double-click renames it to n & "E". The three
                ' texts checked next are the refusal, the add and this edit, in that order.
                Clic(f, "BtnEditar") : Ctl(f, "txtNombre").Text = n & "E" : Clic(f, "BtnOk")
                Assert.Equal({"Es Necesario Introducir el Nombre ", "Operacion Satisfactoria ", "Operacion Satisfactoria "}, d.Textos.ToArray())
            End Using
            ' The edit renamed the row rather than adding one, so n itself is gone.
            Assert.Equal(0, Cuenta("select count(*) from CAT_CONCEPTO where DESCRIPCION = @p0", n))
            Assert.Equal(1, Cuenta("select count(*) from CAT_CONCEPTO where DESCRIPCION = @p0", n & "E"))
            ' Agregar, then a double-clicked row: Guardar saves over that row and adds none.
            Using d As New Dialogos()
                ' Agregar clears the form for a new row, but the double-click reloads nE, so OK
                ' must update that row. Afterwards nE is gone and only one row (nF) carries the
                ' prefix.
                Clic(f, "BtnAgregar") : DobleClic(f, "GridMaster", 1, n & "E")
                Ctl(f, "txtNombre").Text = n & "F" : Clic(f, "BtnOk")
            End Using
            Assert.Equal({0, 1}, {Cuenta("select count(*) from CAT_CONCEPTO where DESCRIPCION = @p0", n & "E"), Cuenta("select count(*) from CAT_CONCEPTO where DESCRIPCION like @p0", n & "%")})
        Finally
            Cierra(f)
            ' The LIKE prefix removes n, nE and nF, whichever of them survived a failed assert.
            Bd.Ejecuta("delete from CAT_CONCEPTO where DESCRIPCION like @p0", n & "%")
        End Try
    End Sub

    ' The procedure pattern with audit (frmPerfilCta, in the main window): id 0 adds, the row's id edits.
    <Fact>
    Public Sub PerfilCta_AltaYEdicionPorProcedimientoAuditadas()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmPerfilCta), True)
        Try
            Using d As New Dialogos()
                ' Adds n as active. The double-click then loads it, Editar renames it to nE as
                ' inactive, and the final Agregar with no name must end with the refusal.
                Clic(f, "btnAgregar") : Ctl(f, "txtPerfilCta").Text = n : Ctl(f, "chkActivo").Checked = True : Clic(f, "btnGuardar")
                DobleClic(f, "GridMaster", 1, n)
                Clic(f, "btnEditar") : Ctl(f, "txtPerfilCta").Text = n & "E" : Ctl(f, "chkActivo").Checked = False : Clic(f, "btnGuardar")
                Clic(f, "btnAgregar") : Clic(f, "btnGuardar")
                Assert.Equal("Es necesario introducir el Perfil de la Cuenta ", d.Textos.Last())
            End Using
            Assert.Equal(0, Cuenta("select count(*) from CAT_PERFILCUENTA where PerfilCuenta = @p0", n))
            ' Activo is used as a boolean condition, so zero matching rows means the edit stored
            ' it as inactive.
            Assert.Equal(0, Cuenta("select count(*) from CAT_PERFILCUENTA where PerfilCuenta = @p0 and Activo", n & "E"))
            Assert.Equal(1, Cuenta("select count(*) from CAT_PERFILCUENTA where PerfilCuenta = @p0", n & "E"))
            ' Event 137 holds the audit of the add with its new values; event 138 holds the edit
            ' with old and new values. LIKE on %n% finds the entries of this run.
            Assert.Equal("Valores Nuevos: Perfil de la Cuenta: " & n & ", Activo:1", Bd.Valor("select CTxtAud from AUDITORIA where IdSuceso = 137 and CTxtAud like @p0", "%" & n & "%"))
            Assert.Equal("Valores Anteriores: Perfil de la Cuenta: " & n & "| Activo:1, Valores Nuevos: Perfil de la Cuenta: " & n & "E, Activo:0",
                         Bd.Valor("select CTxtAud from AUDITORIA where IdSuceso = 138 and CTxtAud like @p0", "%" & n & "%"))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_PERFILCUENTA where PerfilCuenta like @p0", n & "%")
        End Try
    End Sub

    ' frmActividadVulnerable refuses a name already in the catalog, but not a row's own name when edited.
    <Fact>
    Public Sub ActividadVulnerable_RechazaNombreDuplicado()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmActividadVulnerable))
        Try
            Using d As New Dialogos()
                ' n is added as active; the second add repeats the name and must be refused
                ' (Textos(1)).
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n : Ctl(f, "chkActivo").Checked = True : Clic(f, "BtnOk")
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n : Clic(f, "BtnOk")
                DobleClic(f, "GridMaster", 1, n)
                ' Editing the same row keeps its own name, which must not count as a duplicate.
                ' The save succeeds (Textos(2)) and only Activo changes.
                Clic(f, "BtnEditar") : Ctl(f, "chkActivo").Checked = False : Clic(f, "BtnOk")
                Assert.Equal("Este nombre de actividad vulnerable ya existe en el catalogo ", d.Textos(1))
                Assert.Equal("Operacion Satisfactoria ", d.Textos(2))
            End Using
            Assert.Equal(0, Cuenta("select count(*) from CAT_ACTIVIDADVULNERABLE where ACTIVIDAD = @p0 and ESTATUS", n))
            ' Exactly one row exists, because the duplicate add stored nothing.
            Assert.Equal(1, Cuenta("select count(*) from CAT_ACTIVIDADVULNERABLE where ACTIVIDAD = @p0", n))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_ACTIVIDADVULNERABLE where ACTIVIDAD = @p0", n)
        End Try
    End Sub

    ' frmSectorEconomico takes the id typed by the user: an empty id, a used id or a used name save nothing.
    <Fact>
    Public Sub SectorEconomico_IdTecleadoYDuplicados()
        Dim n = Nuevo()
        ' Mod binds tighter than +, so id is 100000000 plus the digits of n modulo 900000000. That
        ' keeps it within 100000000..999999999 and inside Integer; for n = "Z123456" it is
        ' 100123456. id + 1 serves as a second, unused id.
        Dim id = 100000000 + CInt(n.Substring(1)) Mod 900000000
        Dim f = Abre(GetType(frmSectorEconomico), True)
        Try
            Using d As New Dialogos()
                ' OK with no id fails converting "" to Integer, and the form shows that
                ' exception's text as the first expected message.
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n : Clic(f, "BtnOk")
                Ctl(f, "txtId").Text = CStr(id) : Clic(f, "BtnOk")
                ' A second name with the same id is refused. Then n with the fresh id + 1 is
                ' refused for its name, so neither attempt saves.
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n & "B" : Ctl(f, "txtId").Text = CStr(id) : Clic(f, "BtnOk")
                Ctl(f, "txtNombre").Text = n : Ctl(f, "txtId").Text = CStr(id + 1) : Clic(f, "BtnOk")
                ' Column 0 holds the id, so the row is picked by id.
                DobleClic(f, "GridMaster", 0, CStr(id))
                Clic(f, "BtnEditar")
                ' Once editing starts, the id can no longer be changed.
                Assert.False(Ctl(f, "txtId").Enabled)
                Ctl(f, "txtNombre").Text = n & "E" : Clic(f, "BtnOk")
                Assert.Equal({"Conversion from string """" to type 'Integer' is not valid.", "Operacion Satisfactoria ",
                              "Este id del sector económico ya existe en el catalogo ", "Este nombre del sector económico ya existe en el catalogo ",
                              "Operacion Satisfactoria "}, d.Textos.ToArray())
            End Using
            ' GROUP_CONCAT over both ids returns just nE, because id was renamed and id + 1 was
            ' never saved.
            Assert.Equal(n & "E", Bd.Valor("select group_concat(SECTORECONOMICO) from CAT_SECTORECONOMICO where IDSECTORECONOMICO in (@p0, @p1)", id, id + 1))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_SECTORECONOMICO where IDSECTORECONOMICO = @p0", id)
        End Try
    End Sub

    ' frmObjCuenta: a non-numeric or too long risk is refused; a row edited without touching its risk
    ' (shown as it was typed, 12.5) saves.
    <Fact>
    Public Sub ObjCuenta_RiesgoNumericoYEdicionConSuRiesgo()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmObjCuenta), True)
        Try
            Using d As New Dialogos()
                ' A lone "." is refused as non-numeric, 12345 is refused as not a valid risk, and
                ' 12.5 is saved.
                Clic(f, "btnAgregar") : Ctl(f, "txtObjCta").Text = n : Ctl(f, "txtRiesgo").Text = "." : Clic(f, "btnGuardar")
                Ctl(f, "txtRiesgo").Text = "12345" : Clic(f, "btnGuardar")
                Ctl(f, "txtRiesgo").Text = "12.5" : Clic(f, "btnGuardar")
                DobleClic(f, "GridMaster", 1, n)
                ' The risk is shown as typed, so the edit below saves it without retyping.
                Assert.Equal("12.5", Ctl(f, "txtRiesgo").Text)
                Clic(f, "btnEditar") : Ctl(f, "txtObjCta").Text = n & "E" : Clic(f, "btnGuardar")
                Assert.Equal({"El Riesgo debe ser númerico ", "Riesgo no valido ", "Operación Realizada Correctamente ", "Operación Realizada Correctamente "}, d.Textos.ToArray())
            End Using
            ' The renamed row still carries risk 12.5.
            Assert.Equal(12.5, Bd.Valor("select Riesgo from CAT_OBJETOCUENTA where ObjetoCuenta = @p0", n & "E"))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_OBJETOCUENTA where ObjetoCuenta like @p0", n & "%")
        End Try
    End Sub

    ' frmFuenteIngreso: an empty risk is refused, letters fail at CLng, the rating comes from the combo.
    <Fact>
    Public Sub FuenteIngreso_RiesgoYCalificacion()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmFuenteIngreso))
        Try
            Using d As New Dialogos()
                ' Rating 3 is chosen in the combo but the risk is empty, and that is refused
                ' first.
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n : Ctl(f, "CMBRiesgo").SelectedValue = 3 : Clic(f, "BtnOk")
                ' Letters fail inside CLng, and the conversion error's text is what the form
                ' shows.
                Ctl(f, "txtRiesgo").Text = "abc" : Clic(f, "BtnOk")
                Ctl(f, "txtRiesgo").Text = "7" : Clic(f, "BtnOk")
                DobleClic(f, "GridMaster", 1, n)
                ' Reloading the row shows the combo's value 3 by its text, ALTO.
                Assert.Equal("ALTO", Ctl(f, "CMBRiesgo").Text)
                Assert.Equal({"Es Necesario Capturar el Riesgo ", "Conversion from string ""abc"" to type 'Long' is not valid.", "Operacion Satisfactoria "}, d.Textos.ToArray())
            End Using
            ' RIESGO comes back with two decimals, so 7 reads as 7.00 beside rating 3.
            Assert.Equal("7.00/3", Bd.Valor("select concat(RIESGO, '/', CALRIESGO) from CAT_FUENTEINGRESO where FuenteIngreso = @p0", n))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_FUENTEINGRESO where FuenteIngreso = @p0", n)
        End Try
    End Sub

    ' frmTipoPersona asks for alias and rating, and audits each save (event 135).
    <Fact>
    Public Sub TipoPersona_ValidaAliasYCalificacionYAudita()
        Dim n = Nuevo()
        Dim f = Abre(GetType(frmTipoPersona))
        Try
            Using d As New Dialogos()
                ' The save is refused once without an alias and once without a rating; with both,
                ' it adds the row as moral.
                Clic(f, "BtnAgregar") : Ctl(f, "txtNombre").Text = n : Clic(f, "BtnOk")
                Ctl(f, "txtAlias").Text = "AL" : Clic(f, "BtnOk")
                Ctl(f, "txtCalif").Text = "3" : Ctl(f, "chkMoral").Checked = True : Clic(f, "BtnOk")
                DobleClic(f, "GridMaster", 1, n)
                ' The edit changes only the rating, from 3 to 4.
                Clic(f, "BtnEditar") : Ctl(f, "txtCalif").Text = "4" : Clic(f, "BtnOk")
                Assert.Equal({"Es Necesario Introducir el Alias ", "Es Necesario Introducir la Calificación "}, d.Textos.Take(2).ToArray())
            End Using
            ' ACTIVO stays 0 because chkActivo is never checked.
            Assert.Equal("AL/4/1/0", Bd.Valor("select concat(ALIAS, '/', CALRIESGO, '/', MORAL, '/', ACTIVO) from CAT_TIPOPERSONA where TIPOPERSONA = @p0", n))
            ' In LIKE, _ matches any single character. The pattern therefore matches both the
            ' add's audit with rating 3 and the edit's with rating 4, giving two rows.
            Assert.Equal(2, Cuenta("select count(*) from AUDITORIA where IdSuceso = 135 and CTxtAud like @p0", "Valores Nuevos: TIPOPERSONA: " & n & ", ALIAS = AL,RIESGO = _,MORAL: 1,ACTIVO = 0"))
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from CAT_TIPOPERSONA where TIPOPERSONA = @p0", n)
        End Try
    End Sub

    ' frmLocalidad and frmCASFIM only switch Activo of the row double-clicked; the name is not saved.
    <Fact>
    Public Sub LocalidadYCASFIM_SoloActivanODesactivan()
        Dim n = Nuevo()
        ' The rows are inserted directly because these forms only switch Activo; both rows start
        ' active.
        Bd.Ejecuta("insert into CAT_PLAZA (PLAZA, ALIASID, ACTIVO, IDESTADO) values (@p0, 'X', 1, 9)", n)
        Bd.Ejecuta("insert into cat_CASFIM_ext (Clave, RazonSocial, Siglas, Activo) values (@p0, @p0, 'S', 1)", n)
        Try
            For Each t In {GetType(frmLocalidad), GetType(frmCASFIM)}
                Dim f = Abre(t)
                Using d As New Dialogos()
                    ' OK stays disabled until a row is loaded and Editar is pressed.
                    Assert.False(Ctl(f, "BtnOk").Enabled)
                    DobleClic(f, "GridMaster", 1, n)
                    Clic(f, "BtnEditar")
                    ' The name is locked, so only chkActivo can change.
                    Assert.False(Ctl(f, "txtNombre").Enabled)
                    Ctl(f, "chkActivo").Checked = False : Clic(f, "BtnOk")
                    ' The single message must be the success text.
                    Assert.Equal("Operacion Satisfactoria ", d.Todo)
                End Using
                ' Each form is closed inside the loop before the next one opens.
                Cierra(f)
            Next
            ' Both rows were switched off; here Cuenta reads the ACTIVO value itself.
            Assert.Equal(0, Cuenta("select ACTIVO from CAT_PLAZA where PLAZA = @p0", n))
            Assert.Equal(0, Cuenta("select Activo from cat_CASFIM_ext where Clave = @p0", n))
        Finally
            Bd.Ejecuta("delete from CAT_PLAZA where PLAZA = @p0", n)
            Bd.Ejecuta("delete from cat_CASFIM_ext where Clave = @p0", n)
        End Try
    End Sub

    ' frmParamsPerfilCta: parameter 3 is edited in a list that holds only DIARIO and MENSUAL.
    <Fact>
    Public Sub ParamsPerfilCta_PeriodoDesdeLaLista()
        ' The current value is kept so Finally can restore it.
        Dim antes = Bd.Valor("select Valor from CONFIGURACIONGRALPARAM where IdConfiguracion = 3")
        Dim f = Abre(GetType(frmParamsPerfilCta), True)
        Try
            Dim cb As ComboBox = Ctl(f, "txtValor")
            Using d As New Dialogos()
                ' Column 0 holds the parameter id, so the row for parameter 3 is loaded.
                DobleClic(f, "GridMaster", 0, "3")
                Clic(f, "btnEditar")
                ' Editing turns the value box into a DropDownList, so only listed values can be
                ' chosen.
                Assert.Equal(ComboBoxStyle.DropDownList, cb.DropDownStyle)
                ' Choosing the other of the two values guarantees there is a change to save.
                cb.SelectedItem = If(antes = "DIARIO", "MENSUAL", "DIARIO") : Clic(f, "btnGuardar")
                Assert.Equal("Operación Realizada Correctamente ", d.Todo)
            End Using
            Assert.Equal(If(antes = "DIARIO", "MENSUAL", "DIARIO"), Bd.Valor("select Valor from CONFIGURACIONGRALPARAM where IdConfiguracion = 3"))
            ' After saving, the box returns to Simple style.
            Assert.Equal(ComboBoxStyle.Simple, cb.DropDownStyle)
        Finally
            Cierra(f)
            Bd.Ejecuta("update CONFIGURACIONGRALPARAM set Valor = @p0 where IdConfiguracion = 3", antes)
        End Try
    End Sub

    ' ActTipoCambio lists the rates of the picker's date; a double-click reads that rate again into Valor.
    <Fact>
    Public Sub TipoCambio_ListaLaFechaYCargaElValor()
        Dim n = Nuevo()
        ' Creates a new currency with n as its key, then two rates on consecutive days; only the
        ' first day's rate should be listed.
        Bd.Ejecuta("insert into CAT_MONEDA (CLAVEMONEDA, MONEDA) values (@p0, 'PRUEBA')", n)
        Dim idm = Bd.Valor("select IDMONEDA from CAT_MONEDA where CLAVEMONEDA = @p0", n)
        Bd.Ejecuta("insert into TIPOCAMBIO (IdMoneda, Fecha, DivisaBX) values (@p0, '2001-02-03', 17.25), (@p0, '2001-02-04', 18.5)", idm)
        Dim f = Abre(GetType(ActTipoCambio), True)
        Try
            ' DoEvents lets the date change reload the grid before its rows are counted.
            Ctl(f, "dtpfecha1").Value = New Date(2001, 2, 3)
            Application.DoEvents()
            Dim g As Object = Ctl(f, "GridMaster")
            ' Rates of every currency on that date are listed, not only the test's.
            Assert.Equal(Cuenta("select count(*) from TIPOCAMBIO where Fecha = '2001-02-03'"), g.RowCount)
            ' Column 2 shows the currency key, so the test's rate row is picked by n.
            DobleClic(f, "GridMaster", 2, n)
            ' The double-click reads the 2001-02-03 rate, 17.25, not the next day's 18.5.
            Assert.Equal(17.25D, CDec(Ctl(f, "txtBX").Text))
            Assert.Equal(n, Ctl(f, "cmbMonedas").Text)
        Finally
            Cierra(f)
            Bd.Ejecuta("delete from TIPOCAMBIO where IdMoneda = @p0", idm)
            Bd.Ejecuta("delete from CAT_MONEDA where IDMONEDA = @p0", idm)
        End Try
    End Sub

    ' FrmRepAnonimo: Guardar Estatus refuses without a row, a comment, a status or a change, then saves
    ' through sp_U_ReporteAnomimo; its two buttons open the e-mail lists.
    <Fact>
    Public Sub RepAnonimo_CuatroNegativasYGuarda()
        Dim n = Nuevo()
        ' Inserts two reports with status 1: n, which is edited, and nB, which the exact match on
        ' n in column 1 must skip.
        Bd.Ejecuta("insert into ReporteAnonimo (Reporte, DatosPersona, Fecha, IdEstatus) values (@p0, 'datos', now(), 1)", n)
        Bd.Ejecuta("insert into ReporteAnonimo (Reporte, DatosPersona, Fecha, IdEstatus) values (@p0, 'datos', now(), 1)", n & "B")
        Dim f = Abre(GetType(FrmRepAnonimo), True)
        Dim abiertas As New List(Of String)
        ' Each tick records and closes any e-mail list form that is open. A Windows Forms timer
        ' ticks only while this thread pumps messages, as it does during Clic's DoEvents.
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) TypeOf o Is frmEmailAnonimo OrElse TypeOf o Is FrmEmailFTP).ToList()
                                       abiertas.Add(x.Name) : x.Close()
                                   Next
                               End Sub
        Try
            Using d As New Dialogos()
                ' Guardar before any row is loaded gives the first refusal.
                Clic(f, "btnGuardar")
                ' Sorted as a click on the Id header sorts it: the double-clicked row is the one loaded.
                Dim v As DataView = CType(f.BindingContext(Ctl(f, "GRDMasterRep").DataSource, "Tabla"), CurrencyManager).List
                v.Sort = v.Table.Columns(0).ColumnName & " DESC"
                DobleClic(f, "GRDMasterRep", 1, n)
                Assert.Equal(n, Ctl(f, "txtReporte").Text)
                ' With the row loaded but no comment, Guardar gives the second refusal.
                Clic(f, "btnGuardar")
                ' Status 0 counts as no status chosen and gives the third refusal; status 2 then
                ' saves.
                Ctl(f, "txtComentarios").Text = "Revisado" : Ctl(f, "cmbEstatus").SelectedValue = 0 : Clic(f, "btnGuardar")
                Ctl(f, "cmbEstatus").SelectedValue = 2 : Clic(f, "btnGuardar")
                ' Reloading the saved row and pressing Guardar with nothing changed gives the last
                ' message.
                DobleClic(f, "GRDMasterRep", 1, n)
                Clic(f, "btnGuardar")
                Assert.Equal({"Seleccione un registro para actualizar el reporte.", "Escriba un comentario para actualizar el reporte.",
                              "Seleccione un estatus para actualizar el reporte.", "El registro se guardó correctamente.",
                              "No hay cambios en el comentario ni tampoco en el estatus. No hay nada que guardar."}, d.Textos.ToArray())
            End Using
            ' FechaUltMod is not null yields 1, so the save set the comment, status 2 and the
            ' modification date.
            Assert.Equal("Revisado/2/1", Bd.Valor("select concat(ComentariosOC, '/', IdEstatus, '/', FechaUltMod is not null) from ReporteAnonimo where Reporte = @p0", n))
            reloj.Start()
            ' Each button should open its list form; the timer closes them, and their names must
            ' arrive in this order.
            Clic(f, "Button1") : Clic(f, "btnFTP")
            reloj.Stop()
            Assert.Equal({"frmEmailAnonimo", "FrmEmailFTP"}, abiertas.ToArray())
        Finally
            ' The timer is disposed so it stops ticking.
            reloj.Dispose()
            Cierra(f)
            Bd.Ejecuta("delete from ReporteAnonimo where Reporte like @p0", n & "%")
        End Try
    End Sub

End Class
