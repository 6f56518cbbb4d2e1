Imports System.ComponentModel
Public Class OperPreoSinTran
    ''' <summary>
    ''' Holds the IDPLAZA of the branch last looked up by ObtenerCPSucursal. BtnAlta_Click sends it
    ''' as a save argument. BtnLimpiar_Click does not reset it, so it keeps the last looked-up value
    ''' until another branch lookup returns a row.
    ''' </summary>
    Dim plazaSucursalSeleccionada As String
    ''' <summary>
    ''' It is public so the caller can set it before showing the form. BtnAlta_Click sends it to the
    ''' save procedure as 1 or 0, and BtnLimpiar_Click puts it back to False.
    ''' </summary>
    Public bProvieneDeRepAnonimo As Boolean = False
    ''' <summary>
    ''' Fills each catalog combo with no item selected, loads the grid of existing records, sets the
    ''' starting enabled state, and loads branches last. If any step throws, the steps after it are
    ''' skipped and only the message is shown.
    ''' </summary>
    Private Sub OperPreoAdminDetalle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fun As New clsComplejo
        Dim sqlConsulta As String
        ' Capping the picker at the current moment keeps a future operation date from being
        ' chosen.
        dtpFechaOper.MaxDate = Now
        Try
            'Se carga informacion generica de tablas a los combos 
            'Se carga la informacion del catalogo de estados 

            sqlConsulta = "SELECT IdEstado clave, Estado as Nombre FROM Cat_Estado WHERE IdEstado BETWEEN 1 AND 33 ORDER BY IdEstado"
            fun.sbLlenaCombo(sqlConsulta, cmbEstado)
            cmbEstado.SelectedIndex = -1
            fun = Nothing

            ' Se carga la informacion del catalogo de actividades economicas 
            fun = New clsComplejo
            sqlConsulta = "SELECT IdActividadEconomica Clave,ActividadEconomica as Nombre FROM Cat_ActividadEconomica ORDER BY ActividadEconomica "
            fun.sbLlenaCombo(sqlConsulta, cmbActEconom)
            cmbActEconom.SelectedIndex = -1

            ' Se carga la informacion del catalogo de tipo de persona 
            addRegistro()
            cmbPlaza.SelectedIndex = 0
            fun = Nothing

            'Se carga la informacion del catalogo de tipo de operaciones

            fun = New clsComplejo
            sqlConsulta = "SELECT IdEstatusAlarma as clave, EstatusAlarma as nombre FROM CAT_ESTATUSALARMA"
            fun.sbLlenaCombo(sqlConsulta, cmbEstatusOper)
            cmbEstatusOper.SelectedIndex = -1
            fun = Nothing

            ' informacion del catalogo de pais nacionalidad
            fun = New clsComplejo
            sqlConsulta = "select IDNACIONALIDAD clave, DESCRIPCION nombre FROM CAT_NACIONALIDAD"
            fun.sbLlenaCombo(sqlConsulta, cboNacionalidad)
            cboNacionalidad.SelectedIndex = -1
            fun = Nothing

            ' Se carga la informacion del catalogo de productos cuando se carga

            fun = New clsComplejo
            sqlConsulta = "select idproducto clave, alias nombre FROM cat_producto where activo = 1"
            fun.sbLlenaCombo(sqlConsulta, cboProducto)
            cboProducto.SelectedIndex = -1

            'Carga la informacion del grid cuando esta se carga 
            ActualizaGrid()
            ' The detection date is never editable. Its value comes from BtnLimpiar_Click (today)
            ' or from a grid row, and DesBloqueaCtrls disables it again after unlocking.
            dtpFechaDetecion.Enabled = False

            ' CambiaColor later paints this button by its Enabled state. It is greyed here by hand
            ' because CambiaColor has not run yet.
            btnRelacionadas.Enabled = False
            btnRelacionadas.BackColor = Color.DarkGray

            cargarSucursal()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

