''' <summary>
''' Captures and edits unusual-operation alarms that have no transaction, and lists existing ones in
''' a grid. On load, catalog combos are filled through clsComplejo.sbLlenaCombo, and ActualizaGrid
''' loads every record whose alarm type is INUSUAL. Double-clicking a row copies its columns into
''' the controls and puts the record id in lblIdPreocupSinTran; BtnAlta validates the controls and
''' sends that id, empty for a new record, plus all field values to spOperacionesSinTran, then
''' writes an audit entry, refreshes the grid and clears the form. Shared state is
''' lblIdPreocupSinTran, plazaSucursalSeleccionada (set by ObtenerCPSucursal and read at save) and
''' the public bProvieneDeRepAnonimo flag. A state must be chosen before the plaza and localidad
''' combos get their lists, because both are filled per IdEstado.
''' </summary>
Public Class OperInuSinTran

    ' Objetivo: Pantalla filtros para el reporte de Operacions Inusuales Conductuales
    ' Última Modificación:  15 Enero 2015

    Private Sub OperPreoAdminDetalle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A fresh clsComplejo is created before each combo fill below, so no fill reuses an
        ' instance that another query already used.
        Dim clase As New clsComplejo
        Dim qry As String
        ' Caps the operation date at the moment the form loads, so a future operation date cannot
        ' be picked.
        dtpFechaOper.MaxDate = Now

        Try
            ' Only state ids 1 through 33 are offered, in id order.
            qry = "SELECT IdEstado clave, Estado as Nombre FROM Cat_Estado WHERE IdEstado BETWEEN 1 AND 33 ORDER BY IdEstado"
            Call clase.sbLlenaCombo(qry, cmbEstado)
            ' Leaving the combo unselected forces an explicit choice; BtnAlta's missing-field
            ' checks rely on an untouched combo having no SelectedValue.
            cmbEstado.SelectedIndex = -1
            clase = Nothing

            clase = New clsComplejo
            qry = "SELECT IdActividadEconomica Clave,ActividadEconomica as Nombre FROM Cat_ActividadEconomica ORDER BY ActividadEconomica "
            Call clase.sbLlenaCombo(qry, cmbActEconom)
            cmbActEconom.SelectedIndex = -1

            ' Until a state is chosen, cmbPlaza holds only the placeholder that addRegistro adds,
            ' and index 0 selects it.
            addRegistro()
            cmbPlaza.SelectedIndex = 0

            clase = Nothing
            clase = New clsComplejo
            ' Status catalog; BtnAlta refuses to save status value 5, and rows with status 4 or 5
            ' are opened read-only.
            qry = "SELECT IdEstatusAlarma as clave, EstatusAlarma as nombre FROM CAT_ESTATUSALARMA"
            Call clase.sbLlenaCombo(qry, cmbEstatusOper)
            cmbEstatusOper.SelectedIndex = -1
            clase = Nothing

            clase = New clsComplejo
            qry = "select IDNACIONALIDAD clave, DESCRIPCION nombre FROM CAT_NACIONALIDAD"
            Call clase.sbLlenaCombo(qry, cboNacionalidad)
            cboNacionalidad.SelectedIndex = -1
            clase = Nothing

            clase = New clsComplejo
            qry = "select idproducto clave, ALIAS nombre FROM cat_producto where activo = 1"
            Call clase.sbLlenaCombo(qry, cboProducto)
            cboProducto.SelectedIndex = -1
            clase = Nothing


            clase = New clsComplejo
            qry = "select IDTIPOPERSONA clave, TIPOPERSONA nombre  FROM CAT_TIPOPERSONA where activo = 1"
            Call clase.sbLlenaCombo(qry, cmbTipoPersona)
            cmbTipoPersona.SelectedIndex = -1
            clase = Nothing

            clase = New clsComplejo
            ' The client list comes from a stored procedure; picking a client fires
            ' cboCliente_SelectionChangeCommitted, which can prefill the form.
            Call clase.sbLlenaCombo("SP_ConsultaClientes ", cboCliente)
            cboCliente.SelectedIndex = -1


            ' The grid is filled only after the catalogs exist, and the branch list is loaded
            ' last.
            ActualizaGrid()
            cargarSucursal()
            lblIdPreocupSinTran.Text = ""
            ' The detection date stays read-only; DesBloqueaCtrls disables it again, so it only
            ' changes when a grid row is loaded or Limpiar resets it to today.
            dtpFechaDetecion.Enabled = False
            ' Stays disabled until CambiaColor or an unlock step changes its state; the gray color
            ' mirrors that disabled state.
            btnRelacionadas.Enabled = False
            btnRelacionadas.BackColor = Color.DarkGray
        Catch ex As Exception
            ' Any failure ends the load at that step, so later combos, the grid or the branch list
            ' may stay empty.
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up the selected branch in CAT_SUCURSAL and returns its postal code. As a side effect
    ''' it stores the branch's IDPLAZA in plazaSucursalSeleccionada. With no matching row it returns
    ''' an empty string and leaves the field with its previous value; with several rows the last one
    ''' wins.
    ''' </summary>
    Private Function ObtenerCPSucursal() As String
        Dim qry As String
        Dim cp As String
        Dim cpBd As New clsComplejo
        cp = ""

        qry = "select CODIGOPOSTAL,IDPLAZA from CAT_SUCURSAL where IDSUCURSAL= " & cboSucursal.SelectedValue & " "

        cpBd = New clsComplejo
        cpBd.fdtDataSet(qry)

        ' The loop is skipped for an empty result, so cp stays "".
        If cpBd.ds.Tables(0).Rows.Count <> 0 Then
            Dim drGrid As DataRow
            For Each drGrid In cpBd.ds.Tables(0).Rows
                With drGrid
                    cp = .Item("CODIGOPOSTAL").ToString
                    plazaSucursalSeleccionada = .Item("IDPLAZA").ToString
                End With
            Next
        End If
        Return cp
    End Function

    ''' <summary>
    ''' Rejects digit keystrokes by marking the event handled, so the character never reaches the
    ''' name box.
    ''' </summary>
    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the paternal surname.
    ''' </summary>
    Private Sub txtApePaterno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter, applied to the maternal surname.
    ''' </summary>
    Private Sub txtApeMaterno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRFC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRFC.Validating
    End Sub

    Private Sub txtCURP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    ''' <summary>
    ''' Resets every label that validation can paint red back to MidnightBlue. BtnAlta calls this
    ''' first, so red marks from an earlier failed save disappear before the new checks run.
    ''' </summary>
    Private Sub CambiaColorAzul()
        lblNombre.ForeColor = Color.MidnightBlue
        lblMaterno.ForeColor = Color.MidnightBlue
        lblCurp.ForeColor = Color.MidnightBlue
        lblPaterno.ForeColor = Color.MidnightBlue
        Label4.ForeColor = Color.MidnightBlue
        Label6.ForeColor = Color.MidnightBlue
        Label7.ForeColor = Color.MidnightBlue
        Label8.ForeColor = Color.MidnightBlue
        Label9.ForeColor = Color.MidnightBlue
        Label11.ForeColor = Color.MidnightBlue
        Label14.ForeColor = Color.MidnightBlue
        Label23.ForeColor = Color.MidnightBlue
        Label12.ForeColor = Color.MidnightBlue
        Label10.ForeColor = Color.MidnightBlue
        Label15.ForeColor = Color.MidnightBlue
        Label24.ForeColor = Color.MidnightBlue
        Label16.ForeColor = Color.MidnightBlue
        Label21.ForeColor = Color.MidnightBlue
        Label20.ForeColor = Color.MidnightBlue
        Label22.ForeColor = Color.MidnightBlue
        Label18.ForeColor = Color.MidnightBlue
        Label26.ForeColor = Color.MidnightBlue
    End Sub

#Region "Mantenimiento"

    ''' <summary>
    ''' Saves the form. Steps run in this order: reset label colors; require a person type and stop
    ''' at once if none; collect every other missing field into one list while painting its label
    ''' red; refuse status 5; report the list and stop; uppercase the text fields; build and run the
    ''' stored-procedure call; on success, audit, refresh the grid and clear the form.
    ''' </summary>
    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        Dim bd As New clsComplejo
        Dim qry As String
        Dim faltantes As String = ""
        CambiaColorAzul()

        Try

            ' Person type is checked alone and first because the surname and CURP rules below
            ' depend on its value.
            If cmbTipoPersona.Text.Trim = "" Then
                MsgBox("Es necesario elegir el tipo de Persona")
                lblNombre.ForeColor = Color.Red
                Exit Sub
            End If

            If txtNombre.Text = "" Then
                faltantes += lblNombre.Text + vbCrLf + " "
                lblNombre.ForeColor = Color.Red
            End If
            ' Paternal surname and CURP are required only for person type 2, the layout that shows
            ' those fields. Types 1 and 7 hide them.
            If txtApePaterno.Text = "" And cmbTipoPersona.SelectedValue = 2 Then
                faltantes += "Apellido Paterno " + vbCrLf + " "
                lblPaterno.ForeColor = Color.Red
            End If

            If txtRFC.Text = "" Then
                faltantes += "RFC " + vbCrLf + " "
                Label4.ForeColor = Color.Red
            End If

            If txtCURP.Text = "" And cmbTipoPersona.SelectedValue = 2 Then
                faltantes += "CURP " + vbCrLf + " "
                lblCurp.ForeColor = Color.Red
            End If
            If txtDomicilio.Text = "" Then
                faltantes += "Domicilio " + vbCrLf + " "
                Label7.ForeColor = Color.Red
            End If

            If txtColonia.Text = "" Then
                faltantes += "Colonia " + vbCrLf + " "
                Label8.ForeColor = Color.Red
            End If

            If cmbEstado.SelectedValue = Nothing Then
                faltantes += "Estado " + vbCrLf + " "
                Label12.ForeColor = Color.Red
            End If

            If cmbLocalidad.SelectedValue = Nothing Then
                faltantes += "Localidad " + vbCrLf + " "
                Label26.ForeColor = Color.Red
            End If

            If txtTelefono.Text = "" Then
                faltantes += "Teléfono " + vbCrLf + " "
                Label10.ForeColor = Color.Red
            End If

            ' With no selection, SelectedValue is Nothing, and Visual Basic treats Nothing as
            ' equal to "" in this comparison, so an empty choice is caught.
            If cmbActEconom.SelectedValue = "" Then
                faltantes += "Actividad Económica " + vbCrLf + " "
                Label11.ForeColor = Color.Red
            End If

            If txtNota.Text = "" Then
                faltantes += "Descripción " + vbCrLf + " "
                Label21.ForeColor = Color.Red
            End If

            If txtRazon.Text = "" Then
                faltantes += "Razón " + vbCrLf + " "
                Label20.ForeColor = Color.Red
            End If

            If cmbEstatusOper.SelectedValue Is Nothing Then
                faltantes += "Estatus Operación " + vbCrLf + " "
                Label18.ForeColor = Color.Red
            End If

            ' This check runs before the missing-field summary, so a record set to status 5 is
            ' rejected even when other fields are also missing. An unselected status compares as 0
            ' and passes this test.
            If cmbEstatusOper.SelectedValue = 5 Then
                MessageBox.Show("No es posible almacenar una alarma con estatus 'Enviado', este estatus es informativo.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If cboNacionalidad.SelectedValue Is Nothing Then
                faltantes += "Nacionalidad " + vbCrLf + " "
                Label15.ForeColor = Color.Red
            End If

            If cboSucursal.SelectedValue Is Nothing Then
                faltantes += "Sucursal " + vbCrLf + " "
                Label23.ForeColor = Color.Red
            End If

            If txtCPSucursal.Text.Trim = "" Then
                faltantes += "Código Postal Sucursal " + vbCrLf + " "
                Label24.ForeColor = Color.Red
            End If

            If cmbEstado.SelectedValue Is Nothing Then
                faltantes += "Producto " + vbCrLf + " "
                Label12.ForeColor = Color.Red
            End If
            Dim t As String = cboProducto.Text


            If cboProducto.Text = "MERCADO DE CAPITALES" Then

            End If

            ' Every missing field appears in one message under a header, and nothing is saved.
            If faltantes.Length > 0 Then
                faltantes = "Campos Obligatorios " + vbCrLf + " " + faltantes
                MessageBox.Show(faltantes, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim chk As Boolean
            ' The checkbox state is sent as the last argument of the call.
            If chk24H.Checked = True Then
                chk = True
            Else
                chk = False
            End If


            ' Uppercasing writes back into the text boxes, so the user sees the stored form and
            ' the audit text below also uses the uppercase values.
            txtNombre.Text = txtNombre.Text.ToUpper
            txtApePaterno.Text = txtApePaterno.Text.ToUpper
            txtApeMaterno.Text = txtApeMaterno.Text.ToUpper
            txtRFC.Text = txtRFC.Text.ToUpper
            txtCURP.Text = txtCURP.Text.ToUpper
            txtDomicilio.Text = txtDomicilio.Text.ToUpper
            txtColonia.Text = txtColonia.Text.ToUpper
            txtTelefono.Text = txtTelefono.Text.ToUpper

            ' Builds a positional call to spOperacionesSinTran as one command string, so the order
            ' of the appended values must match the procedure's parameter order. Single quotes in
            ' text are doubled to keep them inside the literal: O'Neil becomes 'O''NEIL'. The
            ' first argument is the record id, which is empty after Limpiar and filled after a
            ' grid double-click.
            qry = "spOperacionesSinTran '" + lblIdPreocupSinTran.Text + "','" + txtNombre.Text.Replace("'", "''") + "',"

            ' An empty surname is sent as an empty quoted string ''.
            If txtApePaterno.Text = "" Then
                qry += "'" + "',"
            Else
                qry += "'" + txtApePaterno.Text.Replace("'", "''") + "',"

            End If

            If txtApeMaterno.Text = "" Then
                qry += "'" + "',"
            Else
                qry += "'" + txtApeMaterno.Text.Replace("'", "''") + "',"

            End If

            qry += "'" + txtRFC.Text.Replace("'", "''") + "',"  '"RFC del cliente"
            qry += "'" + txtCURP.Text.Replace("'", "''") + "',"

            ' Dates are sent as yyyyMMdd text. For 5 March 1980, Year gives "1980",
            ' Month.ToString("d2") gives "03" and Day gives "05", so the argument is '19800305'.
            qry += "'" + dtpFechaNac.Value.Year.ToString + dtpFechaNac.Value.Month.ToString("d2") + dtpFechaNac.Value.Day.ToString("d2") + "',"  '"Fecha Nacimiento del cliente"
            qry += "'" + txtDomicilio.Text.Replace("'", "''") + "',"    '"Calle Colonia 
            qry += "'" + txtColonia.Text.Replace("'", "''") + "',"     '"Calle Colonia 
            ' Combo values are joined with &, so an unselected value (Nothing) becomes an empty
            ' quoted string. cmbLocalidad's value is sent here and again further down.
            qry += "'" + "" & cmbLocalidad.SelectedValue & "'" & ","   ' Plaza 
            qry += "'" + txtTelefono.Text.Replace("'", "''") + "',"      '"Telefono 
            qry += "'" + "" & cmbActEconom.SelectedValue & "'" & ","   '""Actividad Economica
            qry += "'" + txtNota.Text.Replace("'", "''") + "',"    '"Notas"
            qry += "'" + txtRazon.Text.Replace("'", "''") + "',"    '"Razon"
            qry += "'" + dtpFechaDetecion.Value.Year.ToString + dtpFechaDetecion.Value.Month.ToString("d2") + dtpFechaDetecion.Value.Day.ToString("d2") + "',"    ' Fecha Detección
            qry += "'" + "" & cmbEstatusOper.SelectedValue & "'" & ","  ' Estatus Operación
            ' Passed unquoted, so the procedure receives SQL NULL for the reception date.
            qry += "NULL,"      'fecha recepcion
            ' Fixed pattern and alarm-type literals; the grid query lists only records whose alarm
            ' type is 'INUSUAL'.
            qry += "'PATRON NUEVA INUSUAL',"
            ' IIf turns the anonymous-report flag into the literal 1 or 0.
            qry += "'INUSUAL', " & IIf(bProvieneDeRepAnonimo, "1", "0") & ","
            qry += "'" + dtpFechaOper.Value.Year.ToString + dtpFechaOper.Value.Month.ToString("d2") + dtpFechaOper.Value.Day.ToString("d2") + "',"
            qry += "'" + "" & cboNacionalidad.SelectedValue & "'" & ","
            qry += "'" + "" & cboSucursal.SelectedValue & "'" & ","
            qry += "'" + txtCPSucursal.Text.Replace("'", "''") + "',"    '"CP Sucursal
            ' Called only for its side effect, refreshing plazaSucursalSeleccionada for the
            ' current branch. It must run before the next line reads that field. Its returned
            ' postal code is not used, because txtCPSucursal was already appended.
            ObtenerCPSucursal()
            qry += "'" + plazaSucursalSeleccionada + "',"    'plaza de la sucursal
            qry += "'" + "" & cmbLocalidad.SelectedValue & "'" & ","
            qry += "'" + "" & cmbTipoPersona.SelectedValue & "'" & ","
            ' CStr on a Boolean yields True or False, appended without quotes as the final
            ' argument.
            qry += CStr(chk)
            bd = New clsComplejo
            bd.fdtDataSetTabla(qry)

            ' Only the first row of the result is read. A Resultado of -1 means the procedure
            ' refused the data: its MsgError is shown and the form is left as it is, so the user
            ' can correct it. Any other value counts as success.
            If bd.ds.Tables(0).Rows(0).Item("Resultado") = -1 Then
                MessageBox.Show(bd.ds.Tables(0).Rows(0).Item("MsgError"), "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                Dim myU As New ClassMyUtils, auditoria As String
                Dim clase1 As New clsComplejo

                Dim clase As New clsComplejo
                ' The audit text is built from the controls' display text, as "label = value"
                ' pairs separated by semicolons. Line breaks in the description and reason become
                ' spaces so each entry stays on one line.
                auditoria = "Detalle de alarma preocupante sin transacción ; Nombre = " + txtNombre.Text.Trim + "; Apellido Paterno = " + txtApePaterno.Text.Trim + "; Apellido Materno = " + txtApeMaterno.Text.Trim + "; RFC = " + txtRFC.Text.Trim + "; CURP = " + txtCURP.Text.Trim + _
                "; Fecha Nacimiento o Constitución = " + dtpFechaNac.Text + "; Domicilio = " + txtDomicilio.Text.Trim + "; Colonia = " + txtColonia.Text.Trim + _
                "; Estado = " + cmbEstado.Text.Trim + "; Ciudad = " + cmbPlaza.Text.Trim + "; Telefono = " + txtTelefono.Text.Trim + "; Act. Económica = " + cmbActEconom.Text.Trim + _
                "; Fecha Operación = " + dtpFechaOper.Text + "; País Nacionalidad = " + cboNacionalidad.Text.Trim + "; Descripción = " + txtNota.Text.Trim.Replace(vbCrLf, " ") + "; Razón = " + txtRazon.Text.Trim.Replace(vbCrLf, " ") + "; Fecha detección = " + dtpFechaDetecion.Text + "; Estatus Operación = " + cmbEstatusOper.Text.Trim

                ' Records the audit entry with the logged-in user id and the machine name.
                myU.RT_Auditoria(gblIdUsuario, 126, My.Computer.Name, "Minds Cliente", auditoria)

                MessageBox.Show("Registro creado o actualizado correctamente.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is refreshed first; then Limpiar clears the id, so the next save
                ' creates a new record instead of updating this one.
                ActualizaGrid()
                BtnLimpiar.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Copies the current grid row into the edit controls, following the same column-to-control
    ''' sequence as DataGrid1_DoubleClick.
    ''' </summary>
    Private Sub DataGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim drFila As DataRow
        Try

            clsVaribles.Id_Transaccion = DataGrid1.Columns("ID").Value
            clsVaribles.Id_Producto = DataGrid1.Columns("Id Producto").Value
            clsVaribles.Id_Patron = DataGrid1.Columns("Id Patrón").Value
            clsVaribles.Id_EstatusTransaccion = DataGrid1.Columns("IDESTATUSTRANSACCION").Value
            lblIdPreocupSinTran.Text = DataGrid1.Columns("ID").Value
            txtNombre.Text = DataGrid1.Columns("Nombre").Value
            txtApePaterno.Text = DataGrid1.Columns("Apellido Paterno").Value
            txtApeMaterno.Text = DataGrid1.Columns("Apellido Materno").Value
            txtRFC.Text = DataGrid1.Columns("RFC").Value
            txtCURP.Text = DataGrid1.Columns("CURP").Value
            dtpFechaNac.Value = CDate(DataGrid1.Columns("Fecha Nacimiento").Value)
            txtDomicilio.Text = DataGrid1.Columns("Domicilio").Value
            txtColonia.Text = DataGrid1.Columns("Colonia").Value
            cmbEstado.SelectedValue = DataGrid1.Columns("Id Estado").Value
            cargarPlaza()
            cboSucursal.SelectedValue = DataGrid1.Columns("idsucursal").Value
            txtCPSucursal.Text = DataGrid1.Columns("CodigoPostalSucursal").Value
            cmbPlaza.SelectedValue = DataGrid1.Columns("Ciudad").Value
            txtTelefono.Text = DataGrid1.Columns("Telefono").Value
            cmbActEconom.SelectedValue = DataGrid1.Columns("ACT. ECONOMICA").Value
            txtNota.Text = DataGrid1.Columns("Nota").Value
            txtRazon.Text = DataGrid1.Columns("Razon").Value
            dtpFechaDetecion.Value = CDate(DataGrid1.Columns("FECHA DETENCIÓN").Value)
            dtpFechaOper.Value = CDate(DataGrid1.Columns("FECHA OPERACIÓN").Value)
            cboNacionalidad.SelectedValue = DataGrid1.Columns("Pais Nacionalidad").Value
            Dim chk As Boolean = CBool(DataGrid1.Columns("24horas").Value)

            cmbTipoPersona.SelectedValue = DataGrid1.Columns("idTipoPersona").Value
            cmbLocalidad.SelectedValue = DataGrid1.Columns("idPlaza").Value
            chk24H.Checked = chk

            cboProducto.SelectedValue = DataGrid1.Columns("Id Producto").Value

            ' Caso Fideicomiso
            ' Cambia las Etiquetas del formulario para que se adecue a fideicomiso
            cmbEstatusOper.SelectedValue = drFila("ID ESTATUS TRANSACCIÓN")

            ' Person types 1 and 7 get the single-name layout, and type 2 gets the
            ' name-plus-surnames layout. This block is repeated in
            ' cmbTipoPersona_SelectionChangeCommitted and DataGrid1_DoubleClick, so all copies
            ' must change together.
            If cmbTipoPersona.SelectedValue = 1 Or cmbTipoPersona.SelectedValue = 7 Then
                If cmbTipoPersona.SelectedValue = 7 Then
                    lblNombre.Text = "Número de Fideicomiso"
                Else
                    lblNombre.Text = "Denominación o Razón Social"
                End If

                lblCurp.Visible = False
                txtCURP.Visible = False
                txtApePaterno.Visible = False
                txtApeMaterno.Visible = False
                lblPaterno.Visible = False
                lblMaterno.Visible = False
                txtNombre.Location = New Point(188, 30)
                txtNombre.Size = New Size(495, 21)
                lblNombre.Location = New Point(5, 33)
                lblNombre.Size = New Size(165, 15)
            End If

            If cmbTipoPersona.SelectedValue = 2 Then
                lblNombre.Text = "Nombre "
                lblCurp.Visible = True
                txtCURP.Visible = True
                txtApePaterno.Visible = True
                lblPaterno.Visible = True
                lblMaterno.Visible = True
                txtApeMaterno.Visible = True
                txtNombre.Location = New Point(112, 20)
                txtNombre.Size = New Size(571, 21)
                lblNombre.Location = New Point(5, 23)
                lblNombre.Size = New Size(52, 15)
            End If

            If drFila("ID ESTATUS TRANSACCIÓN") = "4" Or drFila("ID ESTATUS TRANSACCIÓN") = "5" Then
                BloqueaCtrls()
            Else
                DesBloqueaCtrls()
            End If

            CambiaColor()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Button backgrounds follow the Enabled state: DarkGray when disabled, Black when enabled.
    ''' Call it after BloqueaCtrls or DesBloqueaCtrls has changed the state.
    ''' </summary>
    Private Sub CambiaColor()
        If BtnAlta.Enabled = False Then
            BtnAlta.BackColor = Color.DarkGray
        Else
            BtnAlta.BackColor = Color.Black
        End If
        If btnRelacionadas.Enabled = False Then
            btnRelacionadas.BackColor = Color.DarkGray
        Else
            btnRelacionadas.BackColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Reloads every unusual no-transaction record into the grid. Inner joins drop any record
    ''' without a matching plaza, state, status or alarm type, while the left join keeps records
    ''' with no person type. The column aliases are the names the double-click handlers read, so
    ''' renaming an alias breaks loading a row.
    ''' </summary>
    Private Sub ActualizaGrid()

        Dim bd As New clsComplejo
        Dim qry As String
        Dim ds As New DataSet

        Try

            qry = "SELECT idSinTransaccion ID, IDPRODUCTO [ID PRODUCTO], IDPATRON [ID PATRÓN], IDALARMA [ID ALARMA], PD.NOMBRE, ApePaterno 'APELLIDO PATERNO', ApeMaterno 'APELLIDO MATERNO', "
            qry += " RFC, CURP, FECHANACIMIENTO [FECHA NACIMIENTO], DOMICILIO, COLONIA, CIUDAD, TELEFONO, "
            qry += " ActividadEcon 'ACT. ECONOMICA', NOTA, RAZON, PD.IDESTATUSTRANSACCION [ID ESTATUS TRANSACCIÓN],  ET.EstatusAlarma [ESTATUS TRANSACCIÓN], FECHADETECCION [FECHA DETENCIÓN], "
            ' CP.PLAZA is selected twice; when a DataTable receives duplicate column names, the
            ' second one is renamed (PLAZA1).
            qry += " CP.PLAZA, CP.IDESTADO [ID ESTADO], CE.ESTADO, PD.PAISNACIONALIDAD [PAIS NACIONALIDAD], PD.FECHAOPERACION [FECHA OPERACIÓN],idsucursal,CodigoPostalSucursal,isnull(PD.es24Horas,0) as '24HORAS',TP.TIPOPERSONA,CP.PLAZA, PD.idTipoPersona,PD.idPlaza"
            qry += " FROM OperacionesSinTran PD "
            qry += " INNER JOIN Cat_Plaza CP ON PD.Ciudad = CP.IdPlaza "
            qry += " INNER JOIN Cat_Estado CE ON CE.IdEstado = CP.IdEstado "
            qry += " INNER JOIN CAT_ESTATUSALARMA ET on ET.IdEstatusAlarma = PD.IdEstatusTransaccion "
            qry += " INNER JOIN CAT_TIPO_ALARMA TA ON  PD.IdAlarma=TA.IdTipoAlarma "
            qry += " LEFT JOIN CAT_TIPOPERSONA TP ON TP.IDTIPOPERSONA = PD.idTipoPersona "
            qry += " WHERE TA.Alarma='INUSUAL'"
            bd.fdtDataSetTabla(qry)

            ' With no rows, the grid keeps whatever binding it already had.
            If bd.ds.Tables(0).Rows.Count <> 0 Then
                ' The result is read as Tables(0) in the row-count check and as "tabla" here and
                ' in the binding, so both must be the same table. The branch id and its postal
                ' code stay in the data for the double-click handler but are hidden.
                bd.ds.Tables("tabla").Columns("idsucursal").ColumnMapping = MappingType.Hidden
                bd.ds.Tables("tabla").Columns("CodigoPostalSucursal").ColumnMapping = MappingType.Hidden

                Me.DataGrid1.SetDataBinding(bd.ds, "tabla")
                For I As Integer = 0 To DataGrid1.Columns.Count - 1
                    DataGrid1.Splits(0).DisplayColumns(I).AutoSize()
                Next

                ' Counting from 0, positions 30 and 31 in the select list are idTipoPersona and
                ' idPlaza. Adding or reordering selected columns shifts which columns these lines
                ' hide.
                DataGrid1.Splits(0).DisplayColumns(30).Visible = False
                DataGrid1.Splits(0).DisplayColumns(31).Visible = False

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The combo must be unbound before Items.Clear, because a combo with a DataSource does not
    ''' allow its Items to be edited directly. The placeholder then tells the user to pick a state
    ''' first.
    ''' </summary>
    Private Sub addRegistro()
        cmbPlaza.DataSource = Nothing
        cmbPlaza.Items.Clear()
        cmbPlaza.Refresh()
        cmbPlaza.Items.Add("Elija primero Entidad")
    End Sub

    ''' <summary>
    ''' Returns the form to new-record state. Clearing lblIdPreocupSinTran makes the next save a
    ''' creation, the anonymous-report flag goes back to False, and DesBloqueaCtrls re-enables
    ''' controls that a locked status-4 or status-5 record had disabled.
    ''' </summary>
    Private Sub BtnLimpiar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
        Try
            lblIdPreocupSinTran.Text = ""
            txtNombre.Text = ""
            txtApePaterno.Text = ""
            txtApeMaterno.Text = ""
            txtRFC.Text = ""
            txtCURP.Text = ""
            dtpFechaNac.Value = Now.Date
            txtDomicilio.Text = ""
            txtColonia.Text = ""
            cmbEstado.SelectedValue = -1
            cmbPlaza.SelectedValue = -1
            txtTelefono.Text = ""
            cmbActEconom.SelectedValue = -1
            txtNota.Text = ""
            txtNota.ReadOnly = False
            txtRazon.Text = ""
            dtpFechaDetecion.Value = Now.Date
            cmbEstatusOper.SelectedValue = -1
            cmbLocalidad.SelectedValue = -1
            cmbEstado.SelectedValue = -1
            cmbPlaza.SelectedValue = -1
            cmbActEconom.SelectedValue = -1
            dtpFechaOper.Value = Now.Date
            cboNacionalidad.SelectedValue = -1
            ' Besides the SelectedValue assignment above, the status combo is explicitly set to no
            ' selection by index.
            cmbEstatusOper.SelectedIndex = -1
            bProvieneDeRepAnonimo = False
            cboProducto.SelectedValue = -1
            cboSucursal.SelectedValue = -1
            txtCPSucursal.Text = ""
            cboCliente.SelectedValue = -1
            cmbTipoPersona.SelectedValue = -1
            DesBloqueaCtrls()
            ' The related-persons button is turned off again after DesBloqueaCtrls, which enables
            ' top-level buttons.
            btnRelacionadas.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid's data to Excel after three guards: something is bound, the bound data has
    ''' a table, and that table has rows. The user then confirms before the potentially slow export
    ''' starts.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Dim clase As New clsComplejo
        Try
            If DataGrid1.DataSource Is Nothing Then
                MessageBox.Show("Realiza una consulta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' DataSet.Copy duplicates both structure and data, so the export works on a copy
            ' independent of the grid's bound data.
            Dim ds As DataSet = DataGrid1.DataSource.Copy
            If ds.Tables.Count = 0 Then
                MessageBox.Show("Realiza una consulta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No hay datos para exportar ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim result As DialogResult = MessageBox.Show("Este proceso puede tardar varios minutos, ¿Deseas continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then

                Dim ae As aExcel = New aExcel
                ' The form's caption becomes the export title.
                ae.Titulo = Me.Text
                ae.ExportDataset(ds)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The branch plaza id sent at save. It is set only by ObtenerCPSucursal and keeps its last
    ''' value when a lookup finds no row.
    ''' </summary>
    Private plazaSucursalSeleccionada As String

#Region "Habilita y Deshabilita Controles"
    ''' <summary>
    ''' Makes the form read-only. It disables top-level buttons and text boxes, text boxes inside
    ''' top-level group boxes, and text boxes, combos and date pickers inside group boxes on each
    ''' page of a tab control. Matching uses the exact runtime type name, so controls of other
    ''' types, or nested deeper than these levels, are not touched.
    ''' </summary>
    Private Sub BloqueaCtrls()
        Dim ctrl, ctrl2, ctrl3, ctrl4, ctrl5
        For Each ctrl In Me.Controls
            If ctrl.GetType().Name.ToUpper = "BUTTON" Then
                ctrl.Enabled = False
            End If
            If ctrl.GetType().Name.ToUpper = "TEXTBOX" Then
                ctrl.Enabled = False
            End If

            If ctrl.GetType().Name.ToUpper = "GROUPBOX" Then
                For Each ctrl2 In ctrl.Controls
                    If ctrl2.GetType().Name.ToUpper = "TEXTBOX" Then
                        ctrl2.Enabled = False
                    End If
                Next
            End If

            If ctrl.GetType().Name.ToUpper = "TABCONTROL" Then
                For Each ctrl3 In ctrl.Controls
                    For Each ctrl4 In ctrl3.Controls
                        If ctrl4.GetType().Name.ToUpper = "GROUPBOX" Then
                            For Each ctrl5 In ctrl4.Controls
                                If ctrl5.GetType().Name.ToUpper = "TEXTBOX" Then
                                    ctrl5.Enabled = False
                                End If

                                If ctrl5.GetType().Name.ToUpper = "COMBOBOX" Then
                                    ctrl5.Enabled = False
                                End If

                                If ctrl5.GetType().Name.ToUpper = "DATETIMEPICKER" Then
                                    ctrl5.Enabled = False
                                End If
                            Next
                        End If
                    Next
                Next
            End If
        Next
        ' Exit, print and clear are re-enabled so the user can still leave, export or reset the
        ' form.
        BntSalie.Enabled = True
        BtnImprimir.Enabled = True
        BtnLimpiar.Enabled = True
        BtnAlta.BackColor = Color.DarkGray
    End Sub

    ''' <summary>
    ''' Reverses BloqueaCtrls over the same control levels. It then keeps the detection date
    ''' disabled and gives the save button its enabled color.
    ''' </summary>
    Private Sub DesBloqueaCtrls()
        Dim ctrl, ctrl2, ctrl3, ctrl4, ctrl5
        For Each ctrl In Me.Controls
            If ctrl.GetType().Name.ToUpper = "BUTTON" Then
                ctrl.Enabled = True
            End If
            If ctrl.GetType().Name.ToUpper = "TEXTBOX" Then
                ctrl.Enabled = True
            End If
            If ctrl.GetType().Name.ToUpper = "GROUPBOX" Then
                For Each ctrl2 In ctrl.Controls
                    If ctrl2.GetType().Name.ToUpper = "TEXTBOX" Then
                        ctrl2.Enabled = True

                    End If
                Next
            End If

            If ctrl.GetType().Name.ToUpper = "TABCONTROL" Then
                For Each ctrl3 In ctrl.Controls
                    For Each ctrl4 In ctrl3.Controls
                        If ctrl4.GetType().Name.ToUpper = "GROUPBOX" Then
                            For Each ctrl5 In ctrl4.Controls
                                If ctrl5.GetType().Name.ToUpper = "TEXTBOX" Then
                                    ctrl5.Enabled = True
                                End If

                                If ctrl5.GetType().Name.ToUpper = "COMBOBOX" Then
                                    ctrl5.Enabled = True
                                End If

                                If ctrl5.GetType().Name.ToUpper = "DATETIMEPICKER" Then
                                    ctrl5.Enabled = True
                                End If

                            Next
                        End If
                    Next
                Next
            End If
        Next
        dtpFechaDetecion.Enabled = False
        BtnAlta.BackColor = Color.Black
    End Sub
#End Region

    ''' <summary>
    ''' Refills the plaza list every time the state dropdown closes, even when the selection did not
    ''' change.
    ''' </summary>
    Private Sub cmbEstado_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstado.DropDownClosed
        cargarPlaza()
    End Sub

    ''' <summary>
    ''' With a state selected, loads that state's plazas, ordered by name and left unselected.
    ''' Without one, it restores the single placeholder item.
    ''' </summary>
    Private Sub cargarPlaza()
        Dim clase As New clsComplejo
        Try

            If cmbEstado.SelectedValue <> Nothing Then
                Dim qry As String = "select Idplaza as Clave, plaza Nombre from cat_plaza where IdEstado =" & cmbEstado.SelectedValue & " ORDER BY plaza"
                Call clase.sbLlenaCombo(qry, cmbPlaza)

                cmbPlaza.SelectedIndex = -1
            Else
                addRegistro()
                cmbPlaza.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub cargarSucursal()
        Dim clase As New clsComplejo
        Try
            ' order by 1 sorts by the first selected column, IDSUCURSAL.
            Dim qry As String = "select IDSUCURSAL as Clave, NOMBRESUCURSAL Nombre from CAT_SUCURSAL order by 1 asc"
            Call clase.sbLlenaCombo(qry, cboSucursal)
            cboSucursal.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user choices, not for SelectedValue set in code.
    ''' That is why the grid handler copies CodigoPostalSucursal into the text box itself.
    ''' </summary>
    Private Sub cboSucursal_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSucursal.SelectionChangeCommitted
        txtCPSucursal.Text = ObtenerCPSucursal()
    End Sub

    Private Sub btnRelacionadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelacionadas.Click
        Dim per As New PersonasRelacionadas
        ' Opens the related-persons dialog modally; it is disposed once closed because ShowDialog
        ' does not dispose the form.
        per.IdTipoalarma = 2
        per.ShowDialog()
        per.Dispose()

    End Sub

    ''' <summary>
    ''' Public flag sent to the procedure as 1 or 0 for the anonymous-report argument; only Limpiar
    ''' resets it inside this class.
    ''' </summary>
    Public bProvieneDeRepAnonimo As Boolean = False

    Private Sub cmbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEstado.SelectedIndexChanged

    End Sub

    Private Sub cmbTipoPersona_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoPersona.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Switches the name area to match the chosen person type. For 1 and 7, the surname and CURP
    ''' fields are hidden and the name box is widened under a different label, with 7 labelled as a
    ''' trust number. For 2, those fields are shown again. Any other value leaves the layout as it
    ''' is.
    ''' </summary>
    Private Sub cmbTipoPersona_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbTipoPersona.SelectionChangeCommitted
        If cmbTipoPersona.SelectedValue = 1 Or cmbTipoPersona.SelectedValue = 7 Then
            If cmbTipoPersona.SelectedValue = 7 Then
                lblNombre.Text = "Número de Fideicomiso"
            Else
                lblNombre.Text = "Denominación o Razon Social"
            End If

            lblCurp.Visible = False
            txtCURP.Visible = False
            txtApePaterno.Visible = False
            txtApeMaterno.Visible = False
            lblPaterno.Visible = False
            lblMaterno.Visible = False
            txtNombre.Location = New Point(188, 30)
            txtNombre.Size = New Size(495, 21)
            lblNombre.Location = New Point(5, 33)
            lblNombre.Size = New Size(165, 15)
        End If
        If cmbTipoPersona.SelectedValue = 2 Then
            lblNombre.Text = "Nombre "

            lblCurp.Visible = True
            txtCURP.Visible = True
            txtApePaterno.Visible = True
            lblPaterno.Visible = True
            lblMaterno.Visible = True
            txtApeMaterno.Visible = True
            txtNombre.Location = New Point(112, 20)
            txtNombre.Size = New Size(571, 21)
            lblNombre.Location = New Point(5, 23)
            lblNombre.Size = New Size(52, 15)
        End If
    End Sub

    ''' <summary>
    ''' A user's choice of state also refreshes the localidad list; DropDownClosed refreshes the
    ''' plaza list separately.
    ''' </summary>
    Private Sub cmbEstado_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEstado.SelectionChangeCommitted
        cargarPlazaIdEstado()
    End Sub

    ''' <summary>
    ''' Loads the active plazas of the selected state into cmbLocalidad and leaves it unselected. It
    ''' has no Try, so a query failure reaches the caller.
    ''' </summary>
    Private Sub cargarPlazaIdEstado()
        Dim clase As New clsComplejo
        clase = Nothing
        clase = New clsComplejo
        Call clase.sbLlenaCombo("select IDPLAZA clave, PLAZA nombre  FROM CAT_PLAZA where activo = 1 and IDESTADO=" & cmbEstado.SelectedValue & " ", cmbLocalidad)
        cmbLocalidad.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Loads the double-clicked row into the form and stores its ids in the shared clsVaribles
    ''' fields. Order matters: the state is set before cargarPlaza runs, so cmbPlaza has that
    ''' state's plazas before its value is set, and cmbLocalidad is refilled before idPlaza is
    ''' selected.
    ''' </summary>
    Private Sub DataGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        Dim clase As New clsComplejo
        Dim qry As String

        clase = Nothing
        clase = New clsComplejo
        Try

            clsVaribles.Id_Transaccion = DataGrid1.Columns("ID").Value
            clsVaribles.Id_Producto = DataGrid1.Columns("Id Producto").Value
            clsVaribles.Id_Patron = DataGrid1.Columns("Id Patrón").Value
            clsVaribles.Id_EstatusTransaccion = DataGrid1.Columns("ID ESTATUS TRANSACCIÓN").Value
            lblIdPreocupSinTran.Text = DataGrid1.Columns("ID").Value
            txtNombre.Text = DataGrid1.Columns("Nombre").Value
            txtApePaterno.Text = DataGrid1.Columns("Apellido Paterno").Value
            txtApeMaterno.Text = DataGrid1.Columns("Apellido Materno").Value
            txtRFC.Text = DataGrid1.Columns("RFC").Value
            txtCURP.Text = DataGrid1.Columns("CURP").Value
            ' CDate fails on a null date; the Catch then shows the error, and fields after this
            ' point stay as they were.
            dtpFechaNac.Value = CDate(DataGrid1.Columns("Fecha Nacimiento").Value)
            txtDomicilio.Text = DataGrid1.Columns("Domicilio").Value
            txtColonia.Text = DataGrid1.Columns("Colonia").Value
            cmbEstado.SelectedValue = DataGrid1.Columns("Id Estado").Value
            cargarPlaza()
            cboSucursal.SelectedValue = DataGrid1.Columns("idsucursal").Value
            txtCPSucursal.Text = DataGrid1.Columns("CodigoPostalSucursal").Value
            cmbPlaza.SelectedValue = DataGrid1.Columns("Ciudad").Value
            txtTelefono.Text = DataGrid1.Columns("Telefono").Value
            cmbActEconom.SelectedValue = DataGrid1.Columns("ACT. ECONOMICA").Value
            txtNota.Text = DataGrid1.Columns("Nota").Value
            txtRazon.Text = DataGrid1.Columns("Razon").Value
            dtpFechaDetecion.Value = CDate(DataGrid1.Columns("FECHA DETENCIÓN").Value)
            dtpFechaOper.Value = CDate(DataGrid1.Columns("FECHA OPERACIÓN").Value)
            cboNacionalidad.SelectedValue = DataGrid1.Columns("Pais Nacionalidad").Value
            Dim chk As Boolean = CBool(DataGrid1.Columns("24horas").Value)
            cmbTipoPersona.SelectedValue = DataGrid1.Columns("idTipoPersona").Value

            clase = Nothing
            clase = New clsComplejo
            ' Refilled directly here because setting SelectedValue in code does not raise
            ' cmbEstado's SelectionChangeCommitted.
            Call clase.sbLlenaCombo("select IDPLAZA clave, PLAZA nombre  FROM CAT_PLAZA where activo = 1 and IDESTADO=" & cmbEstado.SelectedValue & " ", cmbLocalidad)
            cmbLocalidad.SelectedIndex = -1
            cmbLocalidad.SelectedValue = DataGrid1.Columns("idPlaza").Value
            chk24H.Checked = chk
            cboProducto.SelectedValue = DataGrid1.Columns("Id Producto").Value
            cmbEstatusOper.SelectedValue = DataGrid1.Columns("ID ESTATUS TRANSACCIÓN").Value

            If cmbTipoPersona.SelectedValue = 1 Or cmbTipoPersona.SelectedValue = 7 Then
                If cmbTipoPersona.SelectedValue = 7 Then
                    lblNombre.Text = "Número de Fideicomiso"
                Else
                    lblNombre.Text = "Denominación o Razon Social"
                End If

                lblCurp.Visible = False
                txtCURP.Visible = False
                txtApePaterno.Visible = False
                txtApeMaterno.Visible = False
                lblPaterno.Visible = False
                lblMaterno.Visible = False
                txtNombre.Location = New Point(188, 30)
                txtNombre.Size = New Size(495, 21)
                lblNombre.Location = New Point(5, 33)
                lblNombre.Size = New Size(165, 15)
            End If
            If cmbTipoPersona.SelectedValue = 2 Then
                lblNombre.Text = "Nombre "

                lblCurp.Visible = True
                txtCURP.Visible = True
                txtApePaterno.Visible = True
                lblPaterno.Visible = True
                lblMaterno.Visible = True
                txtApeMaterno.Visible = True
                txtNombre.Location = New Point(112, 20)
                txtNombre.Size = New Size(571, 21)
                lblNombre.Location = New Point(5, 23)
                lblNombre.Size = New Size(52, 15)
            End If
            ' Records with status 4 or 5 (5 is the informational 'Enviado' status refused at save)
            ' are opened read-only; all others are editable.
            If DataGrid1.Columns("ID ESTATUS TRANSACCIÓN").Value = "4" Or DataGrid1.Columns("ID ESTATUS TRANSACCIÓN").Value = "5" Then
                BloqueaCtrls()
            Else
                DesBloqueaCtrls()
            End If

            ' Runs after locking or unlocking so the button colors match their new Enabled state.
            CambiaColor()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panel2.Paint

    End Sub

    ''' <summary>
    ''' If a name is already typed, the user is asked before client data overwrites it;
    ''' DefaultButton2 makes No the default answer.
    ''' </summary>
    Private Sub cboCliente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCliente.SelectionChangeCommitted
        If txtNombre.TextLength > 0 Then
            If MsgBox("¿Desea agregar la información del cliente selecccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Minds") = MsgBoxResult.Yes Then
                ObtenerDatosClienteDomicilio(cboCliente.SelectedValue)
            Else
                Exit Sub
            End If
        Else
            ObtenerDatosClienteDomicilio(cboCliente.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Prefills the form from the first row returned for the client id; with no row, nothing
    ''' changes. The address joins street, exterior and interior number with spaces, so "JUAREZ",
    ''' "12" and "" give "JUAREZ 12 ".
    ''' </summary>
    Private Sub ObtenerDatosClienteDomicilio(ByVal idcliente As Integer)
        Dim dt As New DataTable
        Dim clase As New clsComplejo
        dt = clase.fdtDataTable("SP_ConsultaClienteID " & idcliente)
        If dt.Rows.Count > 0 Then
            cmbTipoPersona.SelectedValue = dt.Rows(0).Item("IDTIPOPERSONA")
            txtNombre.Text = dt.Rows(0).Item("NOMBREORAZONS").ToString()
            txtApePaterno.Text = dt.Rows(0).Item("APATERNO").ToString()
            txtApeMaterno.Text = dt.Rows(0).Item("AMATERNO").ToString()
            txtRFC.Text = dt.Rows(0).Item("RFC").ToString()
            txtCURP.Text = dt.Rows(0).Item("CURP").ToString()
            ' The date is set only when the column has text, and DateTime.Parse reads it with the
            ' current culture.
            If dt.Rows(0).Item("FECHANACCONSTITUCION").ToString() <> "" Then
                dtpFechaNac.Value = DateTime.Parse(dt.Rows(0).Item("FECHANACCONSTITUCION").ToString())
            End If
            txtDomicilio.Text = dt.Rows(0).Item("CALLE").ToString() + " " + dt.Rows(0).Item("NUMEROEXT").ToString() + " " + dt.Rows(0).Item("NUMEROINT").ToString()
            txtColonia.Text = dt.Rows(0).Item("COLONIA").ToString()
            cmbEstado.SelectedValue = dt.Rows(0).Item("IDESTADO")
            ' Localidades are loaded only when the client's state exists in the state list;
            ' otherwise the localidad assignment below finds no list to match.
            If cmbEstado.SelectedIndex >= 0 Then
                cargarPlazaIdEstado()
            End If
            txtTelefono.Text = dt.Rows(0).Item("TELEFONO").ToString()
            cmbLocalidad.SelectedValue = dt.Rows(0).Item("IDPLAZA")
            cmbActEconom.SelectedValue = dt.Rows(0).Item("IDACTIVIDADECONOMICA")
            cboNacionalidad.SelectedValue = dt.Rows(0).Item("IDNACIONALIDAD")
            cboSucursal.SelectedValue = dt.Rows(0).Item("IDSUCURSAL")
        End If
    End Sub

End Class
