' Profiles (Perfil), permissions (Permiso), officers (FrmFuncionario) and the export to Excel (aExcel),
' driven as the main window's menus open them.
Public Class PerfilesTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test connects before it runs.
    ''' </summary>
    Public Sub New()
        Bd.Conecta()
    End Sub

    ''' <summary>
    ''' Flags that reach the protected event-raising methods the helpers below invoke in place of
    ''' real mouse input.
    ''' </summary>
    Private Shared ReadOnly Oculto As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Private Shared Function Clave(prefijo As String) As String
        ' A space plus ten uppercase hex digits from a new GUID, e.g. "PERFIL 3F2A9C01BD", so
        ' names never collide with earlier runs.
        Return prefijo & " " & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    ' A user's click on a row of the grid (and a double click when asked).
    Private Shared Sub ClicFila(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, fila As Integer, Optional doble As Boolean = False)
        ' The grid hosts an inner DataGridView, and invoking its protected OnCellClick for column
        ' 0 and row fila raises the same handlers a real click would.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        GetType(DataGridView).GetMethod("OnCellClick", Oculto).Invoke(dgv, {New DataGridViewCellEventArgs(0, fila)})
        If doble Then GetType(Control).GetMethod("OnDoubleClick", Oculto).Invoke(dgv, {EventArgs.Empty})
    End Sub

    Private Shared Function Fila(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, columna As String, valor As String) As Integer
        ' Returns the first row index whose cell text equals valor, and First throws when no row
        ' matches, which fails the test.
        Return Enumerable.Range(0, grid.RowCount).First(Function(i) grid.Columns(columna).CellText(i) = valor)
    End Function

    ' A user's click on a check box (it toggles, then raises Click).
    Private Shared Sub Clic(c As CheckBox)
        GetType(CheckBox).GetMethod("OnClick", Oculto).Invoke(c, {EventArgs.Empty})
    End Sub

    ' When a form of type T shows (a modal dialog), runs accion on it and closes it (unless told not to).
    Private Shared Function AlAbrir(Of T As Form)(accion As Action(Of T), Optional cerrar As Boolean = True) As Timer
        ' A Windows Forms timer ticks on the UI thread, so it still fires while ShowDialog runs
        ' its modal loop. It polls every 50 ms for a visible form of type T.
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Return
                                   ' Stopping before the action makes it run once, even if the
                                   ' action pumps messages and another tick would arrive.
                                   reloj.Stop()
                                   accion(f)
                                   If cerrar Then f.Close()
                               End Sub
        reloj.Start()
        ' Callers dispose it with Using, which stops the polling if the form never appeared.
        Return reloj
    End Function

    ' The sheet titled titulo that the Excel stand-in wrote last since desde, as rows of cells.
    Private Shared Function LeeHoja(desde As Date, titulo As String) As List(Of String())
        ' Takes the newest excel-*.tsv in the temp folder written no earlier than desde whose
        ' first tab cell is the title, so older exports are ignored. A file with no lines makes
        ' First throw.
        Dim f = IO.Directory.GetFiles(IO.Path.GetTempPath(), "excel-*.tsv").Where(Function(x) IO.File.GetLastWriteTime(x) >= desde AndAlso IO.File.ReadLines(x).First().Split(ControlChars.Tab)(0) = titulo).OrderBy(Function(x) IO.File.GetLastWriteTime(x)).LastOrDefault()
        Assert.NotNull(f)
        ' The tests read the header at hoja(2), so two lines come before the column names.
        Return IO.File.ReadAllLines(f).Select(Function(l) l.Split(ControlChars.Tab)).ToList()
    End Function

    Private Shared Function Auditorias(suceso As Integer, texto As String) As Integer
        ' texto is a LIKE pattern, so callers can pass % wildcards, and text without them must
        ' match exactly.
        Return CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = @p0 AND CTxtAud LIKE @p1", suceso, texto))
    End Function

    Private Shared Function NuevoPerfil() As Integer
        Dim nombre = Clave("PERFIL")
        Bd.Ejecuta("INSERT INTO Perfil (Perfil) VALUES (@p0)", nombre)
        Return CInt(Bd.Valor("SELECT IdPerfil FROM Perfil WHERE Perfil = @p0", nombre))
    End Function

    Private Shared Function Permiso(perfil As Integer, modulo As Integer, control As Integer) As Object
        ' Returns Object so Nothing marks a missing row, and Equal(False, ...) therefore needs a
        ' row whose Activo is false.
        Return Bd.Valor("SELECT Activo FROM PerfilPermiso WHERE IdPerfil = @p0 AND IdModulo = @p1 AND IdControl = @p2", perfil, modulo, control)
    End Function

    <Fact>
    Public Sub Perfiles_ListaEditaNuevoYExporta()
        Dim id = NuevoPerfil()
        Dim nombre = CStr(Bd.Valor("SELECT Perfil FROM Perfil WHERE IdPerfil = @p0", id))
        Dim f As New Perfil With {.Text = "Perfiles"}
        f.Show()
        ' The row index of the new profile, found by its unique name.
        Dim n = Fila(f.grdPerfil, "perfil", nombre)
        Assert.Equal(CStr(id), f.grdPerfil.Columns("idperfil").CellText(n))
        Dim abierto As String = Nothing
        Using d As New Dialogos()
            ' With no row selected, Alta only shows a message and opens nothing.
            f.BtnAlta.PerformClick()
            Assert.Contains("Favor de seleccionar un perfil", d.Todo)
            ClicFila(f.grdPerfil, n)
            ' The timer captures the id and name the Permiso dialog shows, then closes it so
            ' PerformClick returns.
            Using AlAbrir(Of Permiso)(Sub(p) abierto = p.lblIdPerfil.Text & "|" & p.txtNombrePerfil.Text)
                f.BtnAlta.PerformClick()
            End Using
            Assert.Equal(id & "|" & nombre, abierto)
            Using AlAbrir(Of Permiso)(Sub(p) abierto = p.lblIdPerfil.Text & "|" & p.txtNombrePerfil.Text)
                f.BtnNuevo.PerformClick()
            End Using
            ' Nuevo opens Permiso with id 0 and an empty name.
            Assert.Equal("0|", abierto)
            Dim antes = Auditorias(118, "Exporta a Excel Perfiles")
            ' Taken before the click so LeeHoja skips earlier exports.
            Dim desde = Now
            f.BtnImprimir.PerformClick()
            Dim hoja = LeeHoja(desde, "Perfiles")
            Assert.Equal({"idperfil", "perfil", "Usuarios"}, hoja(2))
            ' The new profile has no users, so its Usuarios cell is "0".
            Assert.Contains(hoja, Function(r) r(0) = CStr(id) AndAlso r(1) = nombre AndAlso r(2) = "0")
            Assert.Contains("Exportación completa", d.Todo)
            Assert.Equal(antes + 1, Auditorias(118, "Exporta a Excel Perfiles"))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Permiso_CargaYGuardaLosPermisosDelPerfil()
        Dim id = NuevoPerfil()
        ' Seven (module, control) pairs, each active, for the new profile.
        For Each p In {({1, 31}), ({1, 34}), ({2, 85}), ({3, 109}), ({3, 163}), ({3, 108}), ({5, 144})}
            Bd.Ejecuta("INSERT INTO PerfilPermiso (IdPerfil, IdModulo, IdControl, Activo) VALUES (@p0, @p1, @p2, 1)", id, p(0), p(1))
        Next
        Bd.Ejecuta("INSERT INTO PERFIL_KYC_EDITAR_REGISTRO (IdPerfil, PuedeEditar) VALUES (@p0, 1)", id)
        Bd.Ejecuta("INSERT INTO PERFIL_KYCEstatus_Permitidos (IdPerfil, IdKYCEstatus) VALUES (@p0, 1)", id)
        Bd.Ejecuta("INSERT INTO tblPermiso_KYCEstatus_Perfil (IdPerfil, IdKYCEstatus) VALUES (@p0, 2)", id)
        ' The name passed in differs from the stored one, and the rename below replaces it.
        Dim f As New Permiso(id, "ANTES")
        f.Show()
        ' Module 1 by name (4), 2 nested on Server (3), 3 (8), the module boxes by caption (7), 5 (oficio).
        Assert.True(f.chkPerfil.Checked And f.chkOficiales.Checked And f.chkTCambio.Checked And f.chkKYCNuevoCliente.Checked)
        Assert.True(f.ChkModuloKYC.Checked And f.chkLogCarga.Checked And f.chkKYCEditReg.Checked And f.chkKYCEstatus.Checked)
        Assert.False(f.chkUsuario.Checked Or f.ChkModuloClientes.Checked Or f.chkRevExp.Checked)
        ' While loading, Oficiales does not tick its sub-options.
        Assert.False(f.chkActEco.Checked)
        Assert.Equal({"PENDIENTE"}, f.lstDisponibles.Items.Cast(Of String)())
        Assert.Equal({"AUTORIZADO"}, f.lstAutorizados.Items.Cast(Of String)())

        ' Untick Perfil, tick Auditoria, untick TCambio, then on the KYC tab move status 2 to the
        ' authorized list and remove the first authorized entry.
        f.txtNombrePerfil.Text = Clave("RENOMBRADO")
        f.chkPerfil.Checked = False
        f.chkAuditoria.Checked = True
        f.chkTCambio.Checked = False
        f.TabControl3.SelectedTab = f.KYCControles
        f.cmbKYCESTATUS1.SelectedValue = 2
        f.btnAdd1.PerformClick()
        f.lstAutorizados.SelectedIndex = 0
        f.btnQuitar2.PerformClick()
        Using d As New Dialogos()
            f.BtnAlta.PerformClick()
            Assert.Contains("Permisos Registrados Correctamente", d.Todo)
        End Using
        Assert.Equal(f.txtNombrePerfil.Text, Bd.Valor("SELECT Perfil FROM Perfil WHERE IdPerfil = @p0", id))
        ' Unticking leaves the row with Activo false rather than deleting it, and ticking
        ' Auditoria adds an active row for control 32.
        Assert.Equal(False, Permiso(id, 1, 31))
        Assert.Equal(True, Permiso(id, 1, 32))
        Assert.Equal(False, Permiso(id, 2, 85))
        Assert.Equal(True, Permiso(id, 3, 163))
        ' Reads the menu names the stored procedure returns for the profile, and the asserts
        ' expect it to reflect the new permissions.
        Dim menus = Bd.Tabla("spConPerfil 4, @p0", id).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ETIQUETA"))).ToList()
        Assert.Contains("AuditoriaMenu", menus)
        Assert.DoesNotContain("PerfilesMenu", menus)
        Assert.Equal(2, CInt(Bd.Valor("SELECT COUNT(*) FROM PERFIL_KYCEstatus_Permitidos WHERE IdPerfil = @p0", id)))
        Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM tblPermiso_KYCEstatus_Perfil WHERE IdPerfil = @p0", id)))
        Assert.Equal(1, Auditorias(47, "Modificación de perfil: " & f.txtNombrePerfil.Text))
        Dim cambio = CStr(Bd.Valor("SELECT CTxtAud FROM AUDITORIA WHERE IdSuceso = 53 ORDER BY IdAuditoria DESC LIMIT 1"))
        Dim partes = cambio.Split("|"c)
        ' The audit text has a before part and an after part split by '|'. Control 31 is only in
        ' the first and 32 only in the second, and the trailing space keeps "1-31 " from matching
        ' "1-310".
        Assert.Contains("1-31 ", partes(0))
        Assert.DoesNotContain("1-32 ", partes(0))
        Assert.Contains("1-32 ", partes(1))
        Assert.DoesNotContain("1-31 ", partes(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub Permiso_NuevoPerfilSinNombreSeRechazaYConNombreSeCrea()
        Dim f As New Permiso(0, "")
        f.Show()
        ' Counted before saving so the test can show the blank name added nothing.
        Dim blancos = CInt(Bd.Valor("SELECT COUNT(*) FROM Perfil WHERE TRIM(Perfil) = ''"))
        Using d As New Dialogos()
            ' Spaces only count as empty and are rejected.
            f.txtNombrePerfil.Text = "   "
            f.BtnAlta.PerformClick()
            Assert.Contains("El Nombre del Perfil no puede ser un valor nulo", d.Todo)
            Assert.Equal(blancos, CInt(Bd.Valor("SELECT COUNT(*) FROM Perfil WHERE TRIM(Perfil) = ''")))
            Dim nombre = Clave("NUEVO")
            f.txtNombrePerfil.Text = nombre
            f.chkUsuario.Checked = True
            f.BtnAlta.PerformClick()
            Dim id = CInt(Bd.Valor("SELECT IdPerfil FROM Perfil WHERE Perfil = @p0", nombre))
            ' After the insert, the form's label takes the id the database assigned.
            Assert.Equal(CStr(id), f.lblIdPerfil.Text)
            Assert.Equal(True, Permiso(id, 1, 30))
            Assert.Equal(False, Permiso(id, 1, 31))
            Assert.Equal(1, Auditorias(45, "Nuevo perfil: " & nombre))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Permiso_CasillasPadreHijoYTodos()
        ' The form is never shown, so the check-box handlers run on their own. It is disposed
        ' rather than closed.
        Dim f As New Permiso(0, "")
        f.chkInusuales.Checked = True
        Assert.True(f.chkNueva.Checked And f.chkTodosProductos.Checked And f.chkOperInusuales.Checked And f.chkInuSnT.Checked)
        f.chkInusuales.Checked = False
        Assert.False(f.chkNueva.Checked Or f.chkTodosProductos.Checked Or f.chkOperInusuales.Checked Or f.chkInuSnT.Checked)
        f.chkOperInusuales.Checked = True
        Assert.True(f.chkTodosProductos.Checked)
        f.chkOperPreocupantes.Checked = True
        Assert.True(f.chkPreoCnT.Checked And f.chkPreoSnT.Checked)

        f.chkCteSinKYC.Checked = True
        Assert.True(f.chkKYC.Checked)
        f.chkAlarmaKYC.Checked = True
        f.chkKYC.Checked = False
        Assert.False(f.chkCteSinKYC.Checked Or f.chkAlarmaKYC.Checked)

        f.chkTCambio.Checked = True
        Assert.True(f.chkserver.Checked)
        f.chkReviewer.Checked = True
        f.chkComp.Checked = True
        ' Ticking Comp unticks Reviewer, so the two exclude each other.
        Assert.False(f.chkReviewer.Checked)

        f.chkOficiales.Checked = True
        Assert.True(f.chkActEco.Checked And f.ChkInsFin.Checked And f.chkTipOp.Checked And f.chkInstrumMon.Checked And f.chkMoneda.Checked And f.chkLocalidad.Checked)
        f.chkOficiales.Checked = False
        Assert.False(f.chkActEco.Checked Or f.chkMoneda.Checked)

        ' "Todos" of each tab: Reportes by the user's click, the others as they change.
        Clic(f.ChkTodosReporte)
        Assert.True(f.GroupBox13.Controls.OfType(Of CheckBox).All(Function(c) c.Checked))
        Clic(f.ChkTodosReporte)
        Assert.True(f.GroupBox13.Controls.OfType(Of CheckBox).All(Function(c) Not c.Checked))
        f.ChkTodosCatalogos.Checked = True
        Assert.True(f.GroupBox10.Controls.OfType(Of CheckBox).All(Function(c) c.Checked))
        f.CheckBox2.Checked = True
        Assert.True({f.GroupBox3, f.gbxContCargas, f.gbxAlarmas, f.gbxProcs, f.gbxLogs}.All(Function(g) g.Controls.OfType(Of CheckBox).All(Function(c) c.Checked)))
        f.chkTodosSeguridad.Checked = True
        f.ChkListaRestringidas.Checked = True
        f.ChkModulos.Checked = True
        f.ChkActualizadores.Checked = True
        Assert.True({f.GroupBox9, f.GroupBox11, f.GroupBox5, f.GroupBox8}.All(Function(g) g.Controls.OfType(Of CheckBox).All(Function(c) c.Checked)))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Permiso_ExportaLosPermisosDelPerfil()
        Dim id = NuevoPerfil()
        ' Only control 30 is active, so the export must still list the others with "NO".
        Bd.Ejecuta("INSERT INTO PerfilPermiso (IdPerfil, IdModulo, IdControl, Activo) VALUES (@p0, 1, 30, 1)", id)
        Dim nombre = CStr(Bd.Valor("SELECT Perfil FROM Perfil WHERE IdPerfil = @p0", id))
        Dim f As New Permiso(id, nombre)
        f.Show()
        Dim desde = Now
        Using d As New Dialogos()
            f.BtnImprimir.PerformClick()
        End Using
        Dim hoja = LeeHoja(desde, "Permisos: " & nombre)
        Assert.Equal({"Perfil", "Módulo", "Sección", "Permiso", "Activo"}, hoja(2))
        Assert.Contains(hoja, Function(r) r(3) = "Usuarios" AndAlso r(4) = "SI")
        Assert.Contains(hoja, Function(r) r(3) = "Perfiles" AndAlso r(4) = "NO")
        f.Close()
    End Sub

    ' A branch and a nationality of the test's own, for the officers' mandatory combos.
    Private Shared Function Catalogos() As Integer()
        Dim s = Clave("SUC"), n = Clave("NAC")
        Bd.Ejecuta("INSERT INTO CAT_SUCURSAL (NOMBRESUCURSAL) VALUES (@p0)", s)
        Bd.Ejecuta("INSERT INTO CAT_NACIONALIDAD (DESCRIPCION) VALUES (@p0)", n)
        Return {CInt(Bd.Valor("SELECT IDSUCURSAL FROM CAT_SUCURSAL WHERE NOMBRESUCURSAL = @p0", s)),
                CInt(Bd.Valor("SELECT IDNACIONALIDAD FROM CAT_NACIONALIDAD WHERE DESCRIPCION = @p0", n))}
    End Function

    <Fact>
    Public Sub Funcionarios_AgregaEditaYExporta()
        Dim cat = Catalogos()
        Dim f As New FrmFuncionario
        f.Show()
        ' Each combo must list every row of its catalog, including the branch just added.
        Assert.Equal(CInt(Bd.Valor("SELECT COUNT(*) FROM CAT_SUCURSAL")), f.cboSucursal.Items.Count)
        Assert.Equal(CInt(Bd.Valor("SELECT COUNT(*) FROM Cat_Estado")), f.cboEstado.Items.Count)
        Dim empleado = Clave("E"), nombre = Clave("ANA")
        Using d As New Dialogos()
            f.BtnAgregar.PerformClick()
            f.txtNumEmpleado.Text = empleado
            f.txtNombre.Text = nombre
            f.txtApePaterno.Text = "PEREZ"
            f.txtApeMaterno.Text = "LOPEZ"
            f.cboEstado.SelectedValue = "9"
            ' Index 1 is the entry the form later shows as "FEMENINO".
            f.cboGenero.SelectedIndex = 1
            f.cboSucursal.SelectedValue = CStr(cat(0))
            f.cboNacionalidad.SelectedValue = CStr(cat(1))
            f.BtnOk.PerformClick()
            ' The message has a trailing space.
            Assert.Equal("Operación Satisfactoria ", d.Todo)
            Dim alta = Bd.Tabla("SELECT * FROM FUNCIONARIO WHERE NoEmpleado = @p0", empleado).Rows(0)
            Assert.Equal({nombre, "PEREZ", "LOPEZ", "9", CStr(cat(0)), CStr(cat(1))},
                         {alta("Nombre1"), alta("ApellidoPaterno"), alta("ApellidoMaterno"), alta("IdEstado"), alta("IdSucursal"), alta("IdNacionalidad")}.Select(Function(v) CStr(v)))
            ' The % wildcards let the audit text hold other fields around the name.
            Assert.Equal(1, Auditorias(95, "Funcionario Nuevo:%Nombre: " & nombre & ",%"))

            ' A double click loads the row into the edit fields.
            ClicFila(f.GridMaster, Fila(f.GridMaster, "NoEmpleado", empleado), True)
            Assert.Equal(CStr(alta("IdFuncionario")), f.txtClave.Text)
            Assert.Equal({CStr(cat(0)), "9", "FEMENINO"}, {f.cboSucursal.SelectedValue, f.cboEstado.SelectedValue, f.cboGenero.Text})
            f.BtnEditar.PerformClick()
            f.txtPuesto.Text = "OFICIAL DE CUMPLIMIENTO"
            f.BtnOk.PerformClick()
            Assert.Equal("OFICIAL DE CUMPLIMIENTO", Bd.Valor("SELECT Puesto FROM FUNCIONARIO WHERE IdFuncionario = @p0", alta("IdFuncionario")))
            Assert.Equal(1, Auditorias(96, "%IdFuncionario: " & CStr(alta("IdFuncionario")) & ",%"))
            ' The grid is refreshed after the save, so the new Puesto shows there too.
            Assert.Equal("OFICIAL DE CUMPLIMIENTO", f.GridMaster.Columns("Puesto").CellText(Fila(f.GridMaster, "NoEmpleado", empleado)))
            ' An edit runs the mandatory-field check as an addition does: an emptied name is not saved.
            ClicFila(f.GridMaster, Fila(f.GridMaster, "NoEmpleado", empleado), True)
            f.BtnEditar.PerformClick()
            f.txtNombre.Text = ""
            f.BtnOk.PerformClick()
            Assert.Equal(nombre, Bd.Valor("SELECT Nombre1 FROM FUNCIONARIO WHERE IdFuncionario = @p0", alta("IdFuncionario")))

            Dim desde = Now
            f.btnExportar.PerformClick()
            Dim hoja = LeeHoja(desde, "Funcionarios")
            Assert.Equal("No. Empleado", hoja(2)(1))
            Assert.Contains(hoja, Function(r) r(1) = empleado AndAlso r.Contains("OFICIAL DE CUMPLIMIENTO"))
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Funcionarios_CamposObligatoriosVaciosSeListanYNoSeGuarda()
        Dim f As New FrmFuncionario
        f.Show()
        Dim nombre = Clave("ANA")
        Using d As New Dialogos()
            f.BtnAgregar.PerformClick()
            f.txtNombre.Text = nombre
            f.BtnOk.PerformClick()
            ' All missing fields come in one dialog, one per line, and they are compared without
            ' regard to order.
            Assert.Equal(1, d.Textos.Count)
            Dim lineas = d.Textos(0).Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal({"No. Empleado", "Apellido Paterno", "Apellido Materno", "Sucursal", "Estado", "Nacionalidad"}.Select(Function(c) "El campo " & c & " es obligatorio.").OrderBy(Function(x) x), lineas.OrderBy(Function(x) x))
        End Using
        ' Labels of missing fields turn red, and filled or optional ones keep their colour.
        Assert.Equal(Drawing.Color.Red, f.lblNumEmpleado.ForeColor)
        Assert.Equal(Drawing.Color.Red, f.lblSucursal.ForeColor)
        Assert.NotEqual(Drawing.Color.Red, f.lblNombre.ForeColor)
        Assert.NotEqual(Drawing.Color.Red, f.lblRFC.ForeColor)
        Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM FUNCIONARIO WHERE Nombre1 = @p0", nombre)))
        f.Close()
    End Sub

    <Fact>
    Public Sub ExportDataset_CancelarDetieneLaExportacion()
        Dim t As New DataTable
        t.Columns.Add("Clave", GetType(String))
        t.Columns.Add("Monto", GetType(Decimal))
        ' 1000 rows whose keys run "001" to "001000", enough for the export to be cancelled
        ' partway.
        For i = 1 To 1000
            t.Rows.Add("00" & i, i)
        Next
        Dim ds As New DataSet
        ds.Tables.Add(t)
        Dim x As New aExcel With {.Titulo = Clave("PRUEBA")}
        Dim desde = Now
        ' Clicks Cancel on the progress form and leaves the form open (cerrar False), so closing
        ' it is left to the export.
        Dim cancelar = AlAbrir(Of ExcProgreso)(Sub(p) p.btnCancelar.PerformClick(), False)
        ' Dialogos is built with DialogResult.Yes, the answer the test gives to the cancel
        ' question.
        Using d As New Dialogos(DialogResult.Yes)
            x.ExportDataset(ds)
            Assert.Contains("¿Desea cancelar la exportación?", d.Todo)
            Assert.EndsWith("Exportación completa", d.Todo)
        End Using
        cancelar.Dispose()
        Dim hoja = LeeHoja(desde, x.Titulo)
        Assert.Equal({"Clave", "Monto"}, hoja(2))
        Assert.Equal({"001", "1"}, hoja(3))
        ' Three lines plus at least one data row, but fewer than all 1000: the export stopped
        ' early yet kept what it had written.
        Assert.InRange(hoja.Count, 4, 3 + 999)
        ' The title is unique, so exactly one audit row must match.
        Assert.Equal(1, Auditorias(118, "Exporta a Excel " & x.Titulo))
    End Sub

End Class
