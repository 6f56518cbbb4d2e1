Imports ADODB
Imports System
Imports System.Collections.Generic
Imports System.ServiceModel.Security
Imports System.Windows.Forms.Control
Imports System.Linq.Enumerable
Imports System.Linq.Expressions

Public Class FrmFuncionario

    ''' <summary>
    ''' Loading the grid and combos comes first; disabling every input afterwards opens the form
    ''' read-only until Agregar or a grid double-click. Ok and Editar stay disabled because no mode
    ''' or row has been chosen yet.
    ''' </summary>
    Private Sub FrmFuncionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Funcionarios"
        PnDatos.Visible = True

        BtnOk.Enabled = False
        BtnEditar.Enabled = False
        LLenaGrid()
        DeshabilitaCampos()
        DesHeader.Text = Me.Text
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, btnExportar)

    End Sub

    ''' <summary>
    ''' Agregar starts a new record. The mode text "Agregar" is upper-cased by BtnOk_Click to match
    ''' its "AGREGAR" case. The key box stays disabled because the insert sends NULL instead of an
    ''' id.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Me.LimpiaCampos()
        Me.HabilitaCampos()
        chkActivo.CheckState = CheckState.Checked
        clsVaribles.varProceso = "Agregar"
        BtnOk.Enabled = True
        chkActivo.Enabled = True
        For Each Ctrl As Control In PnDatos.Controls
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Or TypeOf Ctrl Is CheckBox Or TypeOf Ctrl Is DateTimePicker Then
                Ctrl.Enabled = True
            End If
        Next
        txtClave.Enabled = False
        ' With the picker unchecked, BtnOk_Click sends NULL for the birth date. The "NULL" display
        ' format matches the one dtpFechaNac_ValueChanged sets for the unchecked state.
        dtpFechaNac.Checked = False
        dtpFechaNac.CustomFormat = "NULL"
        txtNumEmpleado.Focus()
        cboDelegacion.SelectedIndex = -1
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, btnExportar)

    End Sub

    ''' <summary>
    ''' Editar is enabled only by a grid double-click, which has already loaded a row and its
    ''' IdFuncionario into txtClave. The "Actualizar" mode sends the update branch, which passes
    ''' that key as the first argument.
    ''' </summary>
    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        clsVaribles.varProceso = "Actualizar"
        HabilitaCampos()
        txtClave.Enabled = False
        BtnOk.Enabled = True
        BtnAgregar.Enabled = True
        txtNumEmpleado.Enabled = True
        txtNumEmpleado.Focus()
        BtnEditar.Enabled = False
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, btnExportar)

    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value placed inside a '...' SQL literal stays one literal;
    ''' for example, O'Hara becomes 'O''Hara'. Combo values and txtClave are concatenated unquoted
    ''' and do not pass through here.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Validates the tagged fields, builds one "sp_CargarFuncionario" call of 30 positional
    ''' arguments, and runs it through fnInserta. The argument order must match the procedure's
    ''' parameters exactly, since nothing names them. On success it writes an audit entry, refreshes
    ''' the grid, clears the panel and returns to the read-only state.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim lsError As String
        Dim objComp As New clsComplejo
        Dim lsIns As String
        Dim objMyUtils As New ClassMyUtils
        Dim longUsu As Long
        Dim objfunc As New clsComplejo

        ' Resets every panel label to dark blue before validating, so only labels flagged by this
        ' run's errors end up red.
        colorLabel()

        Try
            ' The comparison is upper-cased because the mode arrives as "Agregar", "Actualizar" or
            ' "ACTUALIZAR" depending on which handler set it. Any other value matches no case and
            ' goes straight to the refresh and reset steps below.
            Select Case UCase(clsVaribles.varProceso)
                Case "AGREGAR"
                    txtClave.Enabled = True
                    If lsError <> "" Then
                        MessageBox.Show(lsError, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If Not valiarCampos() Then
                        Exit Sub
                    End If
                    ' The first argument is the literal NULL where the update branch passes
                    ' txtClave.Text. Each combo adds its SelectedValue unquoted, or NULL when
                    ' nothing is selected. For example, a country value of 3 gives
                    ' "sp_CargarFuncionario NULL,3".
                    lsIns = "sp_CargarFuncionario NULL," & IIf(cboPaisNac.SelectedValue <> Nothing, cboPaisNac.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboEstadoNac.SelectedValue <> Nothing, cboEstadoNac.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboPais.SelectedValue <> Nothing, cboPais.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboEstado.SelectedValue <> Nothing, cboEstado.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboDelegacion.SelectedValue <> Nothing, cboDelegacion.SelectedValue, "NULL")
                    lsIns += "," & IIf(cbobPlaza.SelectedValue <> Nothing, cbobPlaza.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboNacionalidad.SelectedValue <> Nothing, cboNacionalidad.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboSucursal.SelectedValue <> Nothing, cboSucursal.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboGenero.SelectedValue <> Nothing, cboGenero.SelectedValue, "NULL")
                    lsIns += ",'" & SqlTexto(txtNumEmpleado.Text) & "'"
                    lsIns += ",'" & SqlTexto(txtNombre.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtApePaterno.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtApeMaterno.Text) & "'"
                    ' The date is formatted as yyyy/MM/dd with the invariant culture so the
                    ' literal does not depend on the machine's regional settings. An unchecked
                    ' picker yields an unquoted NULL.
                    lsIns += "," & IIf(dtpFechaNac.Checked, "'" & dtpFechaNac.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'", "NULL")
                    lsIns += ",'" & SqlTexto(Me.txtRFC.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCurp.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCalle.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtNoExterior.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtNoInterior.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtColonia.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCP.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtTelefono.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtEmail.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtArea.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtDepartamento.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtPuesto.Text) & "'"
                    ' The trailing arguments are today's date, a literal NULL and the check state
                    ' concatenated as its number (Checked gives 1, Unchecked gives 0).
                    lsIns += ",'" & Now.Date.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    lsIns += ",NULL"
                    lsIns += "," & chkActivo.CheckState
                    ' fnInserta returns message text, and an empty string counts as success. On a
                    ' non-empty result the message is shown and the method exits before the reset,
                    ' so the user's entries stay in place for another try.
                    lsError = objComp.fnInserta(lsIns)
                    If lsError <> "" Then
                        MessageBox.Show(lsError, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' Records the insert through RT_Auditoria under the current user, with the key
                    ' and name fields as they stand on the form.
                    objMyUtils.RT_Auditoria(clsVaribles.varUsuario, 95, 1, "Funcionario Nuevo: IdFuncionario: " & txtClave.Text & ", Nombre: " & txtNombre.Text & ",Apellido Paterno: " & txtApePaterno.Text & ", Apellido Materno: " & txtApeMaterno.Text)
                    MessageBox.Show("Operación Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Case "ACTUALIZAR"
                    If lsError <> "" Then
                        MessageBox.Show(lsError, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If Not valiarCampos() Then
                        Exit Sub
                    End If
                    ' The key from txtClave goes in unquoted as the first argument. The remaining
                    ' 29 arguments follow in the same order as the insert branch.
                    lsIns = "sp_CargarFuncionario " & txtClave.Text & "," & IIf(cboPaisNac.SelectedValue <> Nothing, cboPaisNac.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboEstadoNac.SelectedValue <> Nothing, cboEstadoNac.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboPais.SelectedValue <> Nothing, cboPais.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboEstado.SelectedValue <> Nothing, cboEstado.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboDelegacion.SelectedValue <> Nothing, cboDelegacion.SelectedValue, "NULL")
                    lsIns += "," & IIf(cbobPlaza.SelectedValue <> Nothing, cbobPlaza.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboNacionalidad.SelectedValue <> Nothing, cboNacionalidad.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboSucursal.SelectedValue <> Nothing, cboSucursal.SelectedValue, "NULL")
                    lsIns += "," & IIf(cboGenero.SelectedValue <> Nothing, cboGenero.SelectedValue, "NULL")
                    lsIns += ",'" & SqlTexto(txtNumEmpleado.Text) & "'"
                    lsIns += ",'" & SqlTexto(txtNombre.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtApePaterno.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtApeMaterno.Text) & "'"
                    lsIns += "," & IIf(dtpFechaNac.Checked, "'" & dtpFechaNac.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'", "NULL")
                    lsIns += ",'" & SqlTexto(Me.txtRFC.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCurp.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCalle.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtNoExterior.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtNoInterior.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtColonia.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtCP.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtTelefono.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtEmail.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtArea.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtDepartamento.Text) & "'"
                    lsIns += ",'" & SqlTexto(Me.txtPuesto.Text) & "'"
                    lsIns += ",'" & Now.Date.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    lsIns += ",NULL"
                    lsIns += "," & chkActivo.CheckState
                    objComp = New clsComplejo
                    lsError = objComp.fnInserta(lsIns)
                    If lsError <> "" Then
                        MessageBox.Show(lsError, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' Prefixes the audit text with whatever clsVaribles.lsValAnt currently holds,
                    ' ahead of the updated key and name.
                    objMyUtils.RT_Auditoria(clsVaribles.varUsuario, 96, 1, clsVaribles.lsValAnt & "Funcionario Actualizado: IdFuncionario: " & txtClave.Text & ", Nombre: " & txtNombre.Text & ",Apellido Paterno: " & txtApePaterno.Text & ", Apellido Materno: " & txtApeMaterno.Text)
                    MessageBox.Show("Operación Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select

            ' These steps run only when no branch exited early. LLenaGrid re-reads the grid and
            ' refills the combos with no selection. The panel is then cleared and disabled,
            ' leaving only Agregar available.
            BtnOk.Enabled = False
            LLenaGrid()

            Dim objCat As New ClassCatalogos

            objCat.sbLimpiaControlesEsp(PnDatos)
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, btnExportar)
            DeshabilitaCampos()
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            BtnAgregar.Enabled = True

        Catch ex As Exception
            ' Any exception while building or running the call lands here. The form keeps its
            ' current mode and field contents.
            MessageBox.Show("Hubo un error al actualizar los datos." & vbCrLf & ex.Message, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the grid's current row into the panel and sets the mode to "ACTUALIZAR". LimpiaCampos
    ''' runs first so that columns holding DBNull leave their control blank instead of keeping
    ''' values from a previous row.
    ''' </summary>
    Private Sub GridMaster_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        For Each Ctrl As Control In PnDatos.Controls
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Or TypeOf Ctrl Is CheckBox Then
                Ctrl.Enabled = False
            End If
        Next
        LimpiaCampos()

        clsVaribles.varProceso = "ACTUALIZAR"
        txtClave.Text = GridMaster.Columns("IdFuncionario").Value.ToString()
        txtNombre.Text = GridMaster.Columns("Nombre1").Value.ToString()
        txtApePaterno.Text = GridMaster.Columns("ApellidoPaterno").Value.ToString()
        txtApeMaterno.Text = GridMaster.Columns("ApellidoMaterno").Value.ToString()
        txtNumEmpleado.Text = GridMaster.Columns("NoEmpleado").Value.ToString()

        ' DBNull columns are skipped. For combos, a blank string selects the value -1 and anything
        ' else selects the matching value text. Setting the date picker's Value does not change
        ' its Checked state.
        If Not IsDBNull(GridMaster.Columns("FECHANACIMIENTO").Value) Then dtpFechaNac.Value = CDate(GridMaster.Columns("FECHANACIMIENTO").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IDSEXO").Value) Then cboGenero.SelectedValue = IIf(GridMaster.Columns("IDSEXO").Value.ToString.Trim = "", -1, GridMaster.Columns("IDSEXO").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IDESTADONACIMIENTO").Value) Then cboEstadoNac.SelectedValue = IIf(GridMaster.Columns("IDESTADONACIMIENTO").Value.ToString.Trim = "", -1, GridMaster.Columns("IDESTADONACIMIENTO").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IDPAISNACIMIENTO").Value) Then cboPaisNac.SelectedValue = IIf(GridMaster.Columns("IDPAISNACIMIENTO").Value.ToString.Trim = "", -1, GridMaster.Columns("IDPAISNACIMIENTO").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("NUMEROINT").Value) Then txtNoInterior.Text = GridMaster.Columns("NUMEROINT").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("NUMEROEXT").Value) Then txtNoExterior.Text = GridMaster.Columns("NUMEROEXT").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("IDPAIS").Value) Then cboPais.SelectedValue = IIf(GridMaster.Columns("IDPAIS").Value.ToString() = "", -1, GridMaster.Columns("IDPAIS").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("Area").Value) Then txtArea.Text = GridMaster.Columns("Area").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("RFC").Value) Then txtRFC.Text = GridMaster.Columns("RFC").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("CURP").Value) Then txtCurp.Text = GridMaster.Columns("CURP").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("Calle").Value) Then txtCalle.Text = GridMaster.Columns("Calle").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("Colonia").Value) Then txtColonia.Text = GridMaster.Columns("Colonia").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("CP").Value) Then txtCP.Text = GridMaster.Columns("CP").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("Telefono").Value) Then txtTelefono.Text = GridMaster.Columns("Telefono").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("Puesto").Value) Then txtPuesto.Text = GridMaster.Columns("Puesto").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("Departamento").Value) Then txtDepartamento.Text = GridMaster.Columns("Departamento").Value.ToString()
        If Not IsDBNull(GridMaster.Columns("IdSucursal").Value) Then cboSucursal.SelectedValue = IIf(GridMaster.Columns("IdSucursal").Value.ToString() = "", -1, GridMaster.Columns("IdSucursal").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IdEstado").Value) Then cboEstado.SelectedValue = IIf(GridMaster.Columns("IdEstado").Value.ToString() = "", -1, GridMaster.Columns("IdEstado").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IdNacionalidad").Value) Then cboNacionalidad.SelectedValue = IIf(GridMaster.Columns("IdNacionalidad").Value.ToString() = "", -1, GridMaster.Columns("IdNacionalidad").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IdPlaza").Value) Then cbobPlaza.SelectedValue = IIf(GridMaster.Columns("IdPlaza").Value.ToString() = "", -1, GridMaster.Columns("IdPlaza").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("IDMUNICIPIO").Value) Then cboDelegacion.SelectedValue = IIf(GridMaster.Columns("IDMUNICIPIO").Value.ToString() = "", -1, GridMaster.Columns("IDMUNICIPIO").Value.ToString())
        If Not IsDBNull(GridMaster.Columns("EMAIL").Value) Then txtEmail.Text = GridMaster.Columns("EMAIL").Value
        ' ESTATUS is converted to Boolean for the check box, so any nonzero status shows as
        ' checked.
        If Not IsDBNull(GridMaster.Columns("ESTATUS").Value) Then chkActivo.Checked = IIf(IsDBNull(GridMaster.Columns("ESTATUS").Value), 0, GridMaster.Columns("ESTATUS").Value)

        ' Only the active flag stays editable; the other fields wait for Editar, which is enabled
        ' here.
        chkActivo.Enabled = True
        txtClave.Enabled = False
        BtnEditar.Enabled = True
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, btnExportar) 'CAMBIA COLOR A LOS BOTONES
    End Sub

    ''' <summary>
    ''' Empties the panel's controls through sbLimpiaControlesEsp, disables them, and clears the
    ''' combo selections that clearing alone may leave set.
    ''' </summary>
    Public Sub LimpiaCampos()
        Dim objCat As New ClassCatalogos
        objCat.sbLimpiaControlesEsp(PnDatos)
        Me.DeshabilitaCampos()
        cboSucursal.SelectedIndex = -1
        cboEstado.SelectedIndex = -1
        cboNacionalidad.SelectedIndex = -1
        cbobPlaza.SelectedIndex = -1
        cboSucursal.SelectedIndex = -1
        cboEstado.SelectedIndex = -1
        cboNacionalidad.SelectedIndex = -1
        cbobPlaza.SelectedIndex = -1
        cboEstadoNac.SelectedIndex = -1
        cboPaisNac.SelectedIndex = -1
        cboPais.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Reloads the grid from "sp_ConsultarFuncionario 0" and auto-sizes each display column.
    ''' Columns whose name contains "ID" are hidden, along with NOMBRE1, although
    ''' GridMaster_DoubleClick still reads them by name. Every lookup combo is then refilled, each
    ''' through its own clsComplejo, and all selections are cleared.
    ''' </summary>
    Public Sub LLenaGrid()
        Dim objComp As New clsComplejo
        Dim objCatalogos As New ClassCatalogos
        Dim lsSQL As String

        lsSQL = "sp_ConsultarFuncionario 0"
        objCatalogos.LlenaGrid(lsSQL, GridMaster)
        Dim oColum As C1.Win.C1TrueDBGrid.C1DisplayColumn
        For Each oColum In GridMaster.Splits(0).DisplayColumns
            oColum.AutoSize()
            If InStr(oColum.Name, "ID") > 0 Then oColum.Visible = False
            If oColum.Name = "NOMBRE1" Then oColum.Visible = False
        Next

        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarGenero 0", cboGenero)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarEstado 0", cboEstadoNac)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarPais ", cboPaisNac)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarSucursal 0", cboSucursal)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ComboPlaza 0", cbobPlaza)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarMunicipio 0", cboDelegacion)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarNacionalidad 0", cboNacionalidad)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarEstado 0", cboEstado)
        objComp = New clsComplejo
        objComp.sbLlenaCombo("sp_ConsultarPais ", cboPais)

        ' Clearing the selections after filling ensures the form starts with no combo value
        ' chosen, so BtnOk_Click would send NULL for any combo left untouched.
        cboSucursal.SelectedIndex = -1
        cboEstado.SelectedIndex = -1
        cboNacionalidad.SelectedIndex = -1
        cbobPlaza.SelectedIndex = -1
        cboSucursal.SelectedIndex = -1
        cboEstado.SelectedIndex = -1
        cboNacionalidad.SelectedIndex = -1
        cbobPlaza.SelectedIndex = -1
        cboGenero.SelectedIndex = -1
        cboEstadoNac.SelectedIndex = -1
        cboPaisNac.SelectedIndex = -1
        cboPais.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Covers only the panel's direct children. Labels stay enabled so they keep their normal
    ''' color; everything else, including nested containers, is disabled.
    ''' </summary>
    Public Sub DeshabilitaCampos()
        For Each Ctrl As Control In PnDatos.Controls
            If TypeOf Ctrl Is Label Then
                Ctrl.Enabled = True
            Else
                Ctrl.Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only direct-child labels are recolored; valiarCampos later turns the labels of failed fields
    ''' red.
    ''' </summary>
    Private Sub colorLabel()
        For Each Ctrl As Control In PnDatos.Controls
            If TypeOf Ctrl Is Label Then
                Ctrl.ForeColor = Color.DarkBlue
            End If
        Next
    End Sub
    ''' <summary>
    ''' Enables text boxes, combos, check boxes and date pickers among the panel's direct children
    ''' and leaves every other control as it was.
    ''' </summary>
    Public Sub HabilitaCampos()
        For Each Ctrl As Control In PnDatos.Controls
            If TypeOf Ctrl Is TextBox Or TypeOf Ctrl Is ComboBox Or TypeOf Ctrl Is CheckBox Or TypeOf Ctrl Is DateTimePicker Then
                Ctrl.Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns the concatenated messages for missing required fields, where an empty string means
    ''' valid. A postal code is optional, but when present it must be numeric and exactly five
    ''' characters, so "0123" and "1234a" both fail.
    ''' </summary>
    Public Function ValidaCampos() As String
        Dim lsError As String = ""
        If txtClave.Text = "" Then lsError += "Es Necesario Introducir el Id del Funcionario. " & vbCrLf
        If cboSucursal.SelectedValue Is Nothing Then lsError += "Es Necesario Introducir la Sucursal del Funcionario. " & vbCrLf
        If cboEstado.SelectedValue Is Nothing Then lsError += "Es Necesario Introducir el Estado. " & vbCrLf
        If cboNacionalidad.SelectedValue Is Nothing Then lsError += "Es Necesario Introducir la Nacionalidad del Funcionario. " & vbCrLf
        If txtNombre.Text = "" Then lsError += "Es Necesario Introducir el nombre del Funcionario. " & vbCrLf
        If Me.txtApePaterno.Text = "" Then lsError += "Es Necesario Introducir el apellido paterno del Funcionario. " & vbCrLf
        If Me.txtApeMaterno.Text = "" Then lsError += "Es Necesario Introducir el apellido materno del Funcionario. " & vbCrLf
        If Me.txtNumEmpleado.Text = "" Then lsError += "Es Necesario Introducir el Número de Empleado del Funcionario. " & vbCrLf
        If Me.txtCP.Text <> "" Then
            If Not IsNumeric(Me.txtCP.Text) Or Me.txtCP.Text.Length <> 5 Then
                lsError += "El código postal debe ser un número de 5 digitos. " & vbCrLf
            End If
        End If
        Return lsError
    End Function

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPais.SelectedIndexChanged, cboPaisNac.SelectedIndexChanged

    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPais.Click, lblPaisNac.Click

    End Sub

    Private Sub PnDatos_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PnDatos.Paint

    End Sub


    ''' <summary>
    ''' Changes only the display format: dd/MM/yyyy while checked and "NULL" while unchecked. The
    ''' value sent to the database uses the yyyy/MM/dd format built in BtnOk_Click.
    ''' </summary>
    Private Sub dtpFechaNac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaNac.ValueChanged
        If dtpFechaNac.Checked Then
            dtpFechaNac.CustomFormat = "dd/MM/yyyy"
        Else
            dtpFechaNac.CustomFormat = "NULL"
        End If
    End Sub

    ''' <summary>
    ''' Walks every control on the form at any depth and collects those with a Tag, plus the full
    ''' list, for VariablesGlobales.validarFuncionario. The returned errors are sorted by Orden and
    ''' joined into one message, and each error's ctrl is colored red. Returns True only when there
    ''' are no errors.
    ''' </summary>
    Private Function valiarCampos() As Boolean

        Dim controlesParaValidar As New List(Of Control)
        Dim listaControlesTotales As New List(Of Control)
        Dim errores As New List(Of elementoLista)
        For Each ctrl As Control In Me.Controls
            If ctrl.Tag <> Nothing Then
                controlesParaValidar.Add(ctrl)
            End If
            listaControlesTotales.Add(ctrl)
            ObtenerControlesHijos(ctrl, controlesParaValidar, listaControlesTotales)
        Next
        errores = VariablesGlobales.validarFuncionario(controlesParaValidar, listaControlesTotales)

        Dim mensajeError As String = ""
        For Each err As elementoLista In errores.OrderBy(Function(e) e.Orden)
            mensajeError += err.Mensaje & Environment.NewLine
            err.ctrl.ForeColor = Color.Red
        Next

        If mensajeError = "" Then
            Return True
        Else
            MessageBox.Show(mensajeError)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Depth-first recursion that adds each child to the full list before descending into it, so
    ''' parents always precede their descendants. Controls with a Tag also go to the validation
    ''' list.
    ''' </summary>
    Private Sub ObtenerControlesHijos(ByVal ctrl As Control, ByRef listaControlesParaValidacion As List(Of Control), ByRef listaControlesTotal As List(Of Control))
        For Each cHijo As Control In ctrl.Controls
            If cHijo.Tag <> Nothing Then
                listaControlesParaValidacion.Add(cHijo)
            End If
            listaControlesTotal.Add(cHijo)
            ObtenerControlesHijos(cHijo, listaControlesParaValidacion, listaControlesTotal)
        Next
    End Sub

    Private Sub txtNumEmpleado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEmpleado.KeyPress
        Dim objCat As New ClassCatalogos
    End Sub

    ''' <summary>
    ''' Export is available in any mode and does not depend on the fields.
    ''' </summary>
    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        Exportar()
    End Sub

    ''' <summary>
    ''' The DataSource check only confirms that the grid has been loaded. The exported rows come
    ''' from the separate "spS_FuncionariosExport" procedure, not from the grid's current contents,
    ''' and are handed to aExcel under the title "Funcionarios". Any failure is shown as a message.
    ''' </summary>
    Private Sub Exportar()
        Try
            If GridMaster.DataSource Is Nothing Then
                MessageBox.Show("No hay datos para exportar.", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim objComp As New clsComplejo
            Dim rsDatos As DataSet
            rsDatos = objComp.fdtDataSet("spS_FuncionariosExport")
            Dim lsSQL As String = ""
            Dim objEx As New aExcel
            objEx.Titulo = "Funcionarios"
            objEx.ExportDataset(rsDatos)
        Catch ex As Exception
            MessageBox.Show("Hubo un error al exportar los datos." & vbCrLf & ex.Message, "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub

End Class
