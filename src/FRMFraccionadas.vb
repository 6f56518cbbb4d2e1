' Lets the user filter transactions by product, client, account, status and a date range, lists
' them in a DataGridView and shows the selected row's detail in a C1 TrueDBGrid, which can be
' exported to Excel. A search builds a stored-procedure call whose name depends on the product
' text, runs it through clsComplejo and binds the first table. Each selection change in that grid
' then runs a detail procedure keyed on the row's first cell. Double-clicking a row header copies
' the row's identifiers into shared clsVaribles fields, opens the Detalles dialog and searches
' again. The limpiando flag must be set while the main grid is cleared, or the selection handler
' reloads detail in the middle of the clear.
Imports C1.Win.C1TrueDBGrid
Imports System.Windows.Forms
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices.Marshal
Imports System.Data
Imports System.Data.OleDb
Imports System.ServiceModel

Public Class FRMFraccionadas

    Dim clCmpCte As New clsComplejo
    Dim clCmpCta As New clsComplejo
    Dim clCmpPro As New clsComplejo
    Dim clCmp As New clsComplejo
    Dim Estatus As New clsComplejo
    Dim clCmpDev As New clsComplejo

    Dim Cuenta As New clsComplejo
    Dim Cliente As New clsComplejo

    ''' <summary>
    ''' Transaction id taken from column 1 on a grid double-click; fsDefineSQL passes it as an
    ''' argument when its option is 2.
    ''' </summary>
    Dim gsidtran As String = ""
    Dim BanCliente As Boolean
    Dim BanCuenta As Boolean
    Dim BanPatron As Boolean
    Dim BanStatus As Boolean
    Dim BanProducto As Boolean
    Dim lgfila As Integer = 0
    Dim aPath As String
    Dim aName As String


    Dim clsVar As New clsVaribles
    Dim strVariables As New clsVaribles
    ''' <summary>
    ''' True only while the main grid's columns are being cleared; dgvFraccionada_SelectionChanged
    ''' checks it before loading detail.
    ''' </summary>
    Dim limpiando As Boolean = False


    Private Sub tlbCliente_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Try
            ' Dispatches on the button caption, so changing a button's text stops its action;
            ' Limpiar performs the same reset as BtnLimpiar1_Click.
            Select Case e.Button.Text
                Case "Buscar"
                    sbBuscar()
                Case "Exportar"
                    sbExportar()
                Case "Limpiar"
                    txtTotFraccionada.Text = ""
                    txtTotFrac.Text = ""
                    cboProducto.SelectedIndex = -1
                    txtCuenta.Text = ""
                    cboEstatus.SelectedIndex = -1
                    cmbCliente.SelectedIndex = -1
                    cmbCliente.SelectedIndex = -1
                    limpiando = True
                    dgvFraccionada.Columns.Clear()
                    Flgdetalle.DataSource = Nothing
                    limpiando = False
                Case "Salir"
                    Close()
            End Select
        Catch ex As Exception
            ' A failure in any of the four actions shows this same search-error message.
            MessageBox.Show("Error al Buscar datos", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub RepFraccionadas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    Private Sub RepFraccionadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dgvFraccionada.RowsDefaultCellStyle.BackColor = Color.White
        dgvFraccionada.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSteelBlue
        Dim Producto As New clsComplejo
        Producto = New clsComplejo
        ' Each combo is filled from a stored procedure and left with no selection, so a search
        ' cannot run until a product is chosen.
        Producto.sbLlenaCombo("spConProducto", cboProducto)
        cboProducto.SelectedIndex = -1
        Producto = Nothing
        Producto = New clsComplejo
        Producto.sbLlenaCombo("spLlenaComboEstatusTransacciones", cboEstatus)
        cboEstatus.SelectedIndex = -1
        ' The argument 1 is passed inline, as part of the procedure text given to sbLlenaCombo.
        Cliente.sbLlenaCombo("spLlenaComboCliente 1 ", cmbCliente)
        cmbCliente.SelectedIndex = -1

    End Sub

    Private Sub sbIniciaForma()


    End Sub

    Public Sub sbBuscar()


        Try
            Dim clCompleto As New clsComplejo
            Dim clVariables As New clsVaribles
            Dim clsQuery As String = ""
            Dim lstOperands As List(Of String) = New List(Of String)

            ' Product is mandatory because both the main procedure and the detail procedure are
            ' chosen from it.
            If cboProducto.SelectedIndex = -1 Then
                MessageBox.Show("Es necesario Seleccionar un Producto, favor de Validar", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cboProducto.Focus()
                Exit Sub
            End If
            limpiando = True
            dgvFraccionada.Columns.Clear()
            limpiando = False

            ' Operands are positional: product, client, account, status, start date, end date.
            ' Product, client and status values go in unquoted. The account is quoted with inner
            ' single quotes doubled, so 12'3 becomes '12''3'. Any empty filter becomes the literal
            ' NULL. With product value 1, no client, account 123 and no status, the list reads
            ' 1,NULL,'123',NULL followed by the two quoted dates.
            lstOperands.Add(IIf(cboProducto.SelectedValue <> Nothing, cboProducto.SelectedValue, "NULL"))
            lstOperands.Add(IIf(cmbCliente.SelectedValue <> Nothing, cmbCliente.SelectedValue, "NULL"))
            lstOperands.Add(IIf(txtCuenta.Text.Trim <> "", "'" & txtCuenta.Text.Trim.Replace("'", "''") & "'", "NULL"))
            lstOperands.Add(IIf(cboEstatus.SelectedValue <> Nothing, cboEstatus.SelectedValue, "NULL"))
            ' Dates use the invariant yyyy/MM/dd pattern so the text does not depend on the
            ' machine's regional settings.
            lstOperands.Add("'" & dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'")
            lstOperands.Add("'" & dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'")

            ' The procedure is chosen by the product's display text, not its value. A text
            ' matching none of these cases ends the search with no message, leaving the grid
            ' already emptied.
            Select Case cboProducto.Text
                Case "BANCA INTERNACIONAL"
                    clsQuery = "sp_ReportFraccionadasBI " + String.Join(",", lstOperands.ToArray)

                Case "BANCA TRADICIONAL"
                    clsQuery = "sp_ReportFraccionadasBT " + String.Join(",", lstOperands.ToArray)
                Case "CREDITO"
                    clsQuery = "sp_ReportFraccionadasCDTO " + String.Join(",", lstOperands.ToArray)

                Case "DIVISAS"
                    clsQuery = "sp_ReportFraccionadasDIVISAS " + String.Join(",", lstOperands.ToArray)


                Case "MERCADO DE DINERO"

                    clsQuery = "sp_ReportFraccionadasMCAPITALES " + String.Join(",", lstOperands.ToArray)

                Case Else
                    Exit Sub

            End Select


            ' Stored in the shared clsVaribles.varProceso, where other code can read the last main
            ' query.
            clsVaribles.varProceso = clsQuery
            ' The result is read afterwards from the object's ds property rather than from this
            ' call's return value.
            clCompleto.fdtDataSetTabla(clsQuery)


            ' The row count of the main query is shown as the fractioned total. With no rows, both
            ' totals become 0 and the detail grid's fields are cleared and its data unbound.
            If clCompleto.ds.Tables(0).Rows.Count > 0 Then
                txtTotFrac.Text = clCompleto.ds.Tables(0).Rows.Count
                dgvFraccionada.DataSource = clCompleto.ds.Tables(0)
                ' Column 7 gets a two-decimal currency format, so this depends on the column order
                ' the procedure returns. With fewer than eight columns it throws, and the catch
                ' below shows the message.
                dgvFraccionada.Columns.Item(7).DefaultCellStyle.Format = "c2"
                dgvFraccionada.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                For Each c As DataGridViewColumn In dgvFraccionada.Columns
                    ' InStr returns 1 when the name starts with ID, so columns such as
                    ' IDTRANSACCION are hidden. Hidden columns keep their values, which the
                    ' row-header double-click reads by name.
                    If InStr(c.Name, "ID") = 1 Then c.Visible = False
                Next

            Else
                txtTotFrac.Text = 0
                txtTotFraccionada.Text = 0
                dgvFraccionada.Columns.Clear()
                Flgdetalle.ClearFields()
                Flgdetalle.DataSource = Nothing

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Sub sbExportar()
        Dim clsXLS As New clsExcel
        Dim oData As Object
        Dim aResult As Object

        Try
            ' Exportar shows its own messages; this catch covers anything thrown outside its inner
            ' try, and the cursor is reset either way.
            Exportar()

        Catch exc As Exception
            MessageBox.Show(exc.Message, "MINDS", _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Exportar()
        ' The detail grid is bound only by llenarDetalle, so it stays unbound until a row has been
        ' selected after a search.
        If Flgdetalle.DataSource Is Nothing Then
            MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Copy clones schema and rows, so removing columns below leaves the detail grid's data
        ' untouched. DataSource is read late-bound and is expected to be the DataSet bound in
        ' llenarDetalle.
        Dim dstemp As DataSet = Flgdetalle.DataSource.Copy
        Dim resultado As DialogResult
        If dstemp.Tables(0) Is Nothing Then
            MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If dstemp.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No existen datos para exportar", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' Answering No cancels before any column is removed or Excel is started.
                resultado = MessageBox.Show("Este proceso puede tardar varios minutos, ¿Deseas continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resultado = DialogResult.No Then
                    Exit Sub
                End If
                Dim i, j As Integer
                ' Each display column hidden in the first split has its same-named column removed
                ' from the copy, so the workbook matches what the grid shows. Exit For stops the
                ' inner scan after the single match, since removal shifts the column indexes.
                For i = 0 To Flgdetalle.Columns.Count - 1
                    If Flgdetalle.Splits(0).DisplayColumns(i).Visible = False Then
                        For j = 0 To dstemp.Tables(0).Columns.Count - 1
                            If Flgdetalle.Splits(0).DisplayColumns(i).Name = dstemp.Tables(0).Columns(j).ColumnName Then
                                dstemp.Tables(0).Columns.Remove(dstemp.Tables(0).Columns(j).ColumnName)
                                Exit For
                            End If
                        Next
                    End If
                Next
                Try
                    Dim strblanco As String = ""
                    Dim oExcel As New aExcel
                    oExcel.Titulo = "Rep. Oper. Inusuales Frac."
                    Call oExcel.ExportDataset(dstemp)

                Catch ex As Exception
                    MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a call text from the procedure name, the start date, the end date plus
    ''' option-dependent arguments, then client, account and status. Unlike sbBuscar, empty filters
    ''' become '' rather than NULL, and dates come from ObtenFecha in YYYYMMDD form. With opcion 2,
    ''' gsidtran 55 and no filters, it yields SP 'start', 'end',2,'55','', '', ''.
    ''' </summary>
    Private Function fsDefineSQL(ByVal SP As String, ByVal opcion As Integer) As String

        Dim lsSentencia As String
        Dim lsFechaInicio As String
        Dim lsFechaFin As String
        Dim lsCliente As String
        Dim lsCuenta As String
        Dim lsEstatus As String

        Dim vartemp As New clsComplejo

        Dim temp As New clsVaribles
        lsFechaInicio = vartemp.ObtenFecha(dtpFechaInicial.Value.Date, "YYYYMMDD")
        lsFechaInicio = "'" + lsFechaInicio + "'"
        lsFechaFin = vartemp.ObtenFecha(dtpFechaFinal.Value.Date, "YYYYMMDD")
        ' Option 2 passes the transaction id held in gsidtran; any value other than 1 or 2 takes
        ' the option-3 form with an empty string.
        If opcion = 1 Then
            lsFechaFin = "'" + lsFechaFin + "',1,'0'"
        ElseIf opcion = 2 Then
            lsFechaFin = "'" + lsFechaFin + "',2,'" + gsidtran + "',"
        Else
            lsFechaFin = "'" + lsFechaFin + "',3,'',"
        End If
        '--EstatusTransaccion
        If cboEstatus.SelectedIndex <> -1 Then
            lsEstatus = cboEstatus.SelectedValue
            lsEstatus = "'" + lsEstatus + "'"
        Else
            lsEstatus = "''"
        End If

        'Cliente
        If cmbCliente.SelectedIndex <> -1 Then
            lsCliente = cmbCliente.SelectedValue
            lsCliente = "'" + lsCliente + "'"
        Else
            lsCliente = "''"
        End If

        'Cuenta
        If txtCuenta.Text.Trim <> "" Then
            ' The account is quoted with inner single quotes doubled, the same as in sbBuscar.
            lsCuenta = txtCuenta.Text.Trim.Replace("'", "''")
            lsCuenta = "'" + lsCuenta + "'"
        Else
            lsCuenta = "''"
        End If


        lsSentencia = ""
        lsSentencia = lsSentencia + SP + " "
        lsSentencia = lsSentencia + lsFechaInicio + ", "
        lsSentencia = lsSentencia + lsFechaFin

        lsSentencia = lsSentencia + lsCliente + ", "
        lsSentencia = lsSentencia + lsCuenta + ", "
        lsSentencia = lsSentencia + lsEstatus
        fsDefineSQL = lsSentencia

    End Function

    Private Sub dtgFraccionadas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cboCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try


            BanCuenta = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCliente_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCliente.DropDown

    End Sub

    Private Sub dgvFraccionada_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim temp As New clsComplejo
        temp = New clsComplejo
        Try
            If dgvFraccionada.Rows.Count > 0 Then
                ' Columns are read by position here: 1 is the transaction id, 2 the reference and
                ' 6 the status. The search then runs again.
                gsidtran = dgvFraccionada.Item(1, dgvFraccionada.CurrentRow.Index).Value
                clsVaribles.No_Referencia = dgvFraccionada.Item(2, dgvFraccionada.CurrentRow.Index).Value
                clsVaribles.Id_EstatusTransaccion = dgvFraccionada.Item(6, dgvFraccionada.CurrentRow.Index).Value
                Dim lsquery As String = ""
                sbBuscar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Function llenarDetalle() As Boolean
        Dim comp As New clsComplejo
        Dim dsTemp As DataSet
        Dim clsQuery As String
        Dim idTransaccion As String
        Try
            If Not dgvFraccionada.CurrentCell Is Nothing Then
                ' The first cell of the current row is the transaction id; it is appended unquoted
                ' to the detail procedure name.
                idTransaccion = dgvFraccionada.Item(0, dgvFraccionada.CurrentCell.RowIndex).Value.ToString
                ' The detail procedure is chosen by product value, not text: 1, 2, 7, 8 and 11 map
                ' to the procedures below.
                Select Case cboProducto.SelectedValue
                    Case 1
                        clsQuery = "sp_ReportFraccionadasBT_Detalle "
                    Case 2
                        clsQuery = "sp_ReportFraccionadasMCAP_Detalle "
                    Case 7
                        clsQuery = "sp_ReportFraccionadasBI_Detalle "
                    Case 8
                        clsQuery = "sp_ReportFraccionadasCDTO_Detalle "
                    Case 11
                        clsQuery = "sp_ReportFraccionadasDIV_Detalle "

                End Select
                clsQuery = clsQuery & idTransaccion

                dsTemp = comp.fdtDataSetTabla(clsQuery)

                comp = Nothing
                ' Only a non-empty result is bound, under the data member Tabla. An empty result
                ' leaves the previous detail and count on screen. Name and Id_Transaccion are
                ' copied to the shared clsVaribles fields.
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    Flgdetalle.SetDataBinding(dsTemp, "Tabla")
                    txtTotFraccionada.Text = dsTemp.Tables(0).Rows.Count
                    clsVaribles.Nombre = dgvFraccionada.Item(2, dgvFraccionada.CurrentCell.RowIndex).Value.ToString
                    clsVaribles.Id_Transaccion = dgvFraccionada.Item(0, dgvFraccionada.CurrentCell.RowIndex).Value.ToString
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub dgvFraccionada_SelectionChanged(sender As Object, e As EventArgs) Handles dgvFraccionada.SelectionChanged
        ' Reset, clear and search set this flag while they empty the grid, so the selection changes fired
        ' by Columns.Clear do not reload the detail from rows that are being removed.
        If limpiando Then Exit Sub
        llenarDetalle()
    End Sub

    Private Sub BntSalir_Click(sender As Object, e As EventArgs) Handles BntSalir.Click
        Close()
    End Sub

    Private Sub BtnLimpiar1_Click(sender As Object, e As EventArgs) Handles BtnLimpiar1.Click
        txtTotFraccionada.Text = ""
        txtTotFrac.Text = ""
        ' Clearing the product means a product must be chosen again before the next search.
        cboProducto.SelectedIndex = -1
        txtCuenta.Text = ""
        cboEstatus.SelectedIndex = -1
        cmbCliente.SelectedIndex = -1
        cmbCliente.SelectedIndex = -1
        limpiando = True
        dgvFraccionada.Columns.Clear()
        Flgdetalle.DataSource = Nothing
        limpiando = False
    End Sub

    Private Sub Img_logoCabecera_Click(sender As Object, e As EventArgs) Handles Img_logoCabecera.Click

    End Sub

    Private Sub cmbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCliente.SelectedIndexChanged
        Try


            BanCuenta = False

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mono's DataGridView raises no RowHeaderMouseDoubleClick, so there a double click on a row
    ''' header is found by its position.
    ''' </summary>
    Private Sub dgvFraccionada_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgvFraccionada.MouseDoubleClick
        Dim hit As DataGridView.HitTestInfo = dgvFraccionada.HitTest(e.X, e.Y)
        ' The Mono.Runtime type resolves only under Mono. On other runtimes the real
        ' RowHeaderMouseDoubleClick handles the click, and this path does not run it a second
        ' time.
        If hit.Type = DataGridViewHitTestType.RowHeader AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            ' Column index -1 marks the row header in the constructed event arguments.
            dgvFraccionada_RowHeaderMouseDoubleClick(sender, New DataGridViewCellMouseEventArgs(-1, hit.RowIndex, e.X, e.Y, e))
        End If
    End Sub

    Private Sub dgvFraccionada_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvFraccionada.RowHeaderMouseDoubleClick
        Try
            Dim i As Integer
            Dim id As Integer
            Dim clscomplejo As New clsComplejo
            i = e.RowIndex
            id = dgvFraccionada.Rows(i).Cells(0).Value
            ' These shared clsVaribles fields are set before Detalles opens, with the pattern id
            ' fixed at 3. Columns are looked up by name, so a column the procedure does not return
            ' throws, and the catch reports it.
            clsVaribles.ReportadoPor = "FRACCIONADA"
            clsVaribles.Nombre = dgvFraccionada.Item("NOMBREORAZONS", i).Value.ToString
            clsVaribles.No_Referencia = dgvFraccionada.Item("NUMEROREFERENCIA", i).Value.ToString

            clsVaribles.Id_Transaccion = dgvFraccionada.Item("IDTRANSACCION", i).Value.ToString
            clsVaribles.Id_Producto = cboProducto.SelectedValue
            clsVaribles.Id_SubProducto = dgvFraccionada.Item("IDSUBPRODUCTO", i).Value.ToString
            clsVaribles.Id_Patron = 3
            clsVaribles.Id_EstatusTransaccion = dgvFraccionada.Item("idestatusalarma", i).Value.ToString

            Dim det As New Detalles
            det.Text = "Detalle Operación"
            det.chk24H.Visible = False
            det.ShowDialog()
            det.Dispose()
            ' The list is reloaded once the modal dialog has closed and been disposed.
            sbBuscar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnConsulta_Click(sender As Object, e As EventArgs) Handles btnConsulta.Click
        ' Consulta and Imprimir reuse the same search and export paths as the toolbar.
        sbBuscar()
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        sbExportar()
    End Sub

End Class
