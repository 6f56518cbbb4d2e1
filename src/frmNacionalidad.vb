''' <summary>
''' A Windows form for keeping a list of nationalities, each with a numeric risk value. It loads the
''' existing rows into a grid and starts with its inputs read-only. The user can start a new entry
''' with Agregar, or double-click a grid row to load it and then press Editar. Guardar checks the
''' inputs and sends a single stored-procedure command built as a string. The shared field opcion
''' chooses whether that command carries key 0 or the stored id, and after a successful save the
''' form clears itself and reloads the grid.
''' </summary>
Public Class frmNacionalidad

    Private Sub frmNacionalidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Iniciar()
            Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

    ''' <summary>
    ''' True only after Agregar, so the next save sends key 0; Limpiar, a grid double-click and
    ''' Editar all set it back to False, so the save uses id instead.
    ''' </summary>
    Dim opcion As Boolean

    ''' <summary>
    ''' Returns the form to its read-only state with Guardar and Editar disabled, so Editar can be
    ''' used again only after a double-click loads a row.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            txtNacionalidad.Enabled = False
            txtNacionalidad.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            btnGuardar.Enabled = False
            btnEditar.Enabled = False
            txtRiesgo.Text = ""
            txtRiesgo.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim oClass As ClassCatalogos = New ClassCatalogos
            GridMaster.AllowUpdate = False
            oClass.LlenaGrid("sp_NacionalidadConsultaPorId 0", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            ' Column 0 is hidden rather than removed because llenarDatos reads its value as the
            ' row key, with columns 1 and 2 going into the name and risk boxes.
            GridMaster.Splits(0).DisplayColumns(0).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()

    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Limpiar()
        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        ' Must come after Limpiar, which resets opcion to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNacionalidad.Enabled = True
            chkActivo.Enabled = True
            btnGuardar.Enabled = True
            txtRiesgo.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub
    ''' <summary>
    ''' Key of the last double-clicked row; Limpiar does not clear it, and it is only used when
    ''' opcion is False.
    ''' </summary>
    Dim id As Integer

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            id = GridMaster.Columns(0).Value
            txtNacionalidad.Text = GridMaster.Columns(1).Value
            txtRiesgo.Text = GridMaster.Columns(2).Value
            ' This is the only place that enables Editar, so editing needs a row loaded first.
            btnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        opcion = False
        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Guardar = False
        Dim oClass As clsComplejo = New clsComplejo
        Try
            If ValidarDatos() = True Then


                Dim query As String
                ' Doubling single quotes keeps a name that contains an apostrophe inside the
                ' quoted literal of the command.
                Dim Nacionalidad As String = txtNacionalidad.Text.Trim.Replace("'", "''")
                Dim Activo As Integer = chkActivo.CheckState

                ' The implicit String-to-Integer conversion rounds halves to even, so a risk of
                ' 7.5 is sent as 8.
                Dim riesgo As Integer = txtRiesgo.Text.Trim
                If opcion = True Then
                    ' For example, a new entry named Mexicana with risk 3 gives
                    ' SPINSERTUPDATENACIONDALIDAD 0,'Mexicana',3.
                    query = "SPINSERTUPDATENACIONDALIDAD 0,'" & Nacionalidad & "'," & riesgo
                Else
                    ' With id 12, the same values give SPINSERTUPDATENACIONDALIDAD
                    ' 12,'Mexicana',3.
                    query = "SPINSERTUPDATENACIONDALIDAD " & id & ",'" & Nacionalidad & "'," & riesgo
                End If
                oClass.sbGuardaModifica(query)
                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful command, the form goes back to read-only and the grid is
                ' reloaded to show the change.
                Limpiar()
                llenarGrid()
                Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' The checks run in order, and the first one that fails shows its message and returns
            ' False.
            If txtNacionalidad.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir la Nacionalidad ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf txtRiesgo.Text.Trim = "" Then
                MessageBox.Show("Es ecesario introducir el Riesgo ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf Not IsNumeric(txtRiesgo.Text) Then
                MessageBox.Show("El riesgo debe ser númerico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf txtRiesgo.TextLength > 4 Then
                MessageBox.Show("Riesgo no valido ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub txtRiesgo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRiesgo.KeyPress
        ' Lets only Enter (13), the period (46), Backspace (8) and digits through; any other typed
        ' key is discarded.
        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Or Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' Blocks a second decimal point: once 4.5 has been typed, another period is dropped.
        If InStr(txtRiesgo.Text, ".") <> 0 And Asc(e.KeyChar) = 46 Then
            e.Handled = True
            Exit Sub
        End If
    End Sub
End Class
