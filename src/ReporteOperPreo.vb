' Builds the report of operations flagged as preocupantes for one product over a date range, shows
' it in a grid, and lets the user open detail, related-person and admin dialogs for a chosen row
' or export the results. Load fills the product and official combos and resets the shared
' transaction ids. The query button builds a stored-procedure call from those selections, binds
' the first result table to the grid, keeps a copy of the dataset for export, and writes an audit
' entry. The row actions read the ID columns of the selected grid row into variables declared
' outside this class, or into constructor arguments, and then open modal dialogs, so a query has
' to run first.
Imports CLIENTE.SenteciasSQL

Public Class ReporteOperPreo

    Dim clCmp As New clsComplejo
    Dim clCmp1 As New clsComplejo
    Dim clCmp2 As New clsComplejo
    ''' <summary>
    ''' Set to True only at the end of Load, after the combos are filled and cleared.
    ''' </summary>
    Dim Bandera As Boolean = False
    ''' <summary>
    ''' Copy of the dataset from the last query that reached a known product. Exportar reads this
    ''' copy, not the grid.
    ''' </summary>
    Private copyDS As DataSet
    ''' <summary>
    ''' Filled from the selected row in btnDetalle_Click and passed to OperPreoAdminDetalle.
    ''' </summary>
    Private NUmeroReferencia As String

    ''' <summary>
    ''' Clears the shared transaction id so it does not outlive the form.
    ''' </summary>
    Private Sub ReporteOperPreo_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        clsVaribles.lnidTranPreo = 0
    End Sub

    Private Sub ReporteOperPreo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In demo mode Load returns before filling the combos or setting the dates, which leaves
        ' every control empty.
        If lbDemo Then Exit Sub
        'Llenado del Combo Producto
        clCmp.sbLlenaCombo("sp_ConsultarProducto 0,1", cmbProducto)
        'Llenado del Combo Funcionario
        clCmp1.sbLlenaCombo("sp_ConsultaXFuncionario ", cmbFuncionario)
        clsVaribles.lnidTranPreo = 0
        clsVaribles.lnidFunPreo = 0
        ' Clearing both selections after the fill means nothing is preselected, so btnConsulta
        ' forces the user to pick a product.
        cmbFuncionario.SelectedIndex = -1
        cmbProducto.SelectedIndex = -1
        Bandera = True
        ' Both pickers default to today, so the default query covers a single day.
        dtpFechaInicial.Value = System.DateTime.Now.Date
        dtpFechaFinal.Value = System.DateTime.Now.Date
    End Sub

    Private Sub AsiganarCampos()

    End Sub


    Private Sub cmbFuncionario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFuncionario.SelectedIndexChanged
        If lbDemo Then Exit Sub
        Try

        Catch ex As Exception
            MessageBox.Show("Error al Cargar Datos del Agente " & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        AbrirDetalle()
    End Sub

    ''' <summary>
    ''' Collects the name, reference and ids from the current grid row, looks up the alarm status in
    ''' TRANSACCIONREPORTE, and opens Detalles modally for alarm type 3. It does nothing when the
    ''' product text is "NO APLICA".
    ''' </summary>
    Private Sub AbrirDetalle()
        Dim sql As String
        Try
            If DataGrid1.RowCount = 0 Then Exit Sub
            If cmbProducto.Text = "NO APLICA" Then
            Else
                If DataGrid1.RowCount = -1 Then Exit Sub

                Dim numerico As Integer
                ' The grid's current row index selects the bound row whose columns are read below.
                numerico = DataGrid1.Row
                'Obtiene los datos necesarios para abrir los detalles segun el producto.
                Dim row As DataRow = DataGrid1(numerico).Row
                ReportadoPor = "PREOCUPANTE"
                Nombre = row("NOMBREORAZONS")
                No_Referencia = row("NUMEROREFERENCIA")
                Id_Transaccion = row("IDTransaccion")

                Id_Producto = cmbProducto.SelectedValue
                Id_SubProducto = row("IdSubproducto")
                Id_Patron = row("IdPatron")

                Dim cmp As New clsComplejo
                Dim estatus As DataTable
                sql = "SELECT IDESTATUSALARMA FROM TRANSACCIONREPORTE"
                ' CLng throws on a non-numeric id. The Catch below shows the message and no dialog
                ' opens.
                sql = sql & " WHERE IDTRANSACCION =" & CLng(Id_Transaccion) & " AND IDPRODUCTO = " & CLng(Id_Producto)
                sql = sql & " AND IDSUBPRODUCTO = " & CLng(Id_SubProducto) & "  AND IDPATRON = " & CLng(Id_Patron)
                estatus = cmp.fdtDataTable(sql)
                ' If no TRANSACCIONREPORTE row matches, Rows(0) throws and the Catch reports it,
                ' so Detalles never opens.
                Id_EstatusTransaccion = estatus.Rows(0).Item(0).ToString
                Dim Detales As New Detalles
                Detales.chk24H.Visible = False
                ' Alarm type 3 matches the trailing 3 passed to the report procedures in
                ' btnConsulta_Click and the idtipoalarma filter in Button1_Click.
                Detales.IdTipoAlarma = 3

                Detales.ShowDialog(Me)
                Detales.Dispose()
                ' Cleared only after the dialog has closed and been disposed.
                lnidTranPreo = 0
                If lbDemo Then Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Preocupantes", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub btnConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsulta.Click
        Dim sqlFuncionario As String
        Dim clcmp3 As New clsComplejo
        Dim varAudi1 As String
        If lbDemo Then Exit Sub
        If cmbProducto.SelectedIndex = -1 Then
            MessageBox.Show("Es necesario Seleccionar un Producto, favor de Validar", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbProducto.Focus()

        Else

            ' Treats blank official text as no selection, so NULL is sent for that parameter
            ' below.
            If cmbFuncionario.Text = "" Then
                cmbFuncionario.SelectedIndex = -1
            End If
            Dim producto As String
            If UCase(cmbProducto.Text.Trim) = UCase("Daños") Then
                producto = "Danos"
            Else
                producto = cmbProducto.Text.Trim
            End If
            ' Unbinding before the query means an empty result or a product that is not handled
            ' leaves the grid empty.
            DataGrid1.DataSource = Nothing
            DataGrid1.DataBindings.Clear()

            Dim psString As New List(Of String)

            ' Parameters are positional: official, product, start date, end date, alarm type. For
            ' example, no official and product value 2 give NULL,2,'<start>','<end>',3.
            If cmbFuncionario.SelectedValue <> Nothing Then
                psString.Add(cmbFuncionario.SelectedValue.ToString)
            Else
                psString.Add("NULL")
            End If

            If cmbProducto.SelectedValue <> Nothing Then
                psString.Add(cmbProducto.SelectedValue.ToString)
            Else
                psString.Add("NULL")
            End If

            ' Dates are sent as quoted yyyy-MM-dd literals, so any time part is dropped.
            psString.Add("'" & dtpFechaInicial.Value.ToString("yyyy-MM-dd") & "'")
            psString.Add("'" & dtpFechaFinal.Value.ToString("yyyy-MM-dd") & "'")
            psString.Add("3")

            Dim SQL As String = ""

            ' The product's display text picks the procedure. Any other text returns here, with no
            ' query, no audit entry and copyDS unchanged.
            Select Case cmbProducto.Text
                Case "CREDITO"
                    SQL = " sp_ReportPreocupanteCredito " + String.Join(",", psString.ToArray)
                Case "BANCA INTERNACIONAL"
                    SQL = "sp_ReportPreocupanteBIReportados " + String.Join(",", psString.ToArray)
                Case "MERCADO DE CAPITALES"
                    SQL = "sp_ReportPreocupanteMCapitalesReportados " + String.Join(",", psString.ToArray)
                Case "BANCA TRADICIONAL"
                    SQL = "sp_ReportPreocupanteBT " + String.Join(",", psString.ToArray)
                Case "DIVISAS"
                    SQL = "sp_ReportPreocupanteDivisasReportados " + String.Join(",", psString.ToArray)
                Case Else
                    Return
            End Select
            clcmp3.fdtDataSet(SQL)

            ' The copy is taken even when the result is empty. The grid stays unbound in that
            ' case, so Exportar stops at its first check.
            copyDS = clcmp3.ds.Copy()
            If clcmp3.ds.Tables(0).Rows.Count <> 0 Then
                DataGrid1.DataSource = clcmp3.ds.Tables(0)
                ' Every column is autosized, and columns whose name contains ID, such as
                ' IDTransaccion, are hidden but stay in the bound table.
                For Each columna As C1.Win.C1TrueDBGrid.C1DisplayColumn In DataGrid1.Splits(0).DisplayColumns
                    columna.AutoSize()
                    If InStr(columna.Name, "ID") > 0 Then
                        columna.Visible = False
                    End If
                Next
            End If
            Dim audit As New ClassMyUtils
            ' The audit entry is written after every query that ran, whether or not it returned
            ' rows.
            varAudi1 = "Reporte de Operaciones preocupantes, periodo del " & dtpFechaInicial.Value & " al " & dtpFechaFinal.Value
            If cmbProducto.Text <> "" Then
                varAudi1 = varAudi1 & ", Producto:" & cmbProducto.Text
            End If
            If cmbFuncionario.Text <> "" Then
                varAudi1 = varAudi1 & ", funcionario:" & cmbFuncionario.Text
            End If
            audit.RT_Auditoria(varUsuario, 118, 1, varAudi1)
        End If
    End Sub

    ''' <summary>
    ''' Stores the product and the date range in outer variables that OperPreoAdmin reads, then
    ''' opens it modally. A product value of 5 skips the dialog, and any exception is caught with no
    ''' message.
    ''' </summary>
    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        Try
            If cmbProducto.SelectedValue = 5 Then
                Return
            End If
            idproducto = cmbProducto.SelectedValue
            Finicio = dtpFechaInicial.Value.Date
            Ffin = dtpFechaFinal.Value.Date
            Dim alta As New OperPreoAdmin
            alta.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Exportar()
    End Sub

    ''' <summary>
    ''' Clears the selections, labels and grid but not copyDS. Exportar still stops at its
    ''' unbound-grid check.
    ''' </summary>
    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
        cmbFuncionario.SelectedIndex = -1
        cmbProducto.SelectedIndex = -1
        Label11.Text = ""
        Label13.Text = ""
        Label12.Text = ""
        Label14.Text = ""
        Label15.Text = ""
        Label16.Text = ""
        cmbFuncionario.SelectedIndex = -1
        cmbProducto.SelectedIndex = -1
        cmbFuncionario.Text = ""
        cmbProducto.Text = ""
        DataGrid1.DataSource = Nothing
        DataGrid1.DataBindings.Clear()
    End Sub

    Private Sub cmbProducto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProducto.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Exports the copied dataset to Excel after three checks: the grid is bound, the first table
    ''' exists, and it has rows. The user must also confirm the possibly long run.
    ''' </summary>
    Private Sub Exportar()
        Dim excel As aExcel
        If DataGrid1.DataSource Is Nothing Then
            MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If copyDS.Tables(0) Is Nothing Then
            MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If copyDS.Tables.Item(0).Rows.Count = 0 Then
            MessageBox.Show("No existen datos para exportar", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim result As System.Windows.Forms.DialogResult
            result = MessageBox.Show("Este proceso puede tardar varios minutos, ¿Deseas continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Try
                Dim filename As String = ""

                excel = New aExcel
                excel.Titulo = "Rep. Oper. Preocupantes"
                excel.ExportDataset(copyDS)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' The cursor is reset whether the export succeeded or failed.
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Requires exactly one selected row. It reads IdTransaccion and IdPatron from the grid's
    ''' current column text, looks up the alarm status for type 3, and opens PersonasRelacionadas
    ''' modally.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SQLUTILS As New ClassSQL

        If DataGrid1.SelectedRows.Count = 1 Then
            Id_Transaccion = DataGrid1.Columns("IdTransaccion").Text
            Id_Producto = cmbProducto.SelectedValue
            Id_Patron = DataGrid1.Columns("IdPatron").Text
            Id_EstatusTransaccion = SQLUTILS.BuscaValores("idestatusalarma", "transaccionreporte", "idtransaccion = " & CLng(Id_Transaccion) & " and idproducto = " & CLng(Id_Producto) & " and idpatron = " & CLng(Id_Patron) & " and idtipoalarma = 3")
            Dim prsR As New PersonasRelacionadas
            prsR.IdTipoalarma = 3
            prsR.ShowDialog()
            prsR.Dispose()
        Else
            MessageBox.Show("Seleccione un registro.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Opens OperPreoAdminDetalle for the selected row with alarm type 3. The initial transaction
    ''' value of 1 is always replaced, because the method returns unless exactly one row is
    ''' selected.
    ''' </summary>
    Private Sub btnDetalle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetalle.Click
        Dim strTransaccion As String
        Dim intTipoAlarma, intProducto, intTransaccion As Integer
        intTipoAlarma = 3
        intTransaccion = 1
        intProducto = cmbProducto.SelectedValue


        If DataGrid1.SelectedRows.Count = 1 Then
            ' The column text is converted implicitly to Integer, so a non-numeric value throws
            ' here.
            intTransaccion = DataGrid1.Columns("IdTransaccion").Text
            strTransaccion = DataGrid1.Columns("IdTransaccion").Text
            NUmeroReferencia = DataGrid1.Columns("numeroreferencia").Text
        Else
            MessageBox.Show("Seleccione un registro para capturar los datos adicionales.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' After the first check, this second test only adds that both the transaction and product
        ' ids are positive.
        If DataGrid1.SelectedRows.Count = 1 And intTransaccion > 0 And intProducto > 0 Then
            Dim pdtT As New OperPreoAdminDetalle(NUmeroReferencia, intTransaccion, intProducto, intTipoAlarma, 1)
            pdtT.ShowDialog()
        Else
            MessageBox.Show("Seleccione un registro para capturar los datos adicionales.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
