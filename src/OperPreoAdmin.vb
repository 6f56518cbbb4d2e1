''' <summary>
''' Runs a per-product report of transactions over a date range, shows the rows in a grid, and
''' records a reason and note for the row the user picks. Consultar chooses a stored procedure from
''' the product text and binds its result to the grid. A double-click copies the current row into
''' the detail labels and into shared fields on clsVaribles. BtnAlta_Click reads those fields and
''' labels to update or insert a TRANSACCIONREPORTE row with alarm type 3. It then writes an audit
''' entry, re-runs the query and clears the detail, so a row must be double-clicked again before the
''' next save.
''' </summary>
Public Class OperPreoAdmin
    ''' <summary>
    ''' Set from the product combo text on each Consultar call.
    ''' </summary>
    Dim strProducto As String

    Private Sub OperPreoAdmin_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Puts the shared clsVaribles.lnidTranPreo value back to 0 when the form is disposed.
        clsVaribles.lnidTranPreo = 0
    End Sub

    Private Sub OperPreoAdmin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim c2 As New clsComplejo
        ' When the list has entries, the status combo starts on its third entry (index 2).
        c2.sbLlenaCombo("spLlenaComboEstatusTransacciones", Me.ComboBox1)
        If Me.ComboBox1.Items.Count > 0 Then
            Me.ComboBox1.SelectedIndex = 2
        End If
        c2 = Nothing

        c2 = New clsComplejo
        ' No product is preselected, so Consultar refuses to run until the user picks one.
        c2.sbLlenaCombo("sp_ConsultarProducto 0,1", Me.cboProducto)
        Me.cboProducto.SelectedIndex = -1

        c2 = Nothing

        'Se llena combobox de funcionario
        c2 = New clsComplejo
        ' No officer is preselected. Its SelectedValue is then Nothing, and the report queries
        ' pass NULL for the officer.
        c2.sbLlenaCombo("sp_ConsultaXFuncionario ", Me.cboFuncionario)
        Me.cboFuncionario.SelectedIndex = -1

        desHeader.Text = Me.Text

    End Sub
    Private Sub Consultar()
        ' In demo mode nothing is queried.
        If clsVaribles.lbDemo = True Then Exit Sub
        If Me.cboProducto.SelectedIndex < 0 Then
            MsgBox("Seleccione un Producto.", MsgBoxStyle.Information)
            Me.cboProducto.Focus()
            Exit Sub
        End If
        Dim c1 As New clsComplejo
        ' The shared ids and the grid are cleared before re-querying, so a row picked from an
        ' earlier result is not carried into a save.
        clsVaribles.idtransaccion = 0
        clsVaribles.idCuenta = 0
        Me.DataGrid1.DataSource = Nothing
        ' A blank officer text drops the selection, so SelectedValue becomes Nothing and the query
        ' gets NULL instead of a stale id.
        If Me.cboFuncionario.Text = "" Then cboFuncionario.SelectedIndex = -1

        Dim ConsultaTransaccion As String
        Try

            strProducto = Me.cboProducto.Text

            ' idproducto is read later by the double-click lookup and by BtnAlta_Click, so it
            ' always reflects the last query run.
            clsVaribles.idproducto = cboProducto.SelectedValue
            ' For product id 5, no report is run and the grid stays empty.
            If strProducto <> "" And clsVaribles.idproducto <> 5 Then
                ' Every branch builds the same argument list: officer id or NULL, product id,
                ' start date, end date and a trailing NULL. Both dates are quoted as yyyy/MM/dd in
                ' the invariant culture. With officer 12 and product 2 on CREDITO, the text is
                ' "sp_ReportPreocupanteCredito 12,2,'yyyy/MM/dd','yyyy/MM/dd',NULL".
                Select Case Me.cboProducto.Text
                    Case "CREDITO"
                        ConsultaTransaccion = " sp_ReportPreocupanteCredito " & IIf(Me.cboFuncionario.SelectedValue <> Nothing, Me.cboFuncionario.SelectedValue, "NULL") & "," & IIf(Me.cboProducto.SelectedValue <> Nothing, Me.cboProducto.SelectedValue, "NULL") & ",'" & Me.dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "',NULL"
                        Exit Select
                    Case "BANCA INTERNACIONAL"
                        ConsultaTransaccion = "sp_ReportPreocupanteBI " & IIf(Me.cboFuncionario.SelectedValue <> Nothing, Me.cboFuncionario.SelectedValue, "NULL") & "," & IIf(Me.cboProducto.SelectedValue <> Nothing, Me.cboProducto.SelectedValue, "NULL") & ",'" & Me.dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "',NULL"
                        Exit Select
                    Case "MERCADO DE CAPITALES"
                        ConsultaTransaccion = "sp_ReportPreocupanteMCapitales " & IIf(Me.cboFuncionario.SelectedValue <> Nothing, Me.cboFuncionario.SelectedValue, "NULL") & "," & IIf(Me.cboProducto.SelectedValue <> Nothing, Me.cboProducto.SelectedValue, "NULL") & ",'" & Me.dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "',NULL"
                        Exit Select
                    Case "BANCA TRADICIONAL"
                        ConsultaTransaccion = "sp_ReportPreocupanteBT " & IIf(Me.cboFuncionario.SelectedValue <> Nothing, Me.cboFuncionario.SelectedValue, "NULL") & "," & IIf(Me.cboProducto.SelectedValue <> Nothing, Me.cboProducto.SelectedValue, "NULL") & ",'" & Me.dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "',NULL"
                        Exit Select
                    Case "DIVISAS"
                        ConsultaTransaccion = "sp_ReportPreocupanteDivisas " & IIf(Me.cboFuncionario.SelectedValue <> Nothing, Me.cboFuncionario.SelectedValue, "NULL") & "," & IIf(Me.cboProducto.SelectedValue <> Nothing, Me.cboProducto.SelectedValue, "NULL") & ",'" & Me.dtpFechaInicial.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & Me.dtpFechaFinal.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "',NULL"

                    ' Any other product text leaves the grid cleared and returns without querying.
                    Case Else : Exit Sub
                End Select

                c1.fdtDataSetTabla(ConsultaTransaccion)

                ' With no rows only the label text changes; its Visible state is left as it was.
                If c1.ds.Tables(0).Rows.Count <> 0 Then
                    DataGrid1.SetDataBinding(c1.ds, "tabla")
                    Me.lblTotalreg.Visible = True
                    Me.lblTotalreg.Text = "Total de Registros " & c1.ds.Tables(0).Rows.Count
                Else
                    Me.lblTotalreg.Text = "Total de Registros 0"
                End If

                ' Every column is auto-sized. Any column whose name contains "ID" (case-sensitive)
                ' is hidden, yet the double-click handler still reads those hidden columns.
                For Each col As C1.Win.C1TrueDBGrid.C1DisplayColumn In DataGrid1.Splits(0).DisplayColumns
                    col.AutoSize()
                    If InStr(col.Name, "ID") > 0 Then col.Visible = False
                Next
            End If
        Catch ex As Exception
            ' The exception itself is not shown; any failure in building, running or binding gives
            ' this one message.
            MessageBox.Show("Error al cargar los datos", "Nexora", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        Dim c1 As New clsComplejo
        Dim Tipo As Integer = 0
        Try
            If clsVaribles.lbDemo = True Then Exit Sub
            ' With an empty grid there is no current row to read.
            If Me.DataGrid1.RowCount < 1 Then Exit Sub

            ' Columns(...).Value returns the value in the grid's current row, so all these reads
            ' come from the same record.
            clsVaribles.idtransaccion = Me.DataGrid1.Columns("IDTRANSACCION").Value
            clsVaribles.idCuenta = Me.DataGrid1.Columns("IDCUENTA").Value
            clsVaribles.numCuenta = Me.DataGrid1.Columns("NOCUENTA").Value
            ' Patron 1 is used both by the existence check and by the insert in BtnAlta_Click.
            clsVaribles.Id_Patron = 1
            'GroupBox2
            Me.lblNumCuenta.Text = clsVaribles.numCuenta
            Me.Label18.Text = Me.DataGrid1.Columns("FECHA").Value
            Me.Label20.Text = Me.DataGrid1.Columns("IDTIPOPERSONA").Value
            Me.Label20.Tag = Me.DataGrid1.Columns("IDTIPOPERSONA").Value
            ' An IDTIPOPERSONA of 1 shows "Mexicana" and anything else shows "Extranjera"; the
            ' nationality id itself is kept in the Tag.
            Me.Label21.Text = IIf(Me.DataGrid1.Columns("IDTIPOPERSONA").Value = 1, "Mexicana", "Extranjera")
            Me.Label21.Tag = Me.DataGrid1.Columns("IDNACIONALIDAD").Value
            Me.Label19.Text = Me.DataGrid1.Columns("NOMBREORAZONS").Value
            Me.Label25.Text = Me.DataGrid1.Columns("MONTOMB").Value
            ' Label23 holds the account id, and BtnCambios_Click uses an empty Label23 to mean
            ' that no row is loaded.
            Me.Label23.Text = Me.DataGrid1.Columns("IDCUENTA").Value
            clsVaribles.idCuenta = Me.DataGrid1.Columns("IDCUENTA").Value
            ' Label24 holds the transaction id that validar checks and that BtnAlta_Click writes
            ' directly into its SQL.
            Me.Label24.Text = Me.DataGrid1.Columns("IDTRANSACCION").Value
            clsVaribles.idtransaccion = Me.DataGrid1.Columns("IDTRANSACCION").Value
            Me.txtRazon.Text = Me.DataGrid1.Columns("RAZON").Value
            Me.txtDescripcion.Text = Me.DataGrid1.Columns("NOTA").Value
            Tipo = CType(c1.BuscaValores("idEstatusAlarma", "transaccionreporte", "IDTIPOALARMA = 3 and idtransaccion = " & Me.DataGrid1.Columns("IDTRANSACCION").Value & "  and idproducto = " & clsVaribles.idproducto), Integer)

            ' The sub-product id is needed only by the insert branch of BtnAlta_Click.
            clsVaribles.Id_SubProducto = Me.DataGrid1.Columns("IDSUBPRODUCTO").Value

        Catch ex As Exception
            ' Unlike Consultar, this handler includes the exception message.
            MessageBox.Show("Error al consultar los datos:" & ex.Message, "Nexora", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        Dim ctmp As String
        Dim c1 As New clsComplejo
        Dim myUtils As New ClassMyUtils

        If clsVaribles.lbDemo = True Then Exit Sub

        Dim Estatus As String

        Dim v As New VariablesGlobales
        ' Both values are 3. In the insert, idTIpoModulo fills the idTipoAlarma column and
        ' idTipoAlarma fills IdEstatusAlarma, so changing one of them affects a different column
        ' than its name suggests.
        Dim idTipoAlarma As Integer = 3
        Dim idTIpoModulo As Integer = 3

        If validar() = True Then

            ' The product name doubles as the detail table name once spaces are removed. For
            ' example, "BANCA INTERNACIONAL" becomes BANCAINTERNACIONAL, and "MERCADO DE DINERO"
            ' is mapped to MERCADODECAPITALES.
            Estatus = c1.BuscaValores("producto", "cat_producto", "idproducto = " & clsVaribles.idproducto)

            If Estatus = "MERCADO DE DINERO" Then Estatus = "MERCADODECAPITALES"

            ' This checks whether a report row already exists for this transaction, for alarm type
            ' 3, patron 1 and the product. The product filter uses the combo's current value,
            ' while the table name comes from clsVaribles.idproducto set by the last Consultar.
            ctmp = "SELECT T.idtransaccion FROM TRANSACCIONREPORTE T INNER JOIN " & Estatus.Replace(" ", "") & " P ON P.idtransaccion = t.idtransaccion "

            ctmp = ctmp & " inner join cat_producto pr on pr.idproducto = t.idproducto and  p.idtransaccion = " & Me.Label24.Text

            ctmp = ctmp & "  where t.idTIPOalarma = " & idTipoAlarma & " and t.IDPRODUCTO = " & Me.cboProducto.SelectedValue

            ctmp = ctmp + " and T.IDPATRON=1"

            c1 = New clsComplejo
            c1.fdtDataSet(ctmp)


            ' If a row exists, only status, razon and nota are rewritten; otherwise a full row is
            ' inserted.
            If c1.ds.Tables(0).Rows.Count <> 0 Then

                ' Single quotes are doubled so that text such as it's stays inside the SQL literal
                ' as it''s.
                ctmp = "update transaccionreporte set IdEstatusAlarma = " & idTipoAlarma & ",razon = '" & Me.txtRazon.Text.Replace("'", "''") & "', "

                ctmp = ctmp & "nota = '" & Me.txtDescripcion.Text.Replace("'", "''") & "' where idTipoAlarma = " & idTipoAlarma & " and idtransaccion = " & Me.Label24.Text & " and IDPRODUCTO = " & Me.cboProducto.SelectedValue

                c1.sbModifica2(ctmp)
            Else

                ctmp = "INSERT INTO TRANSACCIONREPORTE ("
                ctmp = ctmp + "idtransaccion,idproducto,idsubproducto,idTipoAlarma,idpatron, "
                ctmp = ctmp + " IdEstatusAlarma,Fecha,razon,nota,Fechadeteccion) "
                ctmp = ctmp & " VALUES (" & Me.Label24.Text & "," & clsVaribles.idproducto & ","

                ' Fecha comes from the grid's FECHA value. CONVERT style 112 reads an unseparated
                ' yyyymmdd string, so ObtenFecha's output has to be in that form.
                ctmp = ctmp & clsVaribles.Id_SubProducto & "," & idTIpoModulo & "," & clsVaribles.Id_Patron & "," & idTipoAlarma & ",CONVERT(DATETIME,'" & c1.ObtenFecha(Me.Label18.Text, "yyyymmdd") & "',112)"
                ' razon is trimmed before it is stored, but nota is not.
                ctmp = ctmp & ",'" & Me.txtRazon.Text.Trim.Replace("'", "''") & "','" & Me.txtDescripcion.Text.Replace("'", "''") & "',"
                ' Fechadeteccion is set to the current day through the same ObtenFecha and style
                ' 112 path.
                ctmp = ctmp & " CONVERT(DATETIME,'" & c1.ObtenFecha(Date.Now, "yyyymmdd") & "',112))"

                c1.sbInserta(ctmp)

            End If
            ' The status combo text appears only in this audit entry; the stored IdEstatusAlarma
            ' is always idTipoAlarma (3).
            myUtils.RT_Auditoria(clsVaribles.varUsuario, 114, 1, "Actualización: Transaccion = " & Me.Label24.Text & " Producto = " & Estatus & " Estatus = " & Me.ComboBox1.Text & " razon = " & Me.txtDescripcion.Text.Trim & "  Nota = " & Me.txtRazon.Text)


            c1 = New clsComplejo
            MsgBox("Operacion Satisfactoria", MsgBoxStyle.OkOnly)
            ' Re-querying refreshes the grid and resets the shared ids. Clearing the controls
            ' empties Label24, so validar blocks another save until a row is double-clicked again.
            Consultar()
            LimpiarControles()


        End If
    End Sub
    ''' <summary>
    ''' Only the detail labels and text boxes are cleared; the grid, combos and dates keep their
    ''' values.
    ''' </summary>
    Private Sub LimpiarControles()
        Label18.Text = ""
        Label20.Text = ""
        Label19.Text = ""
        Label23.Text = ""
        lblNumCuenta.Text = ""
        txtDescripcion.Text = ""
        Label21.Text = ""
        Label25.Text = ""
        Label24.Text = ""
        txtRazon.Text = ""
    End Sub
    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    Private Sub BtnCambios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCambios.Click
        Dim frm As New FrmCuentasRelacionadas
        ' An empty Label23 means no row has been double-clicked since the last clear.
        If Me.Label23.Text = "" Or Me.Label23.Text.Length = 0 Then
            MessageBox.Show("Primero debes seleccionar una transacción", "Nexora", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The related-accounts form opens modally with the account number taken from the last
            ' double-clicked row.
            frm.txtNumCuenta.Text = clsVaribles.numCuenta
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Beyond the detail fields, this also clears the total, both combo selections and the grid,
    ''' and resets the end date to now; the start date is left unchanged.
    ''' </summary>
    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
        Label18.Text = ""
        Label20.Text = ""
        Label21.Text = ""
        Label19.Text = ""
        Label25.Text = ""
        Label23.Text = ""
        Label24.Text = ""
        lblNumCuenta.Text = ""
        txtRazon.Text = ""
        txtDescripcion.Text = ""
        lblTotalreg.Text = ""
        cboProducto.SelectedIndex = -1
        cboFuncionario.SelectedIndex = -1
        DataGrid1.ClearFields()
        dtpFechaFinal.Value = Date.Now
    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click

    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub

    Private Sub btnConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsulta.Click
        ' Consultar checks again, against SelectedIndex, so typed text that matches no item still
        ' gets rejected there.
        If cboProducto.Text <> "" Then
            Consultar()
            Exit Sub
        End If
        MessageBox.Show("Seleccione un producto a consultar", "Búsqueda", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub cboProducto_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProducto.SelectedValueChanged

    End Sub

    Private Sub cboFuncionario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFuncionario.SelectedValueChanged

    End Sub


    Private Sub dtpFechaInicial_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaInicial.ValueChanged

    End Sub

    Private Sub dtpFechaFinal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaFinal.ValueChanged

    End Sub

    ''' <summary>
    ''' The checks run in order (description, reason, product, selected transaction) and return
    ''' False at the first failure. Only the two text boxes receive focus, and whitespace-only text
    ''' passes.
    ''' </summary>
    Private Function validar() As Boolean
        If Me.txtDescripcion.Text = "" Then
            MsgBox("Ingrese una descripción.")
            Me.txtDescripcion.Focus()
            Return False
        End If
        If Me.txtRazon.Text = "" Then
            MsgBox("Ingrese una Razon.")
            Me.txtRazon.Focus()
            Return False
        End If
        If Me.cboProducto.Text = "" Then
            MsgBox("Seleccione un producto")
            Return False
        End If
        If Me.Label24.Text = "" Then
            MsgBox("Primero debes seleccionar una transacción")
            Return False
        End If
        Return True

    End Function

End Class
