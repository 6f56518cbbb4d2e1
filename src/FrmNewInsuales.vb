''' <summary>
''' Lets a user pick a product, optionally a client and account, and a date range, then runs that
''' product's inusual-operations stored procedure and shows the rows in GridCentral. The product
''' combo comes first: its text selects the procedure in the query handler and its value or text
''' feeds both account lookups, so accounts can't load until a product is chosen. A client comes
''' from CMBCliente or from the FrmBuscaListas search through lsClienteNombre and lsClienteNombreT,
''' and the client drives cmbCuenta. A query that returns rows sets ban_Exportar, which export
''' checks before copying the grid's DataSet, dropping hidden columns and passing it to aExcel. The
''' load, product drop-down, query and grid double-click handlers return at once while lbDemo is
''' True.
''' </summary>
Public Class FrmNewInsuales
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Form-level instance used only by the client search handler to fill cmbCuenta.
    ''' </summary>
    Dim Cuenta As New clsComplejo
    ''' <summary>
    ''' True only after a query returned rows and False after one returned none; it starts False, so
    ''' export is refused until a query succeeds.
    ''' </summary>
    Dim ban_Exportar As Boolean
    Private Sub CMBProducto_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBProducto.DropDown
        Dim moComplejo As New clsComplejo
        Dim lsProducto As String
        Try
            If lbDemo = True Then
                Exit Sub
            End If
            ' Unbinds the combo so each drop-down rebinds it to a fresh result.
            CMBProducto.DataSource = Nothing
            ' Same procedure and arguments as at load, so opening the list re-reads the product
            ' catalogue.
            lsProducto = "sp_ConsultarProducto 0,1"
            moComplejo.sbLlenaCombo(lsProducto, CMBProducto)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
   
    Private Sub CMBCliente_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBCliente.DropDown
        Dim lsParametros As String
        Dim loComplejo As clsComplejo

        If lbDemo = True Then
            Exit Sub
        End If

        Try

        Catch ex As Exception
            MessageBox.Show("Error CBOFun_DropDown: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CMBCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBCliente.SelectedIndexChanged
    End Sub
    Private Sub cmbCuenta_DropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        LLenaComboCuenta()
    End Sub
    Private Sub cmbCuenta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub FrmNewInsuales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim moComplejo As New clsComplejo
        Dim lsProducto As String
        Dim loTabla As New DataTable

        Try
            If lbDemo = True Then
                Exit Sub
            End If
            'Producto
            lsProducto = "sp_ConsultarProducto 0,1 "
            moComplejo.sbLlenaCombo(lsProducto, CMBProducto)
            ' Clears the selection that binding places on the first item, so no product is
            ' preselected and the query handler asks for one.
            CMBProducto.SelectedIndex = -1


            CMBCliente.SelectedIndex = -1
            moComplejo = New clsComplejo
            moComplejo.sbLlenaCombo("spLlenaComboCliente 1", CMBCliente)
            CMBCliente.SelectedIndex = -1

            ' Resets the client names the search dialog writes, so a pick left from an earlier use
            ' doesn't make the search handler load accounts.
            lsClienteNombre = ""
            lsClienteNombreT = ""
            Label7.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub GridCentral_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridCentral.DoubleClick
        If lbDemo = True Then
            Exit Sub
        End If
        ' Both checks run before reading cells of the current row, since the column reads below
        ' need a real row.
        If GridCentral.EmptyRows = False Then
            If GridCentral.RowCount > 0 Then
                ' Name, reference, transaction (column 0 of the current row) and date go to
                ' FRCalificacion through shared variables, so they must be set before the dialog
                ' opens.
                Nombre = GridCentral.Columns("NOMBRE O RAZÓN SOCIAL").Value
                No_Referencia = GridCentral.Columns("NÚMERO REFERENCIA").Value
                varTransaccion = GridCentral.Item(GridCentral.Row, 0).ToString
                varFecha = CDate(GridCentral.Columns("FECHA").Value)
                Dim frm As New FRCalificacion
                frm.ShowDialog()
                ' Re-runs the query with the current filters once the modal dialog closes,
                ' reloading the grid.
                BtnConsultar.PerformClick()
            End If
        Else
            MsgBox("No hay datos para editar.")
        End If
    End Sub
    ''' <summary>
    ''' Unlike Button1, this leaves Label6's count text, the shared client names and ban_Exportar as
    ''' they were.
    ''' </summary>
    Private Sub BTLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTLimpiar.Click
        CMBCliente.SelectedIndex = -1
        cmbCuenta.SelectedIndex = -1
        CMBProducto.SelectedIndex = -1
        GridCentral.DataSource = Nothing
        GridCentral.Visible = False
        Label6.Visible = True

    End Sub
    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Full reset: clears the filters, the shared client names and the grid, and sets the count
    ''' label back to zero.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CMBCliente.SelectedIndex = -1
        cmbCuenta.SelectedIndex = -1
        CMBProducto.SelectedIndex = -1
        GridCentral.DataSource = Nothing
        GridCentral.Visible = False
        lsClienteNombre = ""
        lsClienteNombreT = ""
        CMBCliente.Text = ""
        CMBCliente.SelectedValue = 0
        cmbCuenta.SelectedValue = 0
        cmbCuenta.Text = ""
        Label6.Text = "Total de Registros 0"
        Label6.Visible = True
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultar.Click
        Dim lsql As String
        Dim moComplejo As clsComplejo
        Dim TxtOpt1, TxtOpt2 As String
        Dim ADORS As New ADODB.Recordset
        If lbDemo = True Then
            Exit Sub
        End If
        Try
            moComplejo = New clsComplejo

            ' Drops the previous column layout so the new binding builds columns from the new
            ' result.
            GridCentral.ClearFields()

            If CMBProducto.SelectedIndex = -1 Or CMBProducto.Text = "" Then
                MsgBox("Seleccione un Producto")
                Exit Sub
            End If
            idproducto = CMBProducto.SelectedValue
            ' Stores the producto column of cat_producto for the selected id in the shared
            ' strProdFraccionada.
            strProdFraccionada = moComplejo.BuscaValores("producto", "cat_producto", " idproducto = " & idproducto)

            'consultar la info de las operaciones

            lsql = ""
            ' The procedure is picked by display text, so a product matching none of these five
            ' ends the handler with no grid change, audit or message.
            Select Case CMBProducto.Text
                Case "BANCA TRADICIONAL"
                    lsql = "sp_NuevaInusualBT "
                Case "MERCADO DE CAPITALES"
                    lsql = "sp_NuevaInusualMCapitales "
                Case "CREDITO"
                    lsql = "sp_NuevaInusualCredito "
                Case "BANCA INTERNACIONAL"
                    lsql = "sp_NuevaInusualBI "
                Case "DIVISAS"
                    lsql = "sp_NuevaInusualDivisas "
                Case Else
                    Exit Sub
            End Select

            ' A combo with no selected value compares equal to the empty string, so NULL is sent;
            ' e.g. client value 15 and no account gives sp_NuevaInusualBT 15,NULL followed by the
            ' two quoted dates.
            lsql = lsql & IIf(CMBCliente.SelectedValue <> vbNullString, CMBCliente.SelectedValue, "NULL")
            lsql = lsql & "," & IIf(cmbCuenta.SelectedValue <> vbNullString, cmbCuenta.SelectedValue, "NULL")
            ' Invariant culture keeps the slashes and digits independent of the user's regional
            ' settings; the time part is dropped.
            lsql = lsql & ",'" & DTMFecha1.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            lsql = lsql & ",'" & DTMFecha2.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"

            moComplejo = New clsComplejo
            moComplejo.fdtDataSetTabla(lsql)



            ' Only table 0 is read; it is bound under the name "tabla".
            If moComplejo.ds.Tables(0).Rows.Count <> 0 Then
                'Actualizar el Grid
                GridCentral.SetDataBinding(moComplejo.ds, "tabla")

                'Ocultar columnas
                GridCentral.Splits(0).DisplayColumns(1).Visible = False
                ' Columns are hidden by position, so every procedure must return at least 15
                ' columns in the same order, or this throws and falls to the catch.
                GridCentral.Splits(0).DisplayColumns(4).Visible = False
                GridCentral.Splits(0).DisplayColumns(6).Visible = False
                GridCentral.Splits(0).DisplayColumns(8).Visible = False
                GridCentral.Splits(0).DisplayColumns(10).Visible = False
                GridCentral.Splits(0).DisplayColumns(12).Visible = False
                GridCentral.Splits(0).DisplayColumns(14).Visible = False

                'Total de registros
                Label6.Text = "Total de Registros " & moComplejo.ds.Tables(0).Rows.Count
                Label6.Visible = True
                moComplejo.ColsGridAutosize(GridCentral)
                ban_Exportar = True
            Else
                Label6.Text = "Total de Registros 0"
                ban_Exportar = False
            End If

            'Instrucciones Auditoria
            Dim lsCadenaCompleta As String
            ' E.g. Producto=DIVISAS with client 15 and no account gives "Consulta Nuevas
            ' Inusuales. Producto=DIVISAS, IdCliente=15, Fechas entre " plus the two dates.
            lsCadenaCompleta = "Consulta Nuevas Inusuales. Producto=" & CMBProducto.Text & ","
            If CMBCliente.Text <> "" Then
                lsCadenaCompleta = lsCadenaCompleta & " IdCliente=" & CMBCliente.SelectedValue & ","
            End If
            If cmbCuenta.Text <> "" Then
                lsCadenaCompleta = lsCadenaCompleta & " Numcuenta=" & cmbCuenta.Text.Trim & ","
            End If
            lsCadenaCompleta = lsCadenaCompleta & " Fechas entre " & DTMFecha1.Text & " y " & DTMFecha2.Text

            Dim MUtils As New ClassMyUtils
            ' The audit is written whether or not rows came back.
            MUtils.RT_Auditoria(varUsuario, 121, 27, lsCadenaCompleta)

            Label6.Visible = True
            GridCentral.Visible = True
        Catch ex As Exception
            MessageBox.Show("Error CBOFun_DropDown: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The typed client text plus "%" is passed as the search pattern; a dialog Text of "0"
        ' skips the dialog and shows the no-match message.
        Dim Frmcolu As New FrmBuscaListas(CMBCliente.Text + "%")
        If Frmcolu.Text <> "0" Then
            Frmcolu.ShowDialog()
            ' A non-empty lsClienteNombre after the dialog closes is taken as a pick; the accounts
            ' load for the product value with a second argument of 2.
            If lsClienteNombre <> "" Then
                Dim strcliente As String
                strcliente = "spLlenaComboCuenta "
                strcliente = strcliente & CInt(CMBProducto.SelectedValue) & ",2"
                Cuenta.sbLlenaCombo1(strcliente, cmbCuenta)
                cmbCuenta.SelectedIndex = -1
                CMBCliente.Text = lsClienteNombreT
            End If
        Else
            MessageBox.Show("No se Encontraron coincidencias en cliente", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Disposed on both paths, since a form shown with ShowDialog isn't disposed when it
        ' closes.
        Frmcolu.Dispose()
    End Sub

    Private Sub LLenaComboCuenta()

        'Llenado de cta.
      
        Dim lsSql As String
        Dim moComplejo As New clsComplejo

        ' A product is required because its text is part of the account query.
        If CMBProducto.Text = "" Then
            MessageBox.Show("Seleccione un producto", "Minds Cliente", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CMBProducto.Focus()
            Exit Sub
        End If
        'Cliente

        If CMBCliente.SelectedIndex > -1 Then
            ' Spaces are removed and quotes doubled in the product text, e.g. BANCA TRADICIONAL
            ' becomes 'BANCATRADICIONAL'; the client value is sent unquoted.
            lsSql = "sp_ConsultarCtaXProducto " & CMBCliente.SelectedValue & ",'" & CMBProducto.Text.Replace(" ", "").Replace("'", "''") & "'"
            moComplejo.sbLlenaCombo(lsSql, cmbCuenta)
            cmbCuenta.SelectedIndex = -1
            cmbCuenta.SelectedIndex = -1
        Else
            MsgBox("Seleccione un Cliente", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BtnExpor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExpor.Click

        ' ban_Exportar and a non-empty grid are both required; the screen log is written only
        ' after Exportar returns.
        If ban_Exportar = True Then
            If GridCentral.RowCount > 0 Then
                Me.Cursor = Cursors.WaitCursor
                Exportar()
                Me.Cursor = Cursors.Default
                Dim ScreenShot As New ScreenShot.ScreenLogger
                ScreenShot.ScreenLog(Me, Login.NombreUsuario, Me.Text, "Exportar")
            End If
        Else
            MsgBox("No existe información para exportar", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub Exportar()
        If GridCentral.DataSource Is Nothing Then
            MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Works on a copy so removing columns below doesn't change the grid's binding.
            Dim ds As DataSet = CType(GridCentral.DataSource.Copy, DataSet)

            If ds.Tables(0) Is Nothing Then
                MessageBox.Show("Presione primero el botón de consultar y despues el boton de exportar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If ds.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("No existen datos para exportar", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else

                    Dim rs As DialogResult = MessageBox.Show("Este proceso puede tardar varios minutos, ¿Deseas continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If rs = Windows.Forms.DialogResult.No Then Exit Sub
                    Dim i, j As Integer

                    ' For each hidden grid column, the DataTable column with the same name is
                    ' removed; Exit For stops the inner scan once removed, since the remaining
                    ' indexes shift. E.g. if hidden display column 1 matches table column 1, only
                    ' that column goes.
                    For i = 0 To GridCentral.Columns.Count - 1

                        If GridCentral.Splits(0).DisplayColumns(i).Visible = False Then
                            For j = 0 To ds.Tables(0).Columns.Count - 1
                                If GridCentral.Splits(0).DisplayColumns(i).Name = ds.Tables(0).Columns(j).ColumnName Then
                                    ds.Tables(0).Columns.Remove(ds.Tables(0).Columns(j).ColumnName)
                                    Exit For
                                End If
                            Next
                        End If

                    Next

                    Try
                        Dim camino As String = ""
                        Dim exporta As New aExcel
                        exporta.Titulo = "Rep. Oper. Inusuales"
                        exporta.ExportDataset(ds)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                    ' Also reset by the caller; this covers the path where the export throws.
                    Me.Cursor = Cursors.Default
                End If
            End If
        End If
    End Sub
    Private Sub BTConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTConsultar.Click

    End Sub

    Private Sub cmbCuenta_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmbCuenta_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub cmbCuenta_SelectedIndexChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCuenta.SelectedIndexChanged

    End Sub
    Private Sub cmbCuenta_SelectionChangeCommitted_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCuenta.SelectionChangeCommitted
    End Sub

    ''' <summary>
    ''' Choosing a client from the list reloads accounts for that client and the current product.
    ''' </summary>
    Private Sub CMBCliente_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBCliente.SelectionChangeCommitted
        LLenaComboCuenta()

    End Sub

    
End Class