#Region "Validaciones de captura "

    ''' <summary>
    ''' Swallows digit keystrokes so names accept letters, spaces and punctuation only. The two
    ''' surname boxes below apply the same rule.
    ''' </summary>
    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtApePaterno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtApePaterno.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtApeMaterno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtApeMaterno.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRFC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRFC.Validating

    End Sub

    Private Sub txtCURP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCURP.Validating

    End Sub

#End Region

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a quoted SQL literal, for example ab'c
    ''' becomes ab''c.
    ''' </summary>
    Private Function fnTextoSql(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Checks the required fields, rejects status 5, and builds a positional call to
    ''' spOperacionesSinTransaccion as one text string. It then runs the call and checks its
    ''' Resultado column. Only on success does it write an audit entry, reload the grid and clear
    ''' the form.
    ''' </summary>
    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        Dim fun As New clsComplejo
        Dim sqlInsert As String
        Dim ErrStr As String = ""
        ' Labels turned red by an earlier failed attempt go back to blue first, so only fields
        ' still missing are marked this time.
        CambiaColorAzul()
        Dim chk24H_temp As Boolean
        Dim producto As String
        Try
            'Validar datos obligatorios 
            If txtNombre.Text = "" Then
                ErrStr &= "Nombre " & vbNewLine & " "
                Label1.ForeColor = Color.Red
            End If

            If txtApePaterno.Text = "" Then
                ErrStr &= "Apellido Paterno " & vbNewLine & " "
                Label2.ForeColor = Color.Red
            End If

            If txtRFC.Text = "" Then
                ErrStr &= "RFC " & vbNewLine & " "
                Label4.ForeColor = Color.Red
            End If

            If txtCURP.Text = "" Then
                ErrStr &= "CURP " & vbNewLine & " "
                Label5.ForeColor = Color.Red
            End If

            If txtDomicilio.Text = "" Then
                ErrStr &= "Domicilio " & vbNewLine & " "
                Label7.ForeColor = Color.Red
            End If

            If txtColonia.Text = "" Then
                ErrStr &= "Colonia " & vbNewLine & " "
                Label8.ForeColor = Color.Red
            End If

            ' A combo left at SelectedIndex -1 has SelectedValue Nothing, which is how an unchosen
            ' combo is detected.
            If cmbEstado.SelectedValue Is Nothing Then
                ErrStr &= "Estado " & vbNewLine & " "
                Label12.ForeColor = Color.Red
            End If

            If cmbPlaza.SelectedValue Is Nothing Then
                ErrStr &= "Ciudad " & vbNewLine & " "
                Label9.ForeColor = Color.Red
            End If
            If txtTelefono.Text = "" Then
                ErrStr &= "Teléfono " & vbNewLine & " "
                Label10.ForeColor = Color.Red
            End If

            If cmbActEconom.SelectedValue Is Nothing Then
                ErrStr &= "Actividad Económica " & vbNewLine & " "
                Label11.ForeColor = Color.Red
            End If

            If cboNacionalidad.SelectedValue Is Nothing Then
                ErrStr &= "País Nacionalidad " & vbNewLine & " "
                Label15.ForeColor = Color.Red
            End If

            If txtNota.Text = "" Then
                ErrStr &= "Descripción " & vbNewLine & " "
                Label21.ForeColor = Color.Red
            End If

            If txtRazon.Text = "" Then
                ErrStr &= "Razón " & vbNewLine & " "
                Label20.ForeColor = Color.Red
            End If

            If cmbEstatusOper.SelectedValue Is Nothing Then
                ErrStr &= "Estatus " & vbNewLine & " "
                Label18.ForeColor = Color.Red
            End If

            'Validacion 31/03/2011
            If cboSucursal.SelectedValue Is Nothing Then
                ErrStr &= "Sucursal " & vbNewLine & " "
                Label23.ForeColor = Color.Red
            End If

            If txtCPSucursal.Text.Trim() = "" Then
                ErrStr &= "Código Postal Sucursal " & vbNewLine & " "
                Label24.ForeColor = Color.Red
            End If

            'Fin Validacion

            'Chequeo de Alarma Enviada
            If (cmbEstatusOper.SelectedValue = 5) Then
                MessageBox.Show("No es posible almacenar una alarma con estatus 'Enviado', este estatus es informativo.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If ErrStr.Length > 0 Then
                ErrStr = "Campos Obligatorios " & vbNewLine & " " & ErrStr
                MessageBox.Show(ErrStr, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            'Asignamos el nombre de un producto
            producto = cboProducto.Text
            If cboProducto.Text = "MERCADO DE CAPITALES" Then
                producto = "MERCADO DE DINERO"
            End If

            ' The Boolean is kept so it can be concatenated as the last argument, where VB renders
            ' it as the text True or False.
            If chk24H.Checked = True Then
                chk24H_temp = True
            Else
                chk24H_temp = False
            End If

            'Paso a Mayusculas
            txtNombre.Text = txtNombre.Text.ToUpper()
            txtApePaterno.Text = txtApePaterno.Text.ToUpper()
            txtApeMaterno.Text = txtApeMaterno.Text.ToUpper()
            txtRFC.Text = txtRFC.Text.ToUpper()
            txtCURP.Text = txtCURP.Text.ToUpper()
            txtDomicilio.Text = txtDomicilio.Text.ToUpper()
            txtColonia.Text = txtColonia.Text.ToUpper()
            txtTelefono.Text = txtTelefono.Text.ToUpper()

            ' The argument order must match the procedure's parameter list. The first argument is
            ' the ID loaded from the grid, or an empty string after BtnLimpiar_Click, so the same
            ' call serves both a new and a loaded record.
            sqlInsert = "spOperacionesSinTransaccion '" & lblIdPreocupSinTran.Text & "','" & fnTextoSql(txtNombre.Text) & "',"
            ' Apellido Paterno is already required, so in practice only an empty maternal surname
            ' falls back to the literal XXXX.
            If txtApePaterno.Text = "" Then
                sqlInsert &= "'XXXX',"
            Else
                sqlInsert &= "'" & fnTextoSql(txtApePaterno.Text) & "',"
            End If

            If txtApeMaterno.Text = "" Then
                sqlInsert &= "'XXXX',"
            Else
                sqlInsert &= "'" & fnTextoSql(txtApeMaterno.Text) & "',"
            End If
            sqlInsert &= "'" & fnTextoSql(txtRFC.Text) & "',"
            sqlInsert &= "'" & fnTextoSql(txtCURP.Text) & "',"
            ' Dates are sent as yyyyMMdd text with zero padding, for example 5 March 1980 becomes
            ' '19800305'.
            sqlInsert &= "'" & dtpFechaNac.Value.Year.ToString & dtpFechaNac.Value.Month.ToString("d2") & dtpFechaNac.Value.Day.ToString("d2") & "'," 'fecha
            sqlInsert &= "'" & fnTextoSql(txtDomicilio.Text) & "',"
            sqlInsert &= "'" & fnTextoSql(txtColonia.Text) & "',"
            sqlInsert &= "'" & cmbPlaza.SelectedValue & "',"
            sqlInsert &= "'" & fnTextoSql(txtTelefono.Text) & "',"
            sqlInsert &= "'" & cmbActEconom.SelectedValue & "',"
            sqlInsert &= "'" & fnTextoSql(txtNota.Text) & "',"
            sqlInsert &= "'" & fnTextoSql(txtRazon.Text) & "'," 'Razon
            sqlInsert &= "'" & dtpFechaDetecion.Value.Year.ToString & dtpFechaDetecion.Value.Month.ToString("d2") & dtpFechaDetecion.Value.Day.ToString("d2") & "'," 'fecha FechaDeteccion
            sqlInsert &= "'" & cmbEstatusOper.SelectedValue & "',"
            ' A NULL, then the fixed pattern and alarm type texts, mark every record saved here as
            ' a worrying internal alarm without a transaction.
            sqlInsert &= "NULL,"
            sqlInsert &= "'PATRON INTERNA PREOCUPANTE',"
            '1 Estándar; 2 Comparada; 3 Colocada Especial; 4 Anónimo; 5 Preocupante
            sqlInsert &= "'PREOCUPANTE', " & IIf(bProvieneDeRepAnonimo, "1", "0") & ","
            sqlInsert &= "'" & dtpFechaOper.Value.Year.ToString & dtpFechaOper.Value.Month.ToString("d2") & dtpFechaOper.Value.Day.ToString("d2") & "'," 'FechaOperacion
            sqlInsert &= "'" & cboNacionalidad.SelectedValue & "',"
            sqlInsert &= "'" & cboSucursal.SelectedValue & "',"
            sqlInsert &= "'" & fnTextoSql(txtCPSucursal.Text) & "',"
            ' This is the plaza of the selected branch, filled by ObtenerCPSucursal when a branch
            ' is picked or a grid row is loaded.
            sqlInsert &= "'" & plazaSucursalSeleccionada & "',"
            ' The VB Boolean is rendered as True or False text and placed unquoted at the end of
            ' the call.
            sqlInsert &= chk24H_temp
            fun = New clsComplejo
            fun.fdtDataSetTabla(sqlInsert)
            ' The result table's first row is expected to carry Resultado. A value of -1 means the
            ' procedure refused the record. Its MsgError is shown and the method stops before the
            ' audit, the grid refresh and the clear, so the user's data stays on screen.
            If fun.ds.Tables(0).Rows(0).Item("Resultado") = -1 Then
                MessageBox.Show(fun.ds.Tables(0).Rows(0).Item("MsgError"), "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Auditoria
            Dim oParam As New ClassMyUtils
            Dim funAud As New clsComplejo
            Dim funGuardaAud As New clsComplejo
            Dim sqlDetAud As String
            ' The audit detail uses the displayed text of combos and pickers rather than their
            ' ids. Line breaks in the description and reason become spaces so the detail stays one
            ' line.
            sqlDetAud = "Detalle de alarma preocupante sin transacción " & _
                      "; Nombre = " & txtNombre.Text.Trim() & _
                      "; Apellido Paterno = " & txtApePaterno.Text.Trim() & _
                      "; Apellido Materno = " & txtApeMaterno.Text.Trim() & _
                      "; RFC = " & txtRFC.Text.Trim() & _
                      "; CURP = " & txtCURP.Text.Trim() & _
                      "; Fecha Nacimiento o Constitución = " & dtpFechaNac.Text & _
                      "; Domicilio = " & txtDomicilio.Text.Trim() & _
                      "; Colonia = " & txtColonia.Text.Trim() & _
                      "; Estado = " & cmbEstado.Text.Trim() & _
                      "; Ciudad = " & cmbPlaza.Text.Trim() & _
                      "; Telefono = " & txtTelefono.Text.Trim() & _
                      "; Act. Económica = " & cmbActEconom.Text.Trim() & _
                      "; Fecha Operación = " & dtpFechaOper.Text & _
                      "; País Nacionalidad = " & cboNacionalidad.Text.Trim() & _
                      "; Descripción = " & txtNota.Text.Trim().Replace(vbNewLine, " ") & _
                      "; Razón = " & txtRazon.Text.Trim().Replace(vbNewLine, " ") & _
                      "; Fecha detección = " & dtpFechaDetecion.Text & _
                      "; Estatus Operación = " & cmbEstatusOper.Text.Trim()
            ' Sends the fixed code 126, the current user id, the machine name and the detail
            ' string to RT_Auditoria.
            oParam.RT_Auditoria(gblIdUsuario, 126, My.Computer.Name, "Minds Cliente", sqlDetAud)

            MessageBox.Show("Registro creado o actualizado correctamente.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ActualizaGrid()
            ' PerformClick runs BtnLimpiar_Click, returning the form to a blank, unlocked state
            ' ready for a new record.
            BtnLimpiar.PerformClick()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the grid's current row into every field and into the clsVaribles members, which other
    ''' code reaches through the class name. It then locks or unlocks the form depending on the
    ''' row's status.
    ''' </summary>
    Private Sub DataGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseDoubleClick
        Try
            Dim drCliente As DataRow
            ' The row comes from the binding's current position, not from a hit test, so it reads
            ' whichever row the grid currently has selected.
            drCliente = CType(DataGrid1.BindingContext(DataGrid1.DataSource, DataGrid1.DataMember).Current, DataRowView).Row

            ' DataColumnCollection lookups ignore case, so names such as IdProducto find the
            ' uppercase IDPRODUCTO alias in the grid query.
            clsVaribles.Id_Transaccion = drCliente.Item("ID")
            clsVaribles.Id_Producto = drCliente.Item("IdProducto")
            clsVaribles.Id_Patron = drCliente.Item("IdPatron")
            clsVaribles.Id_EstatusTransaccion = drCliente.Item("IdEstatusTransaccion")

            lblIdPreocupSinTran.Text = drCliente.Item("ID")
            txtNombre.Text = drCliente.Item("Nombre")
            txtApePaterno.Text = drCliente.Item("Apellido Paterno")
            txtApeMaterno.Text = drCliente.Item("Apellido Materno")
            txtRFC.Text = drCliente.Item("RFC")
            txtCURP.Text = drCliente.Item("CURP")
            dtpFechaNac.Value = CDate(drCliente.Item("FechaNacimiento"))
            txtDomicilio.Text = drCliente.Item("Domicilio")
            txtColonia.Text = drCliente.Item("Colonia")
            ' The state must be set before cargarPlaza, which reloads cities for that state. Only
            ' after the reload can the city id be selected, so reversing these steps would search
            ' the previous state's list.
            cmbEstado.SelectedValue = drCliente.Item("IdEstado")

            cargarPlaza()
            cmbPlaza.SelectedValue = drCliente.Item("Ciudad")

            ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so the branch
            ' lookup is called here directly. Its returned code is discarded; the call is made so
            ' that plazaSucursalSeleccionada is set, and the stored postal code is then shown
            ' instead.
            cboSucursal.SelectedValue = drCliente.Item("idsucursal")
            If cboSucursal.SelectedValue IsNot Nothing Then ObtenerCPSucursal()
            txtCPSucursal.Text = drCliente.Item("CodigoPostalSucursal")
            txtTelefono.Text = drCliente.Item("Telefono")
            cmbActEconom.SelectedValue = drCliente.Item("ACT. ECONOMICA")
            txtNota.Text = drCliente.Item("Nota")
            txtRazon.Text = drCliente.Item("Razon")
            dtpFechaDetecion.Value = CDate(drCliente.Item("FechaDeteccion")) 'fecha
            cmbEstatusOper.SelectedValue = drCliente.Item("IdEstatusTransaccion")
            dtpFechaOper.Value = CDate(drCliente.Item("FechaOperacion"))
            cboNacionalidad.SelectedValue = drCliente.Item("PaisNacionalidad")

            cboProducto.SelectedValue = drCliente.Item("IdProducto")
            cmbEstatusOper.SelectedValue = drCliente.Item("IdEstatusTransaccion")

            ' Status 4 or 5 makes the loaded record read-only through BloqueaCtrls; any other
            ' status unlocks it. CambiaColor then repaints the two buttons to match.
            If (drCliente.Item("IdEstatusTransaccion") = "4" Or drCliente.Item("IdEstatusTransaccion") = "5") Then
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
    ''' Resets every field label to the normal color, including labels that BtnAlta_Click never
    ''' marks red.
    ''' </summary>
    Private Sub CambiaColorAzul()
        Label1.ForeColor = Color.MidnightBlue
        Label3.ForeColor = Color.MidnightBlue
        Label5.ForeColor = Color.MidnightBlue
        Label2.ForeColor = Color.MidnightBlue
        Label4.ForeColor = Color.MidnightBlue
        Label6.ForeColor = Color.MidnightBlue
        Label7.ForeColor = Color.MidnightBlue
        Label8.ForeColor = Color.MidnightBlue
        Label9.ForeColor = Color.MidnightBlue
        Label11.ForeColor = Color.MidnightBlue
        Label12.ForeColor = Color.MidnightBlue
        Label10.ForeColor = Color.MidnightBlue
        Label15.ForeColor = Color.MidnightBlue
        Label16.ForeColor = Color.MidnightBlue
        Label21.ForeColor = Color.MidnightBlue
        Label20.ForeColor = Color.MidnightBlue
        Label18.ForeColor = Color.MidnightBlue
        Label23.ForeColor = Color.MidnightBlue
        Label24.ForeColor = Color.MidnightBlue
    End Sub

    ''' <summary>
    ''' Paints each button dark grey when disabled and black when enabled, so it must run after the
    ''' lock or unlock has set Enabled.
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
    ''' Reloads the grid with every record whose alarm type is PREOCUPANTE. Because the joins are
    ''' inner joins, a record whose city, state, status or alarm type has no catalog match is left
    ''' out. The column aliases here are the names the double-click handler reads back.
    ''' </summary>
    Private Sub ActualizaGrid()
        Dim fun As New clsComplejo
        Dim sql As String
        Dim ds As New DataSet

        Try
            sql = "SELECT idSinTransaccion ID, IDPRODUCTO, IDPATRON, IDALARMA, PD.NOMBRE, ApePaterno 'APELLIDO PATERNO', ApeMaterno 'APELLIDO MATERNO', "
            sql &= " RFC, CURP, FECHANACIMIENTO, DOMICILIO, COLONIA, CIUDAD, TELEFONO, "
            sql &= " ActividadEcon 'ACT. ECONOMICA', NOTA, RAZON, PD.IDESTATUSTRANSACCION,  ET.EstatusAlarma ESTATUSTRANSACCION, FECHADETECCION, "
            sql &= " CP.PLAZA, CP.IDESTADO, CE.ESTADO, PD.PAISNACIONALIDAD, PD.FECHAOPERACION,idsucursal,CodigoPostalSucursal"
            sql &= " FROM OperacionesSinTran PD "
            sql &= " INNER JOIN Cat_Plaza CP ON PD.Ciudad = CP.IdPlaza "
            sql &= " INNER JOIN Cat_Estado CE ON CE.IdEstado = CP.IdEstado "
            sql &= " INNER JOIN CAT_ESTATUSALARMA ET on ET.IdEstatusAlarma = PD.IdEstatusTransaccion "
            sql &= " INNER JOIN CAT_TIPO_ALARMA TA ON  PD.IdAlarma=TA.IdTipoAlarma "
            sql &= " WHERE TA.Alarma='PREOCUPANTE'"
            'Preocupante
            fun.fdtDataSetTabla(sql)
            ' With zero rows the binding is left unchanged, so the grid keeps showing its previous
            ' data. If no rows ever come back, it stays unbound, which BtnImprimir_Click treats as
            ' having nothing to export.
            If fun.ds.Tables(0).Rows.Count <> 0 Then
                ' The branch id and branch postal code stay in the table for the double-click
                ' handler but are hidden from the grid. The code relies on the result table being
                ' named tabla.
                fun.ds.Tables("tabla").Columns("idsucursal").ColumnMapping = MappingType.Hidden
                fun.ds.Tables("tabla").Columns("CodigoPostalSucursal").ColumnMapping = MappingType.Hidden
                DataGrid1.SetDataBinding(fun.ds, "tabla")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks every field, clears the loaded ID so the next save is sent without one, and resets
    ''' the anonymous-origin flag. It then unlocks the controls and recolors BtnAlta. BtnAlta_Click
    ''' also calls it after a successful save.
    ''' </summary>
    Private Sub BtnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar.Click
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

            cmbEstado.SelectedValue = -1
            cmbPlaza.SelectedValue = -1
            cmbActEconom.SelectedValue = -1
            dtpFechaOper.Value = Now.Date
            cboNacionalidad.SelectedValue = -1
            cmbEstatusOper.SelectedIndex = -1
            bProvieneDeRepAnonimo = False
            cboProducto.SelectedValue = -1
            cboSucursal.SelectedValue = -1
            txtCPSucursal.Text = ""
            DesBloqueaCtrls()
            If BtnAlta.Enabled = False Then
                BtnAlta.BackColor = Color.DarkGray
            Else
                BtnAlta.BackColor = Color.Black
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Exports what the grid shows, after a confirmation, by passing a copy of its bound DataSet to
    ''' aExcel. An unbound grid returns at once with no message.
    ''' </summary>
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Dim fun As New clsComplejo
        Dim drCliente As DataRow
        If DataGrid1.DataSource Is Nothing Then
            Exit Sub
        End If
        ' DataSource is typed Object, so Copy is resolved late-bound against the DataSet set by
        ' SetDataBinding, and the export works on a copy rather than the bound data.
        Dim ds As DataSet = DataGrid1.DataSource.Copy
        Try
            If ds.Tables.Count = 0 Then
                MessageBox.Show("Realiza una consulta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No hay datos para exportar ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim opcion As System.Windows.Forms.DialogResult
            opcion = MessageBox.Show("Este proceso puede tardar varios minutos, ¿Deseas continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If opcion = System.Windows.Forms.DialogResult.Yes Then
                Dim excel As New aExcel
                excel.Titulo = Me.Text
                Me.Cursor = Cursors.WaitCursor
                excel.ExportDataset(ds)
                Me.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the form read-only by matching runtime type names. It disables top-level buttons and
    ''' textboxes, textboxes inside top-level group boxes, and textboxes, combos and date pickers
    ''' inside group boxes on tab pages. Controls at other nesting levels are not touched.
    ''' </summary>
    Private Sub BloqueaCtrls()
        Dim obj As Object
        Dim y As Object
        Dim z As Object
        For Each obj In Me.Controls
            'Todos los botones desactivados 
            If obj.GetType().Name.ToUpper = "BUTTON" Then
                obj.Enabled = False
            End If
            'Todos los controles textbox desactivados 
            If obj.GetType().Name.ToUpper = "TEXTBOX" Then
                obj.Enabled = False
            End If

            If obj.GetType().Name.ToUpper = "GROUPBOX" Then
                For Each y In obj.Controls
                    If y.GetType().Name.ToUpper = "TEXTBOX" Then
                        y.Enabled = False
                    End If
                Next
            End If

            If obj.GetType().Name.ToUpper = "TABCONTROL" Then
                For Each y In obj.Controls
                    For Each z In y.Controls
                        If z.GetType().Name.ToUpper = "GROUPBOX" Then
                            For Each x In z.Controls
                                If x.GetType().Name.ToUpper = "TEXTBOX" Then
                                    x.Enabled = False
                                End If
                                If x.GetType().Name.ToUpper = "COMBOBOX" Then
                                    x.Enabled = False
                                End If
                                If x.GetType().Name.ToUpper = "DATETIMEPICKER" Then
                                    x.Enabled = False
                                End If
                            Next
                        End If
                    Next
                Next
            End If
        Next
        ' These three buttons are turned back on after the loop, so a locked record can still be
        ' closed, exported or cleared.
        BntSalie.Enabled = True
        BtnImprimir.Enabled = True
        BtnLimpiar.Enabled = True

    End Sub

    ''' <summary>
    ''' Mirrors BloqueaCtrls control for control, enabling what it disables.
    ''' </summary>
    Private Sub DesBloqueaCtrls()
        Dim obj As Object
        Dim q As Object
        Dim p As Object
        For Each obj In Me.Controls
            'Todos los botones activados 
            If obj.GetType().Name.ToUpper = "BUTTON" Then
                obj.Enabled = True
            End If
            'Todos los controles textbox activados 
            If obj.GetType().Name.ToUpper = "TEXTBOX" Then
                obj.Enabled = True
            End If

            If obj.GetType().Name.ToUpper = "GROUPBOX" Then
                For Each q In obj.Controls
                    If q.GetType().Name.ToUpper = "TEXTBOX" Then
                        q.Enabled = True
                    End If
                Next
            End If

            If obj.GetType().Name.ToUpper = "TABCONTROL" Then
                For Each q In obj.Controls
                    For Each p In q.Controls
                        If p.GetType().Name.ToUpper = "GROUPBOX" Then
                            For Each x In p.Controls
                                If x.GetType().Name.ToUpper = "TEXTBOX" Then
                                    x.Enabled = True
                                End If
                                If x.GetType().Name.ToUpper = "COMBOBOX" Then
                                    x.Enabled = True
                                End If
                                If x.GetType().Name.ToUpper = "DATETIMEPICKER" Then
                                    x.Enabled = True
                                End If
                            Next
                        End If
                    Next
                Next
            End If
        Next
        ' The tab-page loop may have enabled the detection date picker, so it is disabled again
        ' here to keep it read-only.
        dtpFechaDetecion.Enabled = False

    End Sub
    ''' <summary>
    ''' Reloads the city list for the chosen state when the state dropdown closes. cargarPlaza
    ''' leaves cmbPlaza with no city selected.
    ''' </summary>
    Private Sub cmbEstado_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstado.DropDownClosed
        cargarPlaza()


    End Sub

    ''' <summary>
    ''' With a state selected, it binds that state's cities, ordered by name, and selects none. With
    ''' no state, it restores the single placeholder item.
    ''' </summary>
    Private Sub cargarPlaza()
        Dim fun As New clsComplejo
        Dim sqlText As String
        Try
            If cmbEstado.SelectedValue <> Nothing Then
                sqlText = "select Idplaza as Clave, plaza Nombre from cat_plaza where IdEstado =" & cmbEstado.SelectedValue & " ORDER BY plaza"
                fun.sbLlenaCombo(sqlText, cmbPlaza)
                cmbPlaza.SelectedIndex = -1
            Else
                addRegistro()
                cmbPlaza.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the selected branch's postal code and plaza. When several rows return, the last row
    ''' wins for both values. With no rows it returns an empty string and leaves
    ''' plazaSucursalSeleccionada as it was.
    ''' </summary>
    Private Function ObtenerCPSucursal() As String
        Dim cp As String
        Dim SqlTextSuc As String

        Dim ClsComSuc As New clsComplejo
        cp = ""
        SqlTextSuc = "select CODIGOPOSTAL,IDPLAZA from CAT_SUCURSAL where IDSUCURSAL= " & cboSucursal.SelectedValue & " "
        ClsComSuc = New clsComplejo
        ClsComSuc.fdtDataSet(SqlTextSuc)
        Dim drSuc As DataRow
        If ClsComSuc.ds.Tables(0).Rows.Count <> 0 Then
            For i = 0 To ClsComSuc.ds.Tables(0).Rows.Count - 1
                drSuc = ClsComSuc.ds.Tables(0).Rows(i)
                cp = drSuc.Item("CODIGOPOSTAL").ToString
                plazaSucursalSeleccionada = drSuc.Item("IDPLAZA").ToString
            Next
        End If
        Return cp
    End Function

    Private Sub cargarSucursal()
        Dim fun As New clsComplejo
        Dim sqlText As String
        Try
            ' Branches are listed in id order, and the combo starts with none selected.
            sqlText = "select IDSUCURSAL as Clave, NOMBRESUCURSAL Nombre from CAT_SUCURSAL order by 1 asc"
            fun.sbLlenaCombo(sqlText, cboSucursal)
            cboSucursal.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region " Funciones generales "

    ''' <summary>
    ''' The DataSource must be cleared before Items can be changed, because WinForms does not allow
    ''' editing Items while the list is data-bound.
    ''' </summary>
    Private Sub addRegistro()
        cmbPlaza.DataSource = Nothing
        cmbPlaza.Items.Clear()
        cmbPlaza.Refresh()
        cmbPlaza.Items.Add("Elija primero Estado")
    End Sub

#End Region

    ''' <summary>
    ''' This event fires only for a selection the user makes, not for SelectedValue set in code, so
    ''' choosing a branch refreshes its postal code here.
    ''' </summary>
    Private Sub cboSucursal_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSucursal.SelectionChangeCommitted
        txtCPSucursal.Text = ObtenerCPSucursal()
    End Sub

    ''' <summary>
    ''' Opens PersonasRelacionadas modally with alarm type 3 and disposes it afterward, since a form
    ''' shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelacionadas.Click
        Dim clsG As New SenteciasSQL.ClassSQL
        Dim frm As New PersonasRelacionadas()
        frm.IdTipoalarma = 3 '3 = operaciones preocupantes sin transaccion
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
