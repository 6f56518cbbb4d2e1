' Unusual (OperInuSinTran) and worrying (OperPreoSinTran) operations without a transaction, their
' related persons (PersonasRelacionadas, PersonasRelacionadasDet) and the audit they write.
Public Class SinTransaccionTests

    ''' <summary>
    ''' Built once when the class is first used, so the text is fixed for the whole run and differs
    ''' between runs. Every name, plaza, branch and institution tagged with it can then be found
    ''' again by name and matches only this run's rows.
    ''' </summary>
    Private Shared ReadOnly Marca As String = Now.ToString("MMddHHmmssfff")

    ' Catalog rows a capture needs: state 9, a town and a branch of it, a nationality, an activity,
    ' the person types the code names (1 moral, 2 natural, 7 trust) and an institution.
    Friend Class Catalogo
        ''' <summary>
        ''' These start at zero and are filled by Catalogos with the ids that the database generates
        ''' for the rows it inserts.
        ''' </summary>
        Public Plaza As Integer, Sucursal As Integer, Nacionalidad As Integer
        ''' <summary>
        ''' Institucion is "T" plus the run's mark, so each run works with its own institution key.
        ''' </summary>
        Public Actividad As String = "9999999", Institucion As String = "T" & Marca
    End Class

    ''' <summary>
    ''' Holds the first Catalogo built, so every test in the class shares one set of catalog rows
    ''' instead of inserting new ones.
    ''' </summary>
    Private Shared Hechos As Catalogo

    ''' <summary>
    ''' After the first call this returns the cached rows. Inserts of fixed keys (state 9, the three
    ''' person types, the activity code) use INSERT IGNORE, so rows left by earlier runs are kept
    ''' and cause no error. Rows named with the mark use a plain INSERT, and their generated ids are
    ''' then read back by that unique name.
    ''' </summary>
    Friend Shared Function Catalogos() As Catalogo
        If Hechos IsNot Nothing Then Return Hechos
        Dim c As New Catalogo
        Bd.Ejecuta("INSERT IGNORE INTO Cat_Estado (IdEstado, Estado) VALUES (9, 'CIUDAD DE MEXICO')")
        Bd.Ejecuta("INSERT IGNORE INTO Cat_ActividadEconomica VALUES (@p0, 'PRUEBAS')", c.Actividad)
        Bd.Ejecuta("INSERT IGNORE INTO CAT_TIPOPERSONA (IDTIPOPERSONA, TIPOPERSONA) VALUES (1,'MORAL'),(2,'FISICA'),(7,'FIDEICOMISO')")
        Bd.Ejecuta("INSERT INTO CAT_PLAZA (PLAZA, IDESTADO) VALUES (@p0, 9)", "PLAZA " & Marca)
        c.Plaza = Bd.Valor("SELECT IDPLAZA FROM CAT_PLAZA WHERE PLAZA = @p0", "PLAZA " & Marca)
        ' Must come after the plaza id is read, because the branch points at it. Its postal code
        ' '06600' is the CodigoPostalSucursal value that the capture tests later expect to be
        ' stored.
        Bd.Ejecuta("INSERT INTO CAT_SUCURSAL (NOMBRESUCURSAL, CODIGOPOSTAL, IDPLAZA) VALUES (@p0, '06600', @p1)", "SUC " & Marca, c.Plaza)
        c.Sucursal = Bd.Valor("SELECT IDSUCURSAL FROM CAT_SUCURSAL WHERE NOMBRESUCURSAL = @p0", "SUC " & Marca)
        Bd.Ejecuta("INSERT INTO CAT_NACIONALIDAD (DESCRIPCION) VALUES (@p0)", "NAC " & Marca)
        c.Nacionalidad = Bd.Valor("SELECT IDNACIONALIDAD FROM CAT_NACIONALIDAD WHERE DESCRIPCION = @p0", "NAC " & Marca)
        ' "BANCO " plus the mark is the name that the related-persons grid is expected to show for
        ' this key.
        Bd.Ejecuta("INSERT IGNORE INTO cat_CASFIM_ext (Clave, RazonSocial) VALUES (@p0, @p1)", c.Institucion, "BANCO " & Marca)
        ' The catalog is cached only after every insert has succeeded. If one throws, Hechos stays
        ' Nothing and the next call runs the whole sequence again.
        Hechos = c
        Return c
    End Function

    ' What the control raises when the user acts on it (a pick in a list, a double click).
    Friend Shared Sub Dispara(control As Control, evento As String, Optional args As EventArgs = Nothing)
        ' Reflection with NonPublic and Instance also finds the protected On<event> methods that a
        ' control inherits, so "DoubleClick" resolves to OnDoubleClick. Calling it raises the
        ' event with its handlers exactly as user input would. First throws if no method has that
        ' name.
        Dim metodo = control.GetType().GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(m) m.Name = "On" & evento)
        ' With no args, EventArgs.Empty is passed. A handler that takes a richer type, such as
        ' OnMouseDoubleClick, needs the caller to pass matching args.
        metodo.Invoke(control, {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Setting SelectedValue from code does not raise SelectionChangeCommitted in WinForms. A
    ''' form's handler for a user's pick therefore runs only because the event is raised explicitly
    ''' here.
    ''' </summary>
    Friend Shared Sub Elige(combo As ComboBox, valor As Object)
        combo.SelectedValue = valor
        Dispara(combo, "SelectionChangeCommitted")
    End Sub

    ' A client of the catalogs: a natural person with an address in the catalog's town.
    Friend Shared Function Cliente(c As Catalogo, nombre As String) As Integer
        Bd.Ejecuta("INSERT INTO CLIENTES (IDTIPOPERSONA, NOMBREORAZONS, APATERNO, AMATERNO, RFC, CURP, FECHANACCONSTITUCION, CALLE, NUMEROEXT, " &
                   "NUMEROINT, COLONIA, IDESTADO, IDPLAZA, TELEFONO, IDACTIVIDADECONOMICA, IDNACIONALIDAD, IDSUCURSAL) VALUES " &
                   "(2, @p0, 'Perez', 'Lopez', 'PELA800101AB1', 'PELA800101MDFRRN01', '1980-01-01', 'Reforma', '10', 'B', 'Centro', 9, @p1, '5555', @p2, @p3, @p4)",
                   nombre, c.Plaza, c.Actividad, c.Nacionalidad, c.Sucursal)
        Return Bd.Valor("SELECT IDCLIENTE FROM CLIENTES WHERE NOMBREORAZONS = @p0", nombre)
    End Function

    ' An operation without transaction as the capture procedures store it (pattern and alarm type by
    ' name), operated and detected on the day given (today by default).
    Friend Shared Function Operacion(c As Catalogo, nombre As String, estatus As Integer, tipoPersona As Integer, Optional alarma As String = "INUSUAL",
                                     Optional dia As Object = Nothing, Optional es24 As Integer = 0) As Integer
        ' Arguments bind to @p0..@p10 in order, and @p1 (the plaza) fills three positions. When
        ' dia is Nothing, IFNULL turns one date into NOW() and the other into CURDATE(). The value
        ' the procedure returns is what callers use as the operation's id.
        Return Bd.Valor("CALL spOperacionSinTran('', @p0, 'PEREZ', 'LOPEZ', 'RFC', 'CURP', '1980-01-01', 'REFORMA 10', 'CENTRO', @p1, '5555', @p2, " &
                        "'Nota', 'Razon', IFNULL(@p9, NOW()), @p3, NULL, @p4, @p5, 0, IFNULL(@p9, CURDATE()), @p6, @p7, '06600', @p1, @p1, @p8, @p10)",
                        nombre, c.Plaza, c.Actividad, estatus, If(alarma = "INUSUAL", "PATRON NUEVA INUSUAL", "PATRON INTERNA PREOCUPANTE"),
                        alarma, c.Nacionalidad, c.Sucursal, tipoPersona, dia, es24)
    End Function

    ' The grid row whose column holds the value becomes the current row.
    Friend Shared Sub Fila(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, columna As String, valor As Object)
        ' Values are compared as text, so an Integer id matches a grid cell holding the same
        ' number. The first match wins.
        For i = 0 To grid.RowCount - 1
            If grid.Columns(columna).CellValue(i).ToString = valor.ToString Then
                grid.Row = i
                Return
            End If
        Next
        ' Failing here keeps a missing row from going unnoticed and names the missing value in the
        ' test output.
        Throw New Xunit.Sdk.XunitException(valor & " not in the grid")
    End Sub

    ' The job: a client picked fills the person, the rest is typed, Guardar stores an INUSUAL
    ' operation, audits it, lists it in the grid, and Exportar writes the grid out.
    <Fact>
    Public Sub OperInuSinTran_ClienteGuardarListarYExportar()
        Dim c = Catalogos()
        Dim nombre = "ANA" & Marca
        ' The client row exists before the form is created and shown, and Elige then picks it by
        ' its id.
        Dim idCliente = Cliente(c, nombre)
        Using f As New OperInuSinTran
            f.Show()
            ' Committing the client is expected to fill the person type, the address, the town and
            ' the branch, which the next four asserts check.
            Elige(f.cboCliente, idCliente)
            Assert.Equal(2, CInt(f.cmbTipoPersona.SelectedValue))
            Assert.Equal("Reforma 10 B", f.txtDomicilio.Text)
            Assert.Equal(c.Plaza, CInt(f.cmbLocalidad.SelectedValue))
            Assert.Equal(c.Sucursal, CInt(f.cboSucursal.SelectedValue))
            ' The branch is committed once more, so the form's handler for the branch runs before
            ' the save. The stored row is later expected to carry the branch's postal code
            ' '06600'.
            Elige(f.cboSucursal, c.Sucursal)
            f.txtNota.Text = "Depósitos sin justificar"
            f.txtRazon.Text = "Perfil no corresponde"
            ' Status 3 is accepted; status 5 ("Enviado") is refused, as the mandatory-fields test
            ' shows.
            f.cmbEstatusOper.SelectedValue = 3
            f.chk24H.Checked = True
            Using d As New Dialogos
                f.BtnAlta.PerformClick()
                Assert.Equal("Registro creado o actualizado correctamente.", d.Todo)
            End Using
            ' The unique name finds the row just saved. Rows(0) throws if the save stored nothing.
            Dim r = Bd.Tabla("SELECT * FROM OperacionesSinTran WHERE Nombre = @p0", nombre).Rows(0)
            ' An INUSUAL capture stores IdAlarma 2 and IdPatron 2; the PREOCUPANTE test expects 3
            ' and 1 instead.
            Assert.Equal({2, 2, c.Plaza, 3, 2}, {CInt(r("IdAlarma")), CInt(r("IdPatron")), CInt(r("Ciudad")), CInt(r("IdEstatusTransaccion")), CInt(r("idTipoPersona"))})
            ' The client had 'Perez' and 'Reforma', so these expected values show that the save
            ' upper-cases the text it stores.
            Assert.Equal({"PEREZ", "PELA800101AB1", "REFORMA 10 B", "06600"}, {r("ApePaterno"), r("RFC"), r("Domicilio"), r("CodigoPostalSucursal")})
            Assert.True(CBool(r("es24Horas")))
            ' A count of exactly 1 shows that one save wrote one audit entry (event 126) that
            ' mentions this person.
            Assert.Equal(1, CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = 126 AND CTxtAud LIKE @p0", "%" & nombre & "%")))
            Assert.Equal("", f.txtNombre.Text)
            ' Fila throws unless the grid was refreshed with the new id after the save.
            Fila(f.DataGrid1, "ID", r("idSinTransaccion"))

            ' Starting one second earlier allows for the granularity of file timestamps, and it
            ' still excludes exports left by earlier runs.
            Dim desde = Now.AddSeconds(-1)
            Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
            ' The question that Imprimir raises is answered Yes, so the export goes ahead without
            ' a person at the screen.
            Using d As New Dialogos(DialogResult.Yes)
                f.BtnImprimir.PerformClick()
            End Using
            Threading.Thread.CurrentThread.CurrentCulture = cultura ' ExportDataset leaves es-MX on the thread
            ' Only files of the excel-*.tsv form in the temp folder, written since the click, are
            ' considered.
            Dim hoja = IO.Directory.GetFiles(IO.Path.GetTempPath(), "excel-*.tsv").Where(Function(x) IO.File.GetLastWriteTime(x) >= desde)
            Assert.Contains(hoja, Function(x) IO.File.ReadAllText(x).Contains(nombre))
        End Using
    End Sub

    ' Guardar: the person type first, then every missing field in one message (the surnames and
    ' CURP only for a natural person), and a status "Enviado" is refused. The type relabels the name.
    <Fact>
    Public Sub OperInuSinTran_CamposObligatoriosTipoPersonaYEnviado()
        ' Makes sure person types 1, 2 and 7 exist, so the type combo can take each of them.
        Catalogos()
        Using f As New OperInuSinTran, d As New Dialogos
            f.Show()
            ' With no type chosen, the only message is the request to choose one. The total of
            ' four messages shows that each click yields exactly one.
            f.BtnAlta.PerformClick()
            Elige(f.cmbTipoPersona, 2)
            f.BtnAlta.PerformClick()
            ' Type 1 switches the name label to the company wording and hides CURP and the
            ' paternal surname. The third message therefore leaves those fields out.
            Elige(f.cmbTipoPersona, 1)
            Assert.Equal("Denominación o Razon Social", f.lblNombre.Text)
            Assert.False(f.txtCURP.Visible Or f.txtApePaterno.Visible)
            f.BtnAlta.PerformClick()
            Elige(f.cmbTipoPersona, 7)
            Assert.Equal("Número de Fideicomiso", f.lblNombre.Text)
            f.cmbEstatusOper.SelectedValue = 5
            ' With type 7 and status 5, the fourth message is only the "Enviado" refusal, not the
            ' missing-fields list. The status check is met first.
            f.BtnAlta.PerformClick()
            Assert.Equal(4, d.Textos.Count)
            Assert.Equal("Es necesario elegir el tipo de Persona", d.Textos(0))
            For Each campo In {"Nombre", "Apellido Paterno", "RFC", "CURP", "Domicilio", "Colonia", "Estado", "Localidad", "Teléfono",
                               "Actividad Económica", "Descripción", "Razón", "Estatus Operación", "Nacionalidad", "Sucursal", "Código Postal Sucursal"}
                ' Each missing field appears as its label followed by a space and CRLF.
                Assert.Contains(campo & " " & vbCrLf, d.Textos(1))
            Next
            Assert.StartsWith("Campos Obligatorios", d.Textos(1))
            Assert.DoesNotContain("Apellido Paterno", d.Textos(2))
            Assert.DoesNotContain("CURP", d.Textos(2))
            Assert.Contains("Denominación o Razon Social", d.Textos(2))
            Assert.Equal("No es posible almacenar una alarma con estatus 'Enviado', este estatus es informativo.", d.Textos(3))
            ' After a refused save, the name label is left red.
            Assert.Equal(Drawing.Color.Red, f.lblNombre.ForeColor)
        End Using
    End Sub

    ' A double-clicked row loads the operation: a closed one read-only, an open one editable, and
    ' Guardar then updates it in place (Resultado of the procedure, no new row).
    <Fact>
    Public Sub OperInuSinTran_DobleClicCargaCerradaSoloLecturaYAbiertaSeActualiza()
        Dim c = Catalogos()
        ' Status 4 with type 1 (moral) is the closed case; status 1 with type 2 is the open one.
        Operacion(c, "CERRADA" & Marca, 4, 1)
        Dim id = Operacion(c, "ABIERTA" & Marca, 1, 2)
        Using f As New OperInuSinTran, d As New Dialogos
            f.Show()
            Fila(f.DataGrid1, "NOMBRE", "CERRADA" & Marca)
            Dispara(f.DataGrid1, "DoubleClick")
            Assert.Equal("CERRADA" & Marca, f.txtNombre.Text)
            Assert.Equal("Denominación o Razon Social", f.lblNombre.Text)
            ' A closed operation locks save, related persons, RFC and status, while clearing and
            ' printing stay available.
            Assert.False(f.BtnAlta.Enabled Or f.btnRelacionadas.Enabled Or f.txtRFC.Enabled Or f.cmbEstatusOper.Enabled)
            Assert.True(f.BtnLimpiar.Enabled And f.BtnImprimir.Enabled)

            Fila(f.DataGrid1, "ID", id)
            Dispara(f.DataGrid1, "DoubleClick")
            ' The id of the loaded operation is kept in this label, and a later save updates that
            ' row instead of inserting a new one.
            Assert.Equal(id.ToString, f.lblIdPreocupSinTran.Text)
            Assert.Equal({c.Plaza, c.Sucursal, c.Nacionalidad, 1}, {CInt(f.cmbLocalidad.SelectedValue), CInt(f.cboSucursal.SelectedValue), CInt(f.cboNacionalidad.SelectedValue), CInt(f.cmbEstatusOper.SelectedValue)})
            Assert.True(f.BtnAlta.Enabled And f.btnRelacionadas.Enabled And f.txtRFC.Enabled)
            f.txtRazon.Text = "Razón revisada"
            f.cmbEstatusOper.SelectedValue = 2
            f.BtnAlta.PerformClick()
            ' Any message other than the success text fails the test, which catches validation
            ' errors during the update.
            Assert.Empty(d.Textos.Where(Function(t) t <> "Registro creado o actualizado correctamente."))
            Dim r = Bd.Tabla("SELECT * FROM OperacionesSinTran WHERE Nombre = @p0", "ABIERTA" & Marca)
            ' A single row for the name, with the same id, proves that the save updated the row
            ' instead of adding one.
            Assert.Equal(1, r.Rows.Count)
            Assert.Equal({"Razón revisada", "2", id.ToString}, {r.Rows(0)("Razon"), r.Rows(0)("IdEstatusTransaccion").ToString, r.Rows(0)("idSinTransaccion").ToString})
            ' After the update the form goes back to a new capture: no loaded id, and the
            ' related-persons button is disabled.
            Assert.Equal("", f.lblIdPreocupSinTran.Text)
            Assert.False(f.btnRelacionadas.Enabled)
        End Using
    End Sub

    ' The worrying capture: its fields typed, Guardar stores a PREOCUPANTE operation through its own
    ' procedure (city = the town, natural person), audits and lists it in its DataGrid; a
    ' double-clicked row loads it back for editing.
    <Fact>
    Public Sub OperPreoSinTran_GuardaListaYCargaLaOperacionPreocupante()
        Dim c = Catalogos()
        Dim nombre = "LUIS" & Marca
        Using f As New OperPreoSinTran, d As New Dialogos
            f.Show()
            f.txtNombre.Text = nombre
            f.txtApePaterno.Text = "Ruiz"
            f.txtRFC.Text = "RULU800101"
            f.txtCURP.Text = "RULU800101HDFRRN01"
            f.txtDomicilio.Text = "Juarez 5"
            f.txtColonia.Text = "Roma"
            f.cmbEstado.SelectedValue = 9
            ' Raised after state 9 is set, as when a user closes the list. The town set next is
            ' the run's plaza, which belongs to state 9.
            Dispara(f.cmbEstado, "DropDownClosed")
            f.cmbPlaza.SelectedValue = c.Plaza
            f.txtTelefono.Text = "5550000"
            f.cmbActEconom.SelectedValue = c.Actividad
            f.cboNacionalidad.SelectedValue = c.Nacionalidad
            ' Only the branch is committed through its event; the other combos are set without
            ' raising one.
            Elige(f.cboSucursal, c.Sucursal)
            f.txtNota.Text = "Empleado con gastos altos"
            f.txtRazon.Text = "Preocupante"
            f.cmbEstatusOper.SelectedValue = 3
            f.BtnAlta.PerformClick()
            Assert.Equal("Registro creado o actualizado correctamente.", d.Todo)
            Dim r = Bd.Tabla("SELECT * FROM OperacionesSinTran WHERE Nombre = @p0", nombre).Rows(0)
            ' PREOCUPANTE stores IdAlarma 3 and IdPatron 1. Both Ciudad and idPlaza hold the town,
            ' and the person type is 2 although this form never asks for one.
            Assert.Equal({3, 1, c.Plaza, c.Plaza, 2, 3}, {CInt(r("IdAlarma")), CInt(r("IdPatron")), CInt(r("Ciudad")), CInt(r("idPlaza")), CInt(r("idTipoPersona")), CInt(r("IdEstatusTransaccion"))})
            ' The maternal surname was left blank and is expected as "XXXX". The other text is
            ' upper-cased.
            Assert.Equal({"RUIZ", "XXXX", "JUAREZ 5", "06600"}, {r("ApePaterno"), r("ApeMaterno"), r("Domicilio"), r("CodigoPostalSucursal")})
            Assert.Equal(1, CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = 126 AND CTxtAud LIKE @p0", "%" & nombre & "%")))

            ' This grid is bound to a DataSet, so the row is located through its first table
            ' instead of Fila. The index is valid only while the grid shows rows in table order.
            Dim filas As DataTable = f.DataGrid1.DataSource.Tables(0)
            Dim i = filas.Rows.IndexOf(filas.Select("ID = " & r("idSinTransaccion").ToString)(0))
            f.DataGrid1.CurrentRowIndex = i
            ' This form loads an operation on MouseDoubleClick, so a left-button, two-click
            ' MouseEventArgs is passed to match the handler's type.
            Dispara(f.DataGrid1, "MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
            Assert.Equal({r("idSinTransaccion").ToString, nombre, "ROMA"}, {f.lblIdPreocupSinTran.Text, f.txtNombre.Text, f.txtColonia.Text})
            Assert.Equal(c.Plaza, CInt(f.cmbPlaza.SelectedValue))
            Assert.True(f.BtnAlta.Enabled And f.btnRelacionadas.Enabled)
        End Using
    End Sub

    ' OperPreoSinTran's own mandatory fields (the city, not the locality; no person type), and "Enviado"
    ' refused before the list is shown.
    <Fact>
    Public Sub OperPreoSinTran_CamposObligatoriosYEnviado()
        ' Only messages are checked and nothing is stored, so the catalogs are not needed.
        Using f As New OperPreoSinTran, d As New Dialogos
            f.Show()
            f.BtnAlta.PerformClick()
            f.cmbEstatusOper.SelectedValue = 5
            f.BtnAlta.PerformClick()
            ' The first click, with no status set, gives the full list. The second, with status 5,
            ' gives only the refusal.
            Assert.Equal(2, d.Textos.Count)
            ' The exact text fixes the order of the fields, the " label " CRLF layout and the
            ' trailing space after the last CRLF.
            Assert.Equal("Campos Obligatorios " & vbCrLf & " Nombre " & vbCrLf & " Apellido Paterno " & vbCrLf & " RFC " & vbCrLf & " CURP " & vbCrLf &
                         " Domicilio " & vbCrLf & " Colonia " & vbCrLf & " Estado " & vbCrLf & " Ciudad " & vbCrLf & " Teléfono " & vbCrLf &
                         " Actividad Económica " & vbCrLf & " País Nacionalidad " & vbCrLf & " Descripción " & vbCrLf & " Razón " & vbCrLf &
                         " Estatus " & vbCrLf & " Sucursal " & vbCrLf & " Código Postal Sucursal " & vbCrLf & " ", d.Textos(0))
            Assert.Equal("No es posible almacenar una alarma con estatus 'Enviado', este estatus es informativo.", d.Textos(1))
        End Using
    End Sub

    ' Acts on the modal form of type T once it shows, while its opener waits in ShowDialog.
    Friend Class EnModal(Of T As Form)
        Implements IDisposable
        ''' <summary>
        ''' A WinForms Timer ticks through the UI message loop. ShowDialog runs its own loop on the
        ''' same thread, so ticks keep arriving while the opener waits.
        ''' </summary>
        Private WithEvents Reloj As New Timer With {.Interval = 50}
        Private ReadOnly Accion As Action(Of T)

        ''' <summary>
        ''' The timer starts at construction, so the object must exist before the click that opens
        ''' the modal form.
        ''' </summary>
        Public Sub New(accion As Action(Of T))
            Me.Accion = accion
            Reloj.Start()
        End Sub

        Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
            ' Only visible forms count, which skips an instance that has been created but not yet
            ' shown.
            Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
            If f Is Nothing Then Return
            ' Stopping first makes the action run once, even if it takes longer than one interval
            ' or closes the form.
            Reloj.Stop()
            Accion(f)
        End Sub

        ''' <summary>
        ''' If the modal form never appeared, disposing the timer drops the pending action and the
        ''' test continues.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Reloj.Dispose()
        End Sub
    End Class

    ' The related persons of the operation double-clicked in OperInuSinTran: Nuevo adds one (listed
    ' with its institution's name), Ver changes the one double-clicked, Eliminar asks and deletes it.
    <Fact>
    Public Sub PersonasRelacionadas_NuevoVerYEliminar()
        Dim c = Catalogos()
        Dim id = Operacion(c, "CON PERSONAS" & Marca, 3, 2)
        Using f As New OperInuSinTran, d As New Dialogos(DialogResult.Yes)
            f.Show()
            Fila(f.DataGrid1, "ID", id)
            ' The later queries filter on this operation's id, so PersonasRelacionadas works on
            ' the operation loaded by this double-click.
            Dispara(f.DataGrid1, "DoubleClick")
            Using p As New PersonasRelacionadas
                ' Alarm type 2 is the one an INUSUAL operation stores.
                p.IdTipoalarma = 2
                p.Show()
                Assert.Equal(0, p.dtgPersonas.RowCount)
                Using m As New EnModal(Of PersonasRelacionadasDet)(
                        Sub(det)
                            det.txtNoCuenta.Text = "001122"
                            det.cboClaveInst.SelectedValue = c.Institucion
                            det.txtNombre.Text = "MARIA"
                            det.txtApaterno.Text = "SOTO"
                            det.btnGuardar.PerformClick()
                        End Sub)
                    ' BtnAlta opens the detail form modally, and the pending EnModal fills it and
                    ' saves it from inside that dialog's loop.
                    p.BtnAlta.PerformClick()
                End Using
                Dim r = Bd.Tabla("SELECT * FROM PersonasRelacionadas WHERE IdTransaccion = @p0 AND IdTipoAlarma = 2", id)
                Assert.Equal(1, r.Rows.Count)
                ' A new related person is stored with IdProducto 0 and IdPatron 2; the untouched
                ' maternal surname becomes an empty string.
                Assert.Equal({"0", "2", "001122", c.Institucion, "MARIA", "SOTO", ""},
                             {r.Rows(0)("IdProducto").ToString, r.Rows(0)("IdPatron").ToString, r.Rows(0)("NoCuenta"), r.Rows(0)("ClaveCNBVInstitucion"), r.Rows(0)("Nombre"), r.Rows(0)("APaterno"), r.Rows(0)("AMaterno")})
                Assert.Equal(1, p.dtgPersonas.RowCount)
                ' The grid shows the institution's name from cat_CASFIM_ext, not its key.
                Assert.Equal("BANCO " & Marca, p.dtgPersonas.Columns("Institucion").Text)

                ' Double-clicking the single row makes it the person that Ver and Eliminar act on.
                Dispara(p.dtgPersonas, "DoubleClick")
                Using m As New EnModal(Of PersonasRelacionadasDet)(
                        Sub(det)
                            Assert.Equal({"001122", "MARIA", c.Institucion}, {det.txtNoCuenta.Text, det.txtNombre.Text, det.cboClaveInst.SelectedValue})
                            det.txtAmaterno.Text = "VEGA"
                            det.btnGuardar.PerformClick()
                        End Sub)
                    p.btnVer.PerformClick()
                End Using
                Assert.Equal("VEGA", Bd.Valor("SELECT AMaterno FROM PersonasRelacionadas WHERE IdTransaccion = @p0 AND IdTipoAlarma = 2", id))

                ' Button1 deletes the person; the Yes given to Dialogos confirms the question.
                p.Button1.PerformClick()
                Assert.Equal("Estas seguro(a) que deseas eliminar a la persona relacionada MARIA   SOTO   ", d.Textos.Last)
                Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM PersonasRelacionadas WHERE IdTransaccion = @p0 AND IdTipoAlarma = 2", id)))
                ' The grid is reloaded after the delete and now shows no rows.
                Assert.Equal(0, p.dtgPersonas.RowCount)
            End Using
        End Using
    End Sub

    ' The related person refuses a missing account, name or institution, and is read-only while
    ' the operation is closed (status 4 as its caller hands it on).
    <Fact>
    Public Sub PersonasRelacionadasDet_RechazaDatosFaltantesYBloqueaCerradas()
        Dim c = Catalogos()
        ' The detail form reads the operation's status from this shared variable; "1" leaves it
        ' editable.
        clsVaribles.Id_EstatusTransaccion = "1"
        Using det As New PersonasRelacionadasDet, d As New Dialogos
            det.ModoNuevo = True
            ' These are the values a caller sets before showing the form for a new person.
            det.IdTransaccion = "0" : det.IdProducto = "0" : det.IdPatron = "2" : det.IdTipoAlarma = "2"
            det.Show()
            det.txtNoCuenta.Text = "99"
            det.txtNombre.Text = "SIN DATOS" & Marca
            det.btnGuardar.PerformClick()
            det.cboClaveInst.SelectedValue = c.Institucion
            ' A name of a single space is refused like an empty one.
            det.txtNombre.Text = " "
            det.btnGuardar.PerformClick()
            det.txtNombre.Text = "SIN DATOS" & Marca
            det.txtNoCuenta.Text = ""
            det.btnGuardar.PerformClick()
            ' Three identical messages, one per click: a missing institution, a blank name and a
            ' missing account.
            Assert.Equal(Enumerable.Repeat("Revise por favor los datos de cuenta, institución y nombre.", 3), d.Textos)
            Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM PersonasRelacionadas WHERE Nombre = @p0", "SIN DATOS" & Marca)))
            ' A refused save leaves the form open for correction.
            Assert.True(det.Visible)
        End Using
        ' Status "4" (closed) makes the form lock saving and its inputs as soon as it shows.
        clsVaribles.Id_EstatusTransaccion = "4"
        Using det As New PersonasRelacionadasDet
            det.Show()
            Assert.False(det.btnGuardar.Enabled Or det.txtNoCuenta.Enabled Or det.cboClaveInst.Enabled)
        End Using
        ' Cleared so later tests do not inherit a closed status.
        clsVaribles.Id_EstatusTransaccion = Nothing
    End Sub

End Class
