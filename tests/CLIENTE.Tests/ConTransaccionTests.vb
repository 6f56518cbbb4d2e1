' Worrying operations with a transaction: the report (ReporteOperPreo), the capture (OperPreoAdmin),
' the additional data (OperPreoAdminDetalle), the alarm detail (Detalles) and its evidence files
' (frmListaEvidenciasAlarmas), driven as the main window's menu opens them.
Public Class ConTransaccionTests

    ' A client of a new executive with an account of the product and one operation today in the
    ' product's table; returns the operation's id.
    Public Shared Function NuevaOperacion(tabla As String, producto As Integer, referencia As String, Optional monto As Decimal = 1000) As Integer
        ' The referencia string keys each of the four rows: it is the executive's Nombre1, the
        ' client's name, the account number and the operation's reference. Each INSERT ... SELECT
        ' finds the row before it by that string and takes MAX of its id, so a reused reference
        ' picks the newest row.
        Bd.Ejecuta("INSERT INTO FUNCIONARIO (Nombre1, ApellidoPaterno) VALUES (@p0, 'EJECUTIVO')", referencia)
        Bd.Ejecuta("INSERT INTO CLIENTES (NOMBREORAZONS, IDFUNCIONARIO) SELECT @p0, MAX(IdFuncionario) FROM FUNCIONARIO WHERE Nombre1 = @p0", referencia)
        Bd.Ejecuta("INSERT INTO CUENTAS (NOCUENTA, IDCLIENTE, IDPRODUCTO) SELECT @p0, MAX(IDCLIENTE), @p1 FROM CLIENTES WHERE NOMBREORAZONS = @p0", referencia, producto)
        ' The table name is concatenated into the SQL, so tabla must be an existing table.
        ' Parameter order is @p0 = referencia and @p1 = monto. FECHA = NOW() is what makes the
        ' operation dated today.
        Bd.Ejecuta("INSERT INTO " & tabla & " (IDCUENTA, FECHA, MONTO, NUMEROREFERENCIA) SELECT MAX(IDCUENTA), NOW(), @p1, @p0 FROM CUENTAS WHERE NOCUENTA = @p0", referencia, monto)
        Return CInt(Bd.Valor("SELECT MAX(IDTRANSACCION) FROM " & tabla & " WHERE NUMEROREFERENCIA = @p0", referencia))
    End Function

    ''' <summary>
    ''' Writes one TransaccionReporte row with Fecha and FechaDeteccion both set to NOW(). Alarma
    ''' later finds it by the (transaccion, producto, tipo) triple. The tests expect status 2 to
    ''' show as EN INVESTIGACIÓN, 3 as REPORTAR, 4 as CERRADO and 5 as ENVIADO.
    ''' </summary>
    Public Shared Sub NuevaAlarma(transaccion As Integer, producto As Integer, tipo As Integer, patron As Integer, estatus As Integer, Optional nota As String = "", Optional razon As String = "")
        Bd.Ejecuta("INSERT INTO TransaccionReporte (IdTransaccion, IdProducto, IdTipoAlarma, IdPatron, IdEstatusAlarma, Fecha, Nota, Razon, FechaDeteccion) VALUES (@p0, @p1, @p2, @p3, @p4, NOW(), @p5, @p6, NOW())", transaccion, producto, tipo, patron, estatus, nota, razon)
    End Sub

    ''' <summary>
    ''' campo is pasted into the SELECT, so it can be an expression as well as a column, such as the
    ''' CONCAT used in Detalles_GuardaYRechazaRazonVacia.
    ''' </summary>
    Private Shared Function Alarma(campo As String, transaccion As Integer, producto As Integer, tipo As Integer) As Object
        Return Bd.Valor("SELECT " & campo & " FROM TransaccionReporte WHERE IdTransaccion = @p0 AND IdProducto = @p1 AND IdTipoAlarma = @p2", transaccion, producto, tipo)
    End Function

    ''' <summary>
    ''' The product is set only after Show, so the form's load code has already run. The caller owns
    ''' the returned form and disposes it with Using.
    ''' </summary>
    Private Shared Function Reporte(producto As String) As ReporteOperPreo
        Bd.Conecta()
        Dim f As New ReporteOperPreo With {.Text = "Reporte de Operaciones Preocupantes con Transacción"}
        f.Show()
        f.cmbProducto.Text = producto
        Return f
    End Function

    ' The shared values a caller sets before it shows Detalles.
    Private Shared Sub Detalle(referencia As String, transaccion As Integer, producto As Integer, patron As Integer, estatus As Integer)
        ' Detalles shows status and note from these values, so they must be set before each New
        ' Detalles. The read-only test calls this again before every form it opens.
        clsVaribles.No_Referencia = referencia : clsVaribles.Id_Transaccion = transaccion : clsVaribles.Id_Producto = producto
        clsVaribles.Id_Patron = patron : clsVaribles.Id_EstatusTransaccion = estatus
    End Sub

    <Fact>
    Public Sub ReporteOperPreo_BuscaAbreDetalleDatosAdicionalesYExporta()
        ' Clave's random suffix keeps rows left by earlier runs from matching this test's lookups.
        Dim ref = Pantalla.Clave("PREO")
        Dim id = NuevaOperacion("BANCATRADICIONAL", 1, ref, 150000)
        NuevaAlarma(id, 1, 3, 1, 3, "nota " & ref, "razon " & ref)
        Using f = Reporte("BANCA TRADICIONAL"), d As New Dialogos(DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            ' Hoja only considers sheets written after this moment, so the time is taken before
            ' BtnImprimir is clicked.
            Dim desde = Date.Now
            ' The audit count is read before the query, so the later assertion proves btnConsulta
            ' wrote exactly one audit 118 row naming the product.
            Dim auditadas = Pantalla.Auditorias(118, "%Producto:BANCA TRADICIONAL%")
            f.btnConsulta.PerformClick()
            ' Fila throws when no row holds ref, so finding the row is itself a check.
            Dim n = Pantalla.Fila(f.DataGrid1, "NUMEROREFERENCIA", ref)
            Assert.Equal("nota " & ref, f.DataGrid1.Columns("NOTA").CellText(n))
            ' IDTRANSACCION is present in the grid's data but its display column is hidden.
            Assert.False(f.DataGrid1.Splits(0).DisplayColumns.First(Function(c) c.Name = "IDTRANSACCION").Visible)
            Assert.Equal(auditadas + 1, Pantalla.Auditorias(118, "%Producto:BANCA TRADICIONAL%"))
            Dim visto As String = Nothing
            ' Doble acts on the current row, so Row is set first to open Detalles for this
            ' operation.
            f.DataGrid1.Row = n
            Using New EnDialogo(Of Detalles)(Sub(det) visto = det.txtNo_Referencia.Text & "|" & det.cmbEstatus.Text & "|" & det.txtRazon.Text)
                Pantalla.Doble(f.DataGrid1)
            End Using
            Assert.Equal(ref & "|REPORTAR|razon " & ref, visto)
            ' Here the row is current but not selected, and the tests expect that to be refused.
            ' Selecciona below is what makes it selected.
            f.btnDetalle.PerformClick()
            Assert.Contains("Seleccione un registro para capturar", d.Todo)
            Pantalla.Selecciona(f.DataGrid1, n)
            ' The action edits the reason and saves. EnDialogo then closes the form only if saving
            ' left it open.
            Using New EnDialogo(Of OperPreoAdminDetalle)(Sub(a)
                                                             visto = a.txtReferencia.Text & "|" & a.txtTransaccion.Text & "|" & a.txtProducto.Text & "|" & a.txtDescripcion.Text
                                                             a.txtRazon.Text = "otra razon"
                                                             a.btnGuardar.PerformClick()
                                                         End Sub)
                f.btnDetalle.PerformClick()
            End Using
            ' txtProducto is expected to be the product name plus " / PREOCUPANTE", and
            ' txtDescripcion the alarm's note.
            Assert.Equal(ref & "|" & id & "|BANCA TRADICIONAL / PREOCUPANTE|nota " & ref, visto)
            Assert.Equal("otra razon", Alarma("Razon", id, 1, 3))
            f.BtnImprimir.PerformClick()
            Assert.Contains(Pantalla.Hoja(desde), Function(r) r.Contains(ref))
            f.BtnLimpiar.PerformClick()
            ' Limpiar drops the grid's DataSource, which is why the next Imprimir is expected to
            ' ask for a consult first.
            Assert.Null(f.DataGrid1.DataSource)
            f.BtnImprimir.PerformClick()
            Assert.Contains("Presione primero el botón de consultar", d.Textos.Last())
        End Using
    End Sub

    ' Buscar refuses a missing product; Nuevo opens the capture.
    <Fact>
    Public Sub ReporteOperPreo_RechazaSinProductoYNuevoAbreLaCaptura()
        Using f = Reporte(""), d As New Dialogos()
            ' Reporte("") may still leave an item chosen, so the selection is cleared explicitly.
            f.cmbProducto.SelectedIndex = -1
            f.btnConsulta.PerformClick()
            Assert.Contains("Es necesario Seleccionar un Producto", d.Todo)
            f.cmbProducto.Text = "DIVISAS"
            Dim abierta = False
            Using New EnDialogo(Of OperPreoAdmin)(Sub(a) abierta = True)
                f.BtnAlta.PerformClick()
            End Using
            Assert.True(abierta)
        End Using
    End Sub

    ' Each product's report procedure reads the table named after the product without spaces.
    <Fact>
    Public Sub ReportesPorProducto_LeenLaTablaDeCadaProducto()
        ' Each tuple is (name shown in the combo, table name, product id). The table is the name
        ' with its spaces removed.
        For Each p In {("BANCA TRADICIONAL", "BANCATRADICIONAL", 1), ("MERCADO DE CAPITALES", "MERCADODECAPITALES", 2),
                       ("BANCA INTERNACIONAL", "BANCAINTERNACIONAL", 7), ("CREDITO", "CREDITO", 8), ("DIVISAS", "DIVISAS", 11)}
            Dim ref = Pantalla.Clave("PROD")
            NuevaAlarma(NuevaOperacion(p.Item2, p.Item3, ref), p.Item3, 3, 1, 3)
            Using f = Reporte(p.Item1)
                f.btnConsulta.PerformClick()
                ' Fila throws when the reference is absent, so this line is the assertion for each
                ' product.
                Pantalla.Fila(f.DataGrid1, "NUMEROREFERENCIA", ref)
            End Using
        Next
    End Sub

    ' OperPreoAdmin lists the product's operations of the executive's clients; Guardar inserts the
    ' worrying alarm the first time (audited) and updates it afterwards.
    <Fact>
    Public Sub OperPreoAdmin_BuscaLlenaDetalleEInsertaOActualiza()
        Dim ref = Pantalla.Clave("ADM")
        Dim id = NuevaOperacion("CREDITO", 8, ref, 9000)
        Bd.Conecta()
        Using f As New OperPreoAdmin, d As New Dialogos()
            f.Show()
            f.cboProducto.Text = "CREDITO"
            ' The executive's display text is Nombre1 & " " & ApellidoPaterno as NuevaOperacion
            ' inserted it. Here that is ref & " EJECUTIVO".
            f.cboFuncionario.Text = ref & " EJECUTIVO"
            f.btnConsulta.PerformClick()
            ' The executive is new and has exactly one account with one operation, so exactly one
            ' record is expected.
            Assert.Equal("Total de Registros 1", f.lblTotalreg.Text)
            ' Validation runs in order: the description is checked first, and only once it is
            ' filled is a selected transaction required.
            f.BtnAlta.PerformClick()
            Assert.Contains("Ingrese una descripción", d.Todo)
            f.txtDescripcion.Text = "sin operación" : f.txtRazon.Text = "motivo"
            f.BtnAlta.PerformClick()
            Assert.Contains("Primero debes seleccionar una transacción", d.Todo)
            ' With a single row, the double click picks this operation. The account number shown
            ' equals ref because NuevaOperacion used it as NOCUENTA.
            Pantalla.Doble(f.DataGrid1)
            Assert.Equal(CStr(id), f.Label24.Text)
            Assert.Equal(ref, f.lblNumCuenta.Text)
            f.txtDescripcion.Text = "primera"
            f.txtRazon.Text = "motivo"
            f.BtnAlta.PerformClick()
            Assert.Equal("primera", Alarma("Nota", id, 8, 3))
            Assert.Equal(3, CInt(Alarma("IdEstatusAlarma", id, 8, 3)))
            ' The trailing space in the pattern stops an id such as 12 from also matching text for
            ' 123.
            Assert.Equal(1, Pantalla.Auditorias(114, "%Transaccion = " & id & " %"))
            ' Reopening the row reloads the saved note, and the next save must update that row.
            Pantalla.Doble(f.DataGrid1)
            Assert.Equal("primera", f.txtDescripcion.Text)
            f.txtDescripcion.Text = "segunda"
            f.BtnAlta.PerformClick()
            Assert.Equal("segunda", Alarma("Nota", id, 8, 3))
            ' A count of 1 after two saves proves the second save updated the row instead of
            ' inserting a new one.
            Assert.Equal(1, CInt(Bd.Valor("SELECT COUNT(*) FROM TransaccionReporte WHERE IdTransaccion = @p0 AND IdProducto = 8", id)))
        End Using
    End Sub

    ' Detalles saves note, reason, status and flag, audits and closes; an empty reason is refused.
    <Fact>
    Public Sub Detalles_GuardaYRechazaRazonVacia()
        Dim ref = Pantalla.Clave("DET")
        Dim id = NuevaOperacion("DIVISAS", 11, ref)
        NuevaAlarma(id, 11, 2, 2, 2, "n0", "r0")
        Detalle(ref, id, 11, 2, 2)
        Using f As New Detalles, d As New Dialogos()
            f.Show()
            ' Status 2 from Detalle is expected to show as EN INVESTIGACIÓN.
            Assert.Equal("EN INVESTIGACIÓN", f.cmbEstatus.Text)
            Assert.Equal("n0", f.txtDescripcion.Text)
            f.txtRazon.Text = ""
            f.BtnGuardar.PerformClick()
            Assert.Contains("Debe de indicar una razón", d.Todo)
            ' After the refusal the form stays open.
            Assert.True(f.Visible)
            f.txtRazon.Text = "revisada"
            f.cmbEstatus.SelectedValue = 3
            f.chk24H.Checked = True
            f.BtnGuardar.PerformClick()
            Assert.False(f.Visible)
            ' The expected text is built as Razon|IdEstatusAlarma|b24H, for example "revisada|3|1"
            ' for a checked chk24H.
            Assert.Equal("revisada|3|1", Alarma("CONCAT(Razon, '|', IdEstatusAlarma, '|', b24H)", id, 11, 2))
            ' There is no trailing %, so the audit text must end in "Patron:2", and the reference
            ' must be followed by a comma.
            Assert.Equal(1, Pantalla.Auditorias(112, "%No. Referencia:" & ref & ",%Patron:2"))
        End Using
    End Sub

    ' A closed (4) or sent (5) alarm opens read-only.
    <Fact>
    Public Sub Detalles_AlarmaCerradaOEnviadaSoloLectura()
        Dim ref = Pantalla.Clave("CER")
        Dim id = NuevaOperacion("BANCATRADICIONAL", 1, ref)
        ' One row with status 4 serves both passes. The shown status text follows the status given
        ' to Detalle, since pass 5 expects ENVIADO from this same row.
        NuevaAlarma(id, 1, 3, 1, 4, "cerrada", "ya")
        For Each estatus In {4, 5}
            Detalle(ref, id, 1, 1, estatus)
            Using f As New Detalles
                f.Show()
                Assert.Equal(If(estatus = 4, "CERRADO", "ENVIADO"), f.cmbEstatus.Text)
                Assert.Equal("cerrada", f.txtDescripcion.Text)
                ' Or, not OrElse, evaluates every operand, so the single assertion fails if any
                ' one control is enabled.
                Assert.False(f.BtnGuardar.Enabled Or f.txtRazon.Enabled Or f.cmbEstatus.Enabled Or f.btnAgregarEvidencia.Enabled Or f.btnVerEvidencia.Enabled)
            End Using
        Next
    End Sub

    ' Agregar Evidencia stores the chosen file once per name; Ver Evidencia lists the alarm's files,
    ' writes one back to the temp folder and deletes it after asking.
    <Fact>
    Public Sub Evidencias_AgregaRechazaDuplicadoListaLeeYElimina()
        Dim ref = Pantalla.Clave("EVI")
        Dim id = NuevaOperacion("BANCAINTERNACIONAL", 7, ref)
        NuevaAlarma(id, 7, 3, 1, 1)
        ' Bytes with no viewer here, so the file opened back starts no window on the test's display.
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "evidencia-" & ref & ".bin")
        ' The content is every byte value 0 to 255 followed by ref, which makes the file's content
        ' distinct in each run.
        Dim contenido = Enumerable.Range(0, 256).Select(Function(b) CByte(b)).Concat(Text.Encoding.ASCII.GetBytes(ref)).ToArray()
        IO.File.WriteAllBytes(archivo, contenido)
        Detalle(ref, id, 7, 1, 1)
        Using f As New Detalles, d As New Dialogos(DialogResult.OK, DialogResult.OK, DialogResult.No, DialogResult.Yes)
            f.Show()
            For i = 1 To 2
                ' The file dialog is matched by its class name DialogForm, because T is only Form.
                ' The loop adds the same file twice.
                Using New EnDialogo(Of Form)(Sub(a) Pantalla.EligeArchivo(a, archivo), "DialogForm")
                    f.btnAgregarEvidencia.PerformClick()
                End Using
            Next
            Assert.Contains("se agregaron correctamente", d.Textos(0))
            Assert.Contains("ya cuenta con un archivo del mismo nombre", d.Textos(1))
            ' Two adds of the same name leave one stored row.
            Assert.Equal(1, CInt(Bd.Valor("SELECT COUNT(*) FROM tbl_Evidencias WHERE IdTransaccion = @p0 AND IdProducto = 7", id)))
            Dim copia = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, IO.Path.GetFileName(archivo))
            ' The source file is deleted before viewing, so the bytes read from copia must come
            ' from the stored evidence.
            IO.File.Delete(archivo)
            Using New EnDialogo(Of frmListaEvidenciasAlarmas)(Sub(l)
                                                                  Assert.Equal(IO.Path.GetFileName(archivo), l.grdLista.Columns("NombreArchivo").CellText(0))
                                                                  Pantalla.Doble(l.grdLista)
                                                                  l.btnVerEvidencia.PerformClick()
                                                                  Assert.Equal(contenido, IO.File.ReadAllBytes(copia))
                                                                  ' The tests expect the first Eliminar to keep the
                                                                  ' row and the second to remove it, which fits the No
                                                                  ' then Yes left among the Dialogos answers.
                                                                  l.BtnEliminar.PerformClick()
                                                                  Assert.Equal(1, l.grdLista.RowCount)
                                                                  l.BtnEliminar.PerformClick()
                                                                  Assert.Equal(0, l.grdLista.RowCount)
                                                                  ' The action closes the list itself, so EnDialogo
                                                                  ' finds it no longer visible and skips its own
                                                                  ' Close.
                                                                  l.Close()
                                                              End Sub)
                f.btnVerEvidencia.PerformClick()
            End Using
            Assert.Contains("deseas eliminar el archivo", d.Textos(2))
            Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM tbl_Evidencias WHERE IdTransaccion = @p0 AND IdProducto = 7", id)))
        End Using
    End Sub

End Class

' Shared by the operation tests: user actions on the program's grids and dialogs.
Public Module Pantalla
    ''' <summary>
    ''' OnDoubleClick is a protected instance method, so reflection needs NonPublic with Instance to
    ''' find it.
    ''' </summary>
    Private ReadOnly Oculto As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Public Function Clave(prefijo As String) As String
        ' The result is the prefix plus the first 10 uppercase hex digits of a new GUID; for
        ' example "PREO" gives a 14-character reference.
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
    End Function

    Public Function Fila(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, columna As String, valor As String) As Integer
        ' First throws InvalidOperationException when no cell text equals valor exactly, so a
        ' missing row fails the caller.
        Return Enumerable.Range(0, grid.RowCount).First(Function(i) grid.Columns(columna).CellText(i) = valor)
    End Function

    ' A double click on the grid's current row (Row set first when given).
    Public Sub Doble(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, Optional fila As Integer = -1)
        If fila >= 0 Then grid.Row = fila
        ' Calling Control.OnDoubleClick by reflection raises the grid's DoubleClick handlers
        ' without any mouse input.
        GetType(Control).GetMethod("OnDoubleClick", Oculto).Invoke(grid, {EventArgs.Empty})
    End Sub

    ' A click on the row's record selector: the row becomes the selected one.
    Public Sub Selecciona(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, fila As Integer)
        grid.Row = fila
        ' Selection is set on the grid's inner DataGridView child. First throws if the grid has
        ' none.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        ' Clearing first leaves fila as the only selected row.
        dgv.ClearSelection()
        dgv.Rows(fila).Selected = True
    End Sub

    ' Mono's file dialog: the file's path typed as its name, then Open.
    Public Sub EligeArchivo(dialogo As Form, ruta As String)
        ' Only an editable ComboBox of exactly that type is used, which skips derived combo types
        ' on the dialog.
        dialogo.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
        dialogo.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
    End Sub

    Public Function Auditorias(suceso As Integer, texto As String) As Integer
        ' texto is used as a LIKE pattern, so callers supply their own % wildcards.
        Return CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = @p0 AND CTxtAud LIKE @p1", suceso, texto))
    End Function

    ' The lines of the last sheet the Excel stand-in wrote since desde.
    Public Function Hoja(desde As Date) As String()
        ' The one-second slack tolerates coarse file timestamps. Last throws when no sheet was
        ' written, which fails the test.
        Dim f = IO.Directory.GetFiles(IO.Path.GetTempPath(), "excel-*.tsv").Where(Function(x) IO.File.GetLastWriteTime(x) >= desde.AddSeconds(-1)).OrderBy(Function(x) IO.File.GetLastWriteTime(x)).Last()
        Return IO.File.ReadAllLines(f)
    End Function
End Module

' When a form of type T (of the given class name, if any) shows, runs accion on it once; Dispose
' raises what accion raised, or fails when the form never showed.
Public Class EnDialogo(Of T As Form)
    Implements IDisposable
    ''' <summary>
    ''' This Windows Forms timer ticks on the UI thread inside the modal dialog's message loop, so
    ''' Accion runs while ShowDialog blocks the test's click.
    ''' </summary>
    Private WithEvents Reloj As New Timer With {.Interval = 50}
    Private ReadOnly Accion As Action(Of T)
    Private ReadOnly Tipo As String
    Private Hecho As Boolean
    ''' <summary>
    ''' An exception thrown in Tick would surface in the message loop instead of the test, so it is
    ''' kept here for Dispose to rethrow.
    ''' </summary>
    Private Fallo As Exception

    Public Sub New(accion As Action(Of T), Optional tipo As String = Nothing)
        Me.Accion = accion
        Me.Tipo = tipo
        ' The timer starts at construction, so the EnDialogo must be created before the click that
        ' opens the dialog.
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        ' Requiring Visible and Modal limits the match to forms shown with ShowDialog. Tipo
        ' compares the exact class name.
        Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso (Tipo Is Nothing OrElse x.GetType().Name = Tipo))
        If f Is Nothing Then Return
        ' Stopping before Accion prevents a later tick from running the action again while Accion
        ' itself pumps messages.
        Reloj.Stop()
        Hecho = True
        Try
            Accion(f)
        Catch ex As Exception
            Fallo = ex
        End Try
        ' Closing the form lets ShowDialog return, so the click that opened it can finish.
        If f.Visible Then f.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
        ' ExceptionDispatchInfo rethrows the action's exception with its original stack trace.
        ' That check runs before the not-shown assertion.
        If Fallo IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Fallo).Throw()
        Assert.True(Hecho, GetType(T).Name & " no se abrió")
    End Sub
End Class
