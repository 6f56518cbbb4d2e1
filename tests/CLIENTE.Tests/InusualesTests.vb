' Unusual operations: split operations (FRMFraccionadas), new unusual operations (FrmNewInsuales,
' FRCalificacion), alarms due (FrmVigenciaAlertas, frmVigenciaCon, CierreGrupal, DetallesSin), the
' unusual-operations report (RepOpInusuales) and dormant accounts (DormatAccount).
Public Class InusualesTests
    ''' <summary>
    ''' Flags for reaching protected and private instance members by reflection.
    ''' </summary>
    Private Shared ReadOnly Oculto As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' Takes a form already built, opens the connection and shows it; no DoEvents follows.
    ''' </summary>
    Private Shared Function Abre(Of T As Form)(f As T) As T
        Bd.Conecta()
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' FindStringExact gives -1 for a missing text, so the test fails there rather than later.
    ''' </summary>
    Private Shared Sub Elige(combo As ComboBox, texto As String)
        combo.SelectedIndex = combo.FindStringExact(texto)
        Assert.NotEqual(-1, combo.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Reads one field or expression of the alarm row for a transaction, product and pattern. campo
    ''' goes into the SQL as written, so it can be a CONCAT.
    ''' </summary>
    Private Shared Function Alarma(campo As String, transaccion As Integer, producto As Integer, patron As Integer) As Object
        Return Bd.Valor("SELECT " & campo & " FROM TransaccionReporte WHERE IdTransaccion = @p0 AND IdProducto = @p1 AND IdPatron = @p2", transaccion, producto, patron)
    End Function

    ' The background the grid's row style gives a row.
    Private Shared Function Fondo(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, fila As Integer) As Drawing.Color
        ' The grid's rows are drawn by a DataGridView among its child controls.
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        Dim color As Drawing.Color
        Dim h As DataGridViewCellFormattingEventHandler = Sub(s, e) color = e.CellStyle.BackColor
        AddHandler dgv.CellFormatting, h
        ' Reading FormattedValue raises CellFormatting for that cell, so the handler sees the
        ' style the row gets; the value itself is not used.
        Dim v = dgv.Rows(fila).Cells(1).FormattedValue
        ' The handler is removed so later formatting no longer writes into the captured variable.
        RemoveHandler dgv.CellFormatting, h
        Return color
    End Function

    ' A click on the row's check box (column Marcar, the first).
    Private Shared Sub Marca(grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, fila As Integer)
        Dim dgv = grid.Controls.OfType(Of DataGridView)().First()
        ' A cell click on column 0 toggles the row's mark.
        GetType(DataGridView).GetMethod("OnCellClick", Oculto).Invoke(dgv, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    <Fact>
    Public Sub Fraccionadas_BuscaDetallaAbreDetallesYExporta()
        Dim ref = Pantalla.Clave("FRA")
        Dim id = ConTransaccionTests.NuevaOperacion("BANCATRADICIONAL", 1, ref, 4500)
        ' A second operation on the same account and date, 4000 with reference SEGUNDA, forms the
        ' split pair with the first.
        Bd.Ejecuta("INSERT INTO BANCATRADICIONAL (IDCUENTA, FECHA, MONTO, NUMEROREFERENCIA) SELECT IDCUENTA, FECHA, 4000, 'SEGUNDA' FROM BANCATRADICIONAL WHERE IDTRANSACCION = @p0", id)
        ConTransaccionTests.NuevaAlarma(id, 1, 2, 3, 1)
        ' Yes goes to the first box shown, and every later box gets OK.
        Using f = Abre(New FRMFraccionadas), d As New Dialogos(DialogResult.Yes)
            f.btnConsulta.PerformClick()
            Assert.Contains("Es necesario Seleccionar un Producto", d.Todo)
            Elige(f.cboProducto, "BANCA TRADICIONAL")
            Elige(f.cmbCliente, ref)
            f.btnConsulta.PerformClick()
            Assert.Equal("1", f.txtTotFrac.Text)
            Assert.Equal(ref, f.dgvFraccionada.Item("NUMEROREFERENCIA", 0).Value)
            ' The 4500 operation shows as currency in column 7, and the details list both
            ' operations.
            Assert.Equal(String.Format("{0:c2}", 4500D), f.dgvFraccionada.Rows(0).Cells(7).FormattedValue)
            Assert.Equal("2", f.txtTotFraccionada.Text)
            Assert.Equal(2, f.Flgdetalle.RowCount)
            Dim visto As String = Nothing
            ' The callback records what the Detalles form shows when it opens.
            Using New EnDialogo(Of Detalles)(Sub(det) visto = det.txtReportadoPor.Text & "|" & det.txtNo_Referencia.Text & "|" & det.cmbEstatus.Text)
                Dim cabecera = f.dgvFraccionada.GetRowDisplayRectangle(0, False)
                ' A double-click 5 pixels into the first row's display area.
                GetType(Control).GetMethod("OnMouseDoubleClick", Oculto).Invoke(f.dgvFraccionada, {New MouseEventArgs(MouseButtons.Left, 2, 5, cabecera.Y + 5, 0)})
            End Using
            Assert.Equal("FRACCIONADA|" & ref & "|PENDIENTE", visto)
            ' Opening the detail added no box to the product warning.
            Assert.Equal(1, d.Textos.Count)
            ' Taken before exporting, so only a sheet written after it is read.
            Dim desde = Date.Now
            f.BtnImprimir.PerformClick()
            Assert.Contains(Pantalla.Hoja(desde), Function(r) r.Contains("SEGUNDA"))
            ' A failed search (an account longer than any) is shown; one with no rows leaves nothing to export.
            f.txtCuenta.Text = New String("9"c, 31)
            f.btnConsulta.PerformClick()
            ' The failed search's error text is shown in a box.
            Assert.Contains("too long", d.Textos.Last)
            f.txtCuenta.Text = "NO" & ref
            f.btnConsulta.PerformClick()
            f.BtnImprimir.PerformClick()
            ' A search with no rows leaves the export asking for a search first.
            Assert.StartsWith("Presione primero", d.Textos.Last)
            f.BtnLimpiar1.PerformClick()
            Assert.Equal(0, f.dgvFraccionada.Columns.Count)
            Assert.Null(f.Flgdetalle.DataSource)
        End Using
    End Sub

    ' New unusual operations: the client's accounts, the search with its count and audit, the
    ' qualification as an unusual alarm, and the export with its screenshot.
    <Fact>
    Public Sub NuevasInusuales_BuscaCalificaYExporta()
        Dim ref = Pantalla.Clave("NUE")
        Dim id = ConTransaccionTests.NuevaOperacion("MERCADODECAPITALES", 2, ref)
        ' Three OKs, then Yes for the fourth box.
        Using f = Abre(New FrmNewInsuales), d As New Dialogos(DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.Yes)
            Elige(f.CMBCliente, ref)
            ' Setting SelectedIndex does not raise SelectionChangeCommitted, so it is raised by
            ' reflection; with no product chosen the form warns.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Oculto).Invoke(f.CMBCliente, {EventArgs.Empty})
            Assert.Contains("Seleccione un producto", d.Todo)
            f.BtnConsultar.PerformClick()
            Assert.Contains("Seleccione un Producto", d.Textos(1))
            Elige(f.CMBProducto, "MERCADO DE CAPITALES")
            ' Raised again now that a product is chosen, so the client's accounts load.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Oculto).Invoke(f.CMBCliente, {EventArgs.Empty})
            Elige(f.cmbCuenta, ref)
            ' Audit entries with code 121 for this account, counted before the search.
            Dim auditadas = Pantalla.Auditorias(121, "Consulta Nuevas Inusuales%Numcuenta=" & ref & ",%")
            f.BtnConsultar.PerformClick()
            Assert.Equal("Total de Registros 1", f.Label6.Text)
            Assert.False(f.GridCentral.Splits(0).DisplayColumns(1).Visible)
            Assert.Equal(auditadas + 1, Pantalla.Auditorias(121, "Consulta Nuevas Inusuales%Numcuenta=" & ref & ",%"))
            Dim visto As String = Nothing
            Using New EnDialogo(Of FRCalificacion)(Sub(c)
                                                       visto = c.txtNombre.Text & "|" & c.txtReferencia.Text & "|" & c.txtTransaccion.Text
                                                       c.txtNota.Text = "nota " & ref
                                                       c.txtRazon.Text = "inusual"
                                                       c.btnGuardar.PerformClick()
                                                   End Sub)
                ' Double-clicking row 0 opens FRCalificacion, which the callback reads, fills and
                ' saves.
                Pantalla.Doble(f.GridCentral, 0)
            End Using
            Assert.Equal(ref & "|" & ref & "|" & id, visto)
            ' The alarm for product 2, pattern 2 keeps the note and reason with status 1 and type
            ' 2.
            Assert.Equal("nota " & ref & "|inusual|1|2", Alarma("CONCAT(Nota, '|', Razon, '|', IdEstatusAlarma, '|', IdTipoAlarma)", id, 2, 2))
            Assert.Equal("PENDIENTE", f.GridCentral.Columns("ESTATUS ALARMA").CellText(0))
            Dim desde = Date.Now
            f.BtnExpor.PerformClick()
            Assert.Contains(Pantalla.Hoja(desde), Function(r) r.Contains(ref))
            ' Export also leaves a screenshot in the temp folder; one second of margin allows for
            ' timestamp rounding.
            Assert.NotEmpty(IO.Directory.GetFiles(IO.Path.GetTempPath(), "screenlog-*.png").Where(Function(x) IO.File.GetLastWriteTime(x) >= desde.AddSeconds(-1)))
            Elige(f.cmbCuenta, ref)
            ' A range two to three days back holds no operation.
            f.DTMFecha1.Value = Date.Today.AddDays(-3) : f.DTMFecha2.Value = Date.Today.AddDays(-2)
            f.BtnConsultar.PerformClick()
            Assert.Equal("Total de Registros 0", f.Label6.Text)
            f.BtnExpor.PerformClick()
            Assert.Contains("No existe información para exportar", d.Textos.Last())
        End Using
    End Sub

    ' Alarms due with transaction: list, colours, grouping refusals, group close and detail.
    <Fact>
    Public Sub VigenciaConTransaccion_ListaColoreaAgrupaYCierra()
        Dim ref = Pantalla.Clave("VIG")
        Dim id1 = ConTransaccionTests.NuevaOperacion("DIVISAS", 11, ref)
        ' A second operation on the same account with reference ref & "B"; its id is fetched by
        ' that reference.
        Bd.Ejecuta("INSERT INTO DIVISAS (IDCUENTA, FECHA, MONTO, NUMEROREFERENCIA) SELECT IDCUENTA, FECHA, 10, @p1 FROM DIVISAS WHERE IDTRANSACCION = @p0", id1, ref & "B")
        Dim id2 = CInt(Bd.Valor("SELECT IDTRANSACCION FROM DIVISAS WHERE NUMEROREFERENCIA = @p0", ref & "B"))
        ConTransaccionTests.NuevaAlarma(id1, 11, 2, 2, 1)
        ConTransaccionTests.NuevaAlarma(id2, 11, 2, 2, 2)
        ' Detected 70 days ago, which the grid shows as -10 days to due.
        Bd.Ejecuta("UPDATE TransaccionReporte SET FechaDeteccion = NOW() - INTERVAL 70 DAY WHERE IdTransaccion = @p0 AND IdProducto = 11", id1)
        Using menu = Abre(New FrmVigenciaAlertas), d As New Dialogos()
            menu.btnConTransaccion.PerformClick()
            ' The button opens frmVigenciaCon without blocking; Single fails unless exactly one is
            ' open.
            Using f = Application.OpenForms.OfType(Of frmVigenciaCon)().Single()
                Elige(f.cmbCliente, ref)
                f.BtnConsul.PerformClick()
                Assert.Equal("Total de Registros 2", f.lblNumReg.Text)
                Dim n1 = Pantalla.Fila(f.C1TrueDBGrid1, "NUMEROREFERENCIA", ref)
                Dim n2 = Pantalla.Fila(f.C1TrueDBGrid1, "NUMEROREFERENCIA", ref & "B")
                Assert.Equal("-10", f.C1TrueDBGrid1.Columns("DIAS VENCIMIENTO").CellText(n1))
                ' The overdue row and the other get different backgrounds.
                Assert.Equal(Drawing.Color.CornflowerBlue, Fondo(f.C1TrueDBGrid1, n1))
                Assert.Equal(Drawing.Color.LightGray, Fondo(f.C1TrueDBGrid1, n2))
                Marca(f.C1TrueDBGrid1, n1)
                f.btnAgrupar.PerformClick()
                Assert.Contains("Debe seleccionar al menos dos elementos", d.Todo)
                Marca(f.C1TrueDBGrid1, n2)
                ' Status 4 is closed, so grouping is refused; only the grid's bound row changes.
                CType(f.C1TrueDBGrid1(n2), DataRowView)("IDESTATUSALARMA") = 4
                f.btnAgrupar.PerformClick()
                Assert.Contains("tienen estatus cerrado", d.Textos.Last())
                ' Back to 2, which Detalles shows as EN INVESTIGACIÓN.
                CType(f.C1TrueDBGrid1(n2), DataRowView)("IDESTATUSALARMA") = 2
                Dim visto As String = Nothing
                Using New EnDialogo(Of Detalles)(Sub(det) visto = det.txtNo_Referencia.Text & "|" & det.cmbEstatus.Text)
                    Pantalla.Doble(f.C1TrueDBGrid1, n2)
                End Using
                Assert.Equal(ref & "B|EN INVESTIGACIÓN", visto)
                ' The rows are found again by reference and marked afresh before grouping.
                Marca(f.C1TrueDBGrid1, Pantalla.Fila(f.C1TrueDBGrid1, "NUMEROREFERENCIA", ref))
                Marca(f.C1TrueDBGrid1, Pantalla.Fila(f.C1TrueDBGrid1, "NUMEROREFERENCIA", ref & "B"))
                Using New EnDialogo(Of CierreGrupal)(Sub(c)
                                                         visto = c.txtTransacciones.Text & "|" & c.cmbEstatus.Text
                                                         c.txtNota.Text = "cierre " & ref
                                                         c.txtRazon.Text = "sin sustento"
                                                         c.btnGuardar.PerformClick()
                                                     End Sub)
                    ' With two open rows marked, Agrupar opens CierreGrupal, which the callback
                    ' reads and saves.
                    f.btnAgrupar.PerformClick()
                End Using
                Assert.Contains(id1 & "; ", visto)
                Assert.Contains(id2 & "; ", visto)
                Assert.EndsWith("|CERRADO", visto)
                Assert.Equal("cierre " & ref & "|4", Alarma("CONCAT(Nota, '|', IdEstatusAlarma)", id1, 11, 2))
                Assert.Equal("cierre " & ref & "|4", Alarma("CONCAT(Nota, '|', IdEstatusAlarma)", id2, 11, 2))
                ' Closed alarms leave the list.
                Assert.Equal(0, f.C1TrueDBGrid1.RowCount)
            End Using
        End Using
    End Sub

    ' Alarms due without transaction: the list and DetallesSin, which saves note, reason and status.
    <Fact>
    Public Sub VigenciaSinTransaccion_ListaYGuardaDetalle()
        Dim nombre = Pantalla.Clave("SIN")
        ' Detected now, so 60 days remain.
        Bd.Ejecuta("INSERT INTO OperacionesSinTran (IdPatron, IdAlarma, Nombre, ApePaterno, Nota, IdEstatusTransaccion, FechaDeteccion, FechaOperacion) VALUES (2, 2, @p0, 'PEREZ', 'previa', 1, NOW(), NOW())", nombre)
        Using menu = Abre(New FrmVigenciaAlertas), d As New Dialogos()
            menu.btnSinTransaccion.PerformClick()
            Using f = Application.OpenForms.OfType(Of frmVigenciaCon)().Single()
                Dim n = Pantalla.Fila(f.C1TrueDBGrid1, "NOMBRE", nombre)
                Assert.Equal("60", f.C1TrueDBGrid1.Columns("DIAS VENCIMIENTO").CellText(n))
                Dim visto As String = Nothing
                Using New EnDialogo(Of DetallesSin)(Sub(s)
                                                        visto = s.txtNombre.Text & "|" & s.cmbEstatus.Text & "|" & s.txtNota.Text
                                                        ' This first Guardar has no reason and is refused;
                                                        ' the reason and status are set before the second.
                                                        s.btnGuardar.PerformClick()
                                                        s.txtRazon.Text = "investigar"
                                                        Elige(s.cmbEstatus, "EN INVESTIGACIÓN")
                                                        s.btnGuardar.PerformClick()
                                                    End Sub)
                    Pantalla.Doble(f.C1TrueDBGrid1, n)
                End Using
                ' The name shows with the surname and a trailing space.
                Assert.Equal(nombre & " PEREZ |PENDIENTE|previa", visto)
                Assert.Contains("Debe de indicar una razón", d.Todo)
                ' EN INVESTIGACIÓN is stored as 2.
                Assert.Equal("investigar|2", Bd.Valor("SELECT CONCAT(Razon, '|', IdEstatusTransaccion) FROM OperacionesSinTran WHERE Nombre = @p0", nombre))
            End Using
        End Using
    End Sub

    ' The report of unusual operations opens with its combos filled by its load handler.
    <Fact>
    Public Sub RepOpInusuales_AbreConSusCombos()
        Dim cliente = Pantalla.Clave("REP")
        ' A client of its own, so the combo must be filled from the table.
        Bd.Ejecuta("INSERT INTO CLIENTES (NOMBREORAZONS) VALUES (@p0)", cliente)
        Using f = Abre(New RepOpInusuales)
            Assert.Equal(0, f.cmbProducto.SelectedIndex)
            Assert.Equal(-1, f.cmbStatus.SelectedIndex)
            Assert.NotEqual(-1, f.cmbStatus.FindStringExact("CERRADO"))
            Assert.NotEqual(-1, f.cmbPatron.FindStringExact("PATRON FRACCIONADAS"))
            Assert.NotEqual(-1, f.cmbCliente.FindStringExact(cliente))
        End Using
    End Sub

    ' Dormant accounts: never operated and by days, the amount as currency, count, audit, export.
    <Fact>
    Public Sub CuentasDormidas_BuscaYExporta()
        Dim ref = Pantalla.Clave("DOR")
        Dim id = ConTransaccionTests.NuevaOperacion("CREDITO", 8, ref)
        ' The operation's date is moved 100 days back.
        Bd.Ejecuta("UPDATE CREDITO SET FECHA = NOW() - INTERVAL 100 DAY WHERE IDTRANSACCION = @p0", id)
        ' A second account for the same client, never operated, with balance 1234.5.
        Bd.Ejecuta("INSERT INTO CUENTAS (NOCUENTA, IDCLIENTE, IDPRODUCTO, SALDO) SELECT @p1, IDCLIENTE, 8, 1234.5 FROM CUENTAS WHERE NOCUENTA = @p0", ref, ref & "N")
        Using f = Abre(New DormatAccount), d As New Dialogos(DialogResult.Yes)
            Elige(f.cmbProducto, "CREDITO")
            f.opt_NeverOp.Checked = True
            f.btnConsulta.PerformClick()
            Dim n = Pantalla.Fila(f.DataGrid1, "NOCUENTA", ref & "N")
            Assert.Equal(String.Format("{0:C}", 1234.5D), f.DataGrid1.Columns(6).CellText(n))
            ' The operated account is left out of the never-operated list.
            Assert.Throws(Of InvalidOperationException)(Sub() Pantalla.Fila(f.DataGrid1, "NOCUENTA", ref))
            Assert.Equal("Resultados: " & f.DataGrid1.RowCount, f.Label2.Text)
            f.opt_Days.Checked = True
            f.txt_Dias.Text = "90"
            Dim auditadas = Pantalla.Auditorias(118, "Producto: CREDITO. Consulta de Cuentas Dormidas que no han operado en 90 días")
            ' 100 days without operation passes the 90-day filter.
            f.btnConsulta.PerformClick()
            Pantalla.Fila(f.DataGrid1, "NOCUENTA", ref)
            Assert.Equal(auditadas + 1, Pantalla.Auditorias(118, "Producto: CREDITO. Consulta de Cuentas Dormidas que no han operado en 90 días"))
            Dim desde = Date.Now
            f.BtnImprimir.PerformClick()
            Assert.Contains(Pantalla.Hoja(desde), Function(r) r.Contains(ref))
            ' Limpiar empties the grid and the count label.
            f.BtnLimpiar1.PerformClick()
            Assert.Equal("Resultados: ", f.Label2.Text)
            Assert.Equal(0, f.DataGrid1.RowCount)
        End Using
    End Sub

    ' Buscar needs a product and, by days or both, a numeric day count; Exportar needs a search
    ' with rows and no more than 65000 of them.
    <Fact>
    Public Sub CuentasDormidas_RechazosDeDiasYExportacion()
        Using f = Abre(New DormatAccount), d As New Dialogos()
            f.BtnImprimir.PerformClick()
            Assert.Contains("Realiza una consulta", d.Textos.Last())
            f.btnConsulta.PerformClick()
            Assert.Contains("Es necesario seleccionar un Producto", d.Textos.Last())
            Elige(f.cmbProducto, "DIVISAS")
            ' Both by-days and both-options need a numeric day count; empty text and letters are
            ' refused.
            For Each opcion In {f.opt_Days, f.opt_All}
                opcion.Checked = True
                For Each dias In {"", "abc"}
                    f.txt_Dias.Text = dias
                    f.btnConsulta.PerformClick()
                    Assert.Contains("Es necesario proporcionar el número de días", d.Textos.Last())
                Next
            Next
            Dim vistos = d.Textos.Count
            f.opt_NeverOp.Checked = True
            f.btnConsulta.PerformClick()
            ' Never-operated needs no day count, so no new box appears.
            Assert.Equal(vistos, d.Textos.Count)
            ' The form's private clCmp holds the data set the export reads; replacing it reaches
            ' the export checks without a search.
            Dim cmp = CType(GetType(DormatAccount).GetField("clCmp", Oculto).GetValue(f), ExecConexion.clsComplejo)
            cmp.ds = New DataSet
            cmp.ds.Tables.Add().Columns.Add("NOCUENTA")
            f.BtnImprimir.PerformClick()
            Assert.Contains("No hay datos para exportar", d.Textos.Last())
            ' 65001 rows, one above the 65000 allowed.
            For i = 1 To 65001
                cmp.ds.Tables(0).Rows.Add(i)
            Next
            f.BtnImprimir.PerformClick()
            Assert.Contains("excede el número permitido de filas", d.Textos.Last())
        End Using
    End Sub

End Class
