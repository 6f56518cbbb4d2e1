''' <summary>
''' Keeps a catalog of account objects, each with a risk value and an active flag. Rows are loaded
''' into GridMaster from a stored procedure, and the edit controls start locked. The user either
''' clicks Add, which clears the form so id is 0, or double-clicks a grid row, which copies that
''' row's id and values into the controls and then allows Edit. Save validates the inputs, sends id,
''' text, risk and state to one stored procedure, then clears the form and reloads the grid. The id
''' and opcion fields carry that choice between the button handlers, and
''' ClassCatalogos.CambiaColorbloque2 is called again after each change to which buttons are
''' enabled.
''' </summary>
Public Class frmObjCuenta
    ''' <summary>
    ''' Set to True by Add and to False by Clear, a row double-click or Edit.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key of the row being edited, copied from grid column 0; Clear resets it to 0, and it is 0
    ''' after Add.
    ''' </summary>
    Dim id As Integer

    Private Sub frmObjCuenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call Iniciar()
            ' Called after Iniciar, so it runs once the buttons have their initial enabled state.
            ClassCatalogos.CambiaColorbloque2(Me.btnAgregar, Me.btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Dim bln As Boolean = False
        Try
            Call Limpiar()
            Call llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Set after the Try block, so this returns True even when clearing or loading failed.
        bln = True
        Return bln
    End Function
    Private Function Limpiar() As Boolean
        Try
            txtObjCta.Enabled = False
            txtObjCta.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            btnGuardar.Enabled = False
            btnEditar.Enabled = False
            txtRiesgo.Text = ""
            txtRiesgo.Enabled = False
            ' Resetting id means a save started from Add sends 0 rather than the last row picked.
            id = 0
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        Dim bln As Boolean = False
        Try
            Dim cl As New ClassCatalogos
            GridMaster.AllowUpdate = False
            ' The grid's contents come from this procedure call, run with a NULL argument.
            cl.LlenaGrid("SPMOSTRAROBJCTA NULL", GridMaster)


            ' Columns 0 to 2 are sized to their contents; column 3 is read later but keeps its
            ' width.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bln = True
        Return bln
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Call Limpiar()
        Call habilitar()
        ClassCatalogos.CambiaColorbloque2(Me.btnAgregar, Me.btnEditar, btnGuardar, btnCerrar)
        opcion = True
        txtObjCta.Focus()
    End Sub
    Private Function habilitar() As Boolean
        Dim bln As Boolean = False
        Try
            txtObjCta.Enabled = True
            chkActivo.Enabled = True
            btnGuardar.Enabled = True
            txtRiesgo.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bln = True
        Return bln
    End Function
    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

    End Sub
    Private Function llenarDatos() As Boolean
        Dim bln As Boolean = False
        Try
            ' Relies on the column order id, object text, risk, active; a change in the
            ' procedure's column order would shift every field here.
            id = CInt(GridMaster.Columns(0).Value)
            txtObjCta.Text = CStr(GridMaster.Columns(1).Value)
            txtRiesgo.Text = CStr(GridMaster.Columns(2).Value)
            ' CBool turns a 0 value into False and any other number into True.
            chkActivo.Checked = CBool(GridMaster.Columns(3).Value)
            btnEditar.Enabled = True
            txtObjCta.Enabled = False
            txtRiesgo.Enabled = False
            chkActivo.Enabled = False
            btnGuardar.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        bln = True
        Return bln
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        opcion = False
        habilitar()
        ' Add stays enabled during an edit, so the user can switch to a new entry at any time.
        btnAgregar.Enabled = True
        btnEditar.Enabled = False
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        txtObjCta.Focus()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim bln As Boolean = False
        Dim objCatalogo As New clsComplejo
        Try
            If ValidarDatos() = True Then
                Dim sql As String
                ' Each apostrophe is doubled so the text stays inside the quoted literal built
                ' below.
                Dim objCta As String = txtObjCta.Text.Trim().Replace("'", "''")
                ' CheckState is converted to its integer value: 0 when unchecked, 1 when checked.
                Dim estatus As Integer = chkActivo.CheckState
                ' ValidarDatos has already confirmed the text is numeric, so this conversion is
                ' expected to succeed.
                Dim riesgo As Single = CSng(txtRiesgo.Text.Trim)
                If opcion = True Then
                    sql = "SPACTUALIZAROBJCTA " & id & ",'" & objCta & "'," & riesgo & "," & estatus
                Else
                    sql = "SPACTUALIZAROBJCTA " & id & ",'" & objCta & "'," & riesgo & "," & estatus
                End If
                objCatalogo.sbGuardaModifica(sql)
                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form is cleared and the grid reloaded only after the call returns, so a
                ' failed save leaves the entered data in place.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bln = True
        Return bln
    End Function
    Private Function ValidarDatos() As Boolean
        Dim bln As Boolean = False
        Try
            If txtObjCta.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el Objeto de la Cuenta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtObjCta.Focus()
                ' Exit Try skips the remaining checks and leaves bln False, so the caller does not
                ' save.
                Exit Try
            End If

            If txtRiesgo.Text.Trim = "" Then
                MessageBox.Show("Es Necesario introducir el Riesgo ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRiesgo.Focus()
                Exit Try
            End If

            If Not IsNumeric(txtRiesgo.Text) Then
                MessageBox.Show("El Riesgo debe ser númerico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRiesgo.Focus()
                Exit Try
            End If

            ' Limits the text to four characters: "0.75" passes, while "12.55" (five characters)
            ' is rejected even though it is numeric.
            If txtRiesgo.TextLength > 4 Then
                MessageBox.Show("Riesgo no valido ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRiesgo.Focus()
                Exit Try
            End If

            bln = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bln
    End Function
End Class
