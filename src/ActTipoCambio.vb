''' <summary>
''' Keeps exchange rates per currency and date. On load it fills the currency combo and shows the
''' grid for today's date, and every later change of the date picker reloads the grid through
''' llenagrid. Saving sends the selected currency, the picker's date and the number in txtBX to a
''' stored procedure, while deleting uses the IDMONEDA and FECHA CAMBIO of the grid's current row.
''' Double-clicking a row copies that currency's stored value back into the editors. Load, save,
''' delete and double-click return early while lbDemo is set, and errors inside their Try blocks end
''' in a warning box rather than propagating.
''' </summary>
Public Class ActTipoCambio
    Dim clCmp As New clsComplejo
    Dim ltFecha As String
    Dim lsComando As String
    Dim blnuevo As Boolean = True
    Dim blcarga As Boolean = True
    Dim clase As New ValidaTexto
    Dim clsfecha As New clsComplejo

    ''' <summary>
    ''' Clears only the value box and the currency choice; the date is kept, so the grid reloaded
    ''' afterwards still shows the same day.
    ''' </summary>
    Private Sub LIMPIAR()
        txtBX.Text = ""
        cmbMonedas.SelectedIndex = -1
        cmbMonedas.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' While lbDemo is set the enabled state is left as it was.
    ''' </summary>
    Private Sub Habilita(ByVal Bandera As Boolean)
        If lbDemo Then
            Exit Sub
        End If

        txtBX.Enabled = Bandera


    End Sub

    Private Sub llenagrid()

        Dim lscliente As New clsComplejo
        Dim clsGeneral2 As New ClassCatalogos

        Try

            ' The picker's date is turned into text by ObtenFecha with the pattern YYYYMMDD and
            ' passed as the procedure's single quoted argument.
            Dim lsQuery As String = " ConsultaTipoDeCambio '" & lscliente.ObtenFecha(dtpfecha1.Value.Date, "YYYYMMDD") & "'"

            clsGeneral2.LlenaGrid(lsQuery, GridMaster)
            ' The first column is hidden and the widths are fitted only when the query returned
            ' rows.
            If GridMaster.RowCount > 0 Then
                GridMaster.Splits(0).DisplayColumns(0).Visible = False
                For Each Col As C1.Win.C1TrueDBGrid.C1DisplayColumn In GridMaster.Splits(0).DisplayColumns
                    Col.AutoSize()
                Next
            End If

        Catch ex As Exception
            MessageBox.Show("Error al cargar llenar Grid" & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub
    Private Sub ActTipoCambio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If lbDemo Then
            Exit Sub
        End If

        ' If this changes the picker's value, dtpfecha1_ValueChanged already runs llenagrid once,
        ' before the combo is filled and before the explicit call below.
        dtpfecha1.Value = Date.Now.Date
        Habilita(False)


        Try
            Dim lscliente As New clsComplejo
            Dim clsGeneral2 As New ClassCatalogos
            Dim lsQuery As String

            If lbDemo Then
                Exit Sub
            End If

            Me.GroupBox1.Visible = False
            Me.GroupBox1.Visible = True

            ''Variables.- Llamada del sp
            lsQuery = "ConsultaMoneda 0"
            ''Variables.- Llama al método de llenado del combo
            lscliente.sbLlenaCombo(lsQuery, cmbMonedas)

            lscliente = New clsComplejo
            blcarga = False
            llenagrid()
        Catch ex As Exception
            MessageBox.Show("Error al cargar los Datos" & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
    ''Variables.-Configuración del GridMaster
    Private Sub sbConfiguraGrid()

        If lbDemo Then
            Exit Sub
        End If

    End Sub


    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    Private Sub txtcompra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtVenta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub txtBX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBX.KeyPress
        ' Each typed key is handed to clase.NumeroDec together with the box before it reaches the
        ' text.
        clase.NumeroDec(e, txtBX)
    End Sub

    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click

        Dim lsQuery As String
        Dim lsAuditoria As New ClassMyUtils
        Dim Lngposicion As Long
        Dim lsCliente As New clsComplejo

        If lbDemo Then
            Exit Sub
        End If
        Try

            ' Currency is checked before the value, and any failure stops before the confirmation
            ' prompt, so nothing is sent.
            If cmbMonedas.SelectedIndex = -1 Then
                MsgBox("Moneda no válida", MsgBoxStyle.Information, "Cliente")

                Exit Sub
            End If
            ' A blank box fails the length test, and text such as "abc" fails IsNumeric.
            If (Len(txtBX.Text) = 0) Or (IsNumeric(txtBX.Text) = False) Then
                MsgBox("El campo valor no es válido", MsgBoxStyle.Information, "Cliente")
                txtBX.Focus()
                Exit Sub
            End If


            If vbNo = MsgBox("¿Desea guardar los cambios?", vbYesNo + vbQuestion, "MINDS Cliente") Then

                Exit Sub
            End If
            ' CDec reads the text in the current culture, while the invariant ToString below
            ' always writes a dot as the decimal separator. For currency 2 and value 17.5, the
            ' command ends with "2,'", then the date, then "',17.5".
            Dim ldValor As Decimal = CDec(txtBX.Text)
            ' The date is formatted with InvariantCulture so "/" stays a slash.
            lsQuery = "sp_CargarTipoDeCambio " & cmbMonedas.SelectedValue & ",'" & dtpfecha1.Value.Date.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'," & ldValor.ToString(System.Globalization.CultureInfo.InvariantCulture)

            lsCliente = New clsComplejo
            lsCliente.sbInserta(lsQuery)

            ' The grid is reloaded after clearing, so the saved rate appears if it belongs to the
            ' picker's date.
            LIMPIAR()
            llenagrid()

            MessageBox.Show("Operación Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error al grabar Datos" & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub Btnbaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnbaja.Click
        Dim lsQuery As String
        Dim lsAuditoria As New ClassMyUtils
        Dim Lngposicion As Long
        Dim lsCliente As New clsComplejo

        If lbDemo Then
            Exit Sub
        End If
        clsfecha = New clsComplejo

        Try
            ' With an empty grid there is no current row to read the key from.
            If GridMaster.RowCount <= 0 Then
                MsgBox("No hay registros para Eliminar.", vbOKOnly + vbQuestion, "MINDS Cliente")

                Exit Sub
            End If

            If vbNo = MsgBox("¿Desea Eliminar el registro?", vbYesNo + vbQuestion, "MINDS Cliente") Then
                Exit Sub
            End If

            ' The row is identified by its own currency and date columns, not by the picker or the
            ' combo.
            Dim idMoneda As Integer = GridMaster.Columns("IDMONEDA").Value

            Dim fecha As Date = GridMaster.Columns("FECHA CAMBIO").Value

            lsQuery = "sp_EliminarTipoDeCambio " & idMoneda & " ,'" & fecha.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"

            lsCliente = New clsComplejo
            lsCliente.sbInserta(lsQuery)

            blnuevo = False
            ' The audit entry is written only when the delete call returned without an exception.
            lsAuditoria.RT_Auditoria(varUsuario, 111, 1, "Eliminación de tipo de cambio")

            LIMPIAR()
            llenagrid()
            MessageBox.Show("Operación Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show("Error al cargar los Datos" & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    Private Sub GridMaster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.Click

    End Sub

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick

        If lbDemo Then
            Exit Sub
        End If
        Dim lsCliente As New clsComplejo
        Dim lsQuery As String = ""
        Dim objRow As DataRow

        Try

            ''Bandera.- Asigna consulta
            lsQuery = "spConTipoCambio 3,'" & lsCliente.ObtenFecha(dtpfecha1.Value.Date, "YYYYMMDD") & "'," & GridMaster.Columns("idmoneda").Value

            ' The query uses mode 3, the picker's date and the idmoneda of the grid's current row.
            lsCliente = New clsComplejo
            lsCliente.fdtDataSet(lsQuery)
            ' With no matching row the editors keep their previous contents.
            If lsCliente.ds.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If
            objRow = lsCliente.ds.Tables(0).Rows(0)
            With objRow
                txtBX.Text = .Item("DIVISABX").ToString
                ' Selecting by value makes the combo show the currency of the returned row.
                cmbMonedas.SelectedValue = .Item("IdMoneda")
            End With

        Catch ex As Exception
            MessageBox.Show("Error al cargar Registro" & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try


    End Sub

    ''' <summary>
    ''' Every date change, including the reset done by BtnLimpiar, reloads the grid for the new day.
    ''' </summary>
    Private Sub dtpfecha1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpfecha1.ValueChanged
        llenagrid()
    End Sub

    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
        Me.txtBX.Text = ""
        Me.cmbMonedas.SelectedValue = -1
        ' Resetting to today fires ValueChanged only when the picker showed another day, and only
        ' then is the grid reloaded.
        Me.dtpfecha1.Value = Date.Now.Date
    End Sub

    Private Sub panel2_Paint(sender As Object, e As PaintEventArgs) Handles panel2.Paint

    End Sub
End Class
