Public Class frmEstatusCuenta

    '-------------------------------------------------
    'Descripción: Cuando carga la página realiza la 
    'función de inicio donde inicializa el grid y 
    'limpia el formulario. 
    'Si falla muestra un mensaje de error
    '-------------------------------------------------
    Private Sub frmObjCuenta_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Call Iniciar()
            Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '----------------------------------------------------------------
    'Función de inicio: limpia los controles, llena el grid y pone 
    'el título de la forma en la cabecera
    '----------------------------------------------------------------
    Private Function Iniciar() As Boolean
        Dim bExito As Boolean = False
        Try

            Call Limpiar()
            Call llenarGrid()
            ' The header shows the form's own title, so renaming the form changes both.
            DesHeader.Text = Me.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        bExito = True
        Return bExito
    End Function

    '----------------------------------------------------------------
    'Función de Limpiar sirve para vaciar los controles a su estado
    'incial
    '----------------------------------------------------------------
    Dim id As Integer
    Dim opcion As Boolean
    Private Function Limpiar() As Boolean
        Dim bExito As Boolean
        Try
            txtEstatusCta.Enabled = False
            txtEstatusCta.Text = ""

            chkActivo.Enabled = False
            chkActivo.Checked = False

            btnGuardar.Enabled = False
            btnEditar.Enabled = False

            ' Clearing id means a save after Agregar never carries the key of a row loaded
            ' earlier.
            id = 0
            opcion = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bExito
    End Function

    '----------------------------------------------------------------
    'Función de llenarGrid ejecuta un procedimiento almacenado que me 
    'trae todos los estatus de cuenta que se tienen registrados.
    '-----------------------------------------------------------------
    Private Function llenarGrid() As Boolean
        Dim bExito As Boolean = False
        Try
            Dim cls As New ClassCatalogos()
            GridMaster.AllowUpdate = False
            ' Column order from this procedure is relied on by llenarDatos, which reads cells 0, 1
            ' and 2 by position.
            cls.LlenaGrid("SP_OBTENERESTATUSCTA NULL", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            ' The key column is hidden but still loaded, because llenarDatos reads it through
            ' Columns(0).Value.
            GridMaster.Splits(0).DisplayColumns(0).Visible = False
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bExito = True

        Return bExito

    End Function

    '-----------------------------------------------------------------
    'Sirve pra cerrar la forma cuando se da click en el botón de 
    'Cerrar.
    '-----------------------------------------------------------------
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    '-----------------------------------------------------------------
    'Estos botones sirven para poner la página en modo agregar, modo 
    'editar, también para guardar un registro. 
    '-----------------------------------------------------------------
    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregar.Click
        Call Limpiar()
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        ' This must follow Limpiar, which sets opcion back to False.
        opcion = True
        txtEstatusCta.Focus()
    End Sub

    '-----------------------------------------------------------------
    'Si el cliente da click en el botón agregar, esta función habilita 
    'todos los controles de la forma.
    '-----------------------------------------------------------------
    Private Function habilitar() As Boolean
        Dim bExito As Boolean
        Try
            txtEstatusCta.Enabled = True
            chkActivo.Enabled = True

            btnGuardar.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bExito = True
        Return bExito
    End Function

    '-----------------------------------------------------------------
    'Función que se ejecuta cuando el cliente da doble click en el grid,
    'que manda llamar a la función de llenarDatos 
    '-----------------------------------------------------------------
    Private Sub GridMaster_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Call llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub

    '-----------------------------------------------------------------
    ' Función que se ejecuta cuando el cliente hace doble clic enel grid, 
    'para llenar los controles de la página.
    '-----------------------------------------------------------------
    Private Function llenarDatos() As Boolean
        Dim bExito As Boolean = False
        Try
            ' Cells are read by index: 0 is the key, 1 the name and 2 the active flag, the same
            ' order llenarGrid sizes and hides. A null cell makes a conversion throw, which the
            ' catch shows, leaving the earlier cells already written to the form.
            id = CInt(GridMaster.Columns(0).Value)
            txtEstatusCta.Text = CStr(GridMaster.Columns(1).Value)
            chkActivo.Checked = CBool(GridMaster.Columns(2).Value)

            btnEditar.Enabled = True

            ' A loaded row stays read-only until Editar is pressed, so a double-click alone can
            ' never save.
            txtEstatusCta.Enabled = False
            chkActivo.Enabled = False

            btnGuardar.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        bExito = True
        Return bExito
    End Function

    '-----------------------------------------------------------------
    'Se ejecuta cuando el cliente da click en el botón editar, habilita 
    'los controles de la página, para que el cliente puediera editar 
    'las propiedades del estatus.
    '-----------------------------------------------------------------
    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles btnEditar.Click
        ' id is kept from the last double-clicked row, so Editar only makes sense after
        ' llenarDatos has run.
        opcion = False
        Call habilitar()

        ' Agregar stays available so an edit can be abandoned for a new record.
        btnAgregar.Enabled = True
        btnEditar.Enabled = False

        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        txtEstatusCta.Focus()
    End Sub

    '----------------------------------------------------------------------
    'Se ejecuta cuando el cliente da clic en el botón Guardar, el cual manda a 
    'llamar a la función de guardar
    '-----------------------------------------------------------------
    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub

    '------------------------------------------------------------------
    'Esta función es la que realiza la acción de guardar, ya sea un 
    'elemento nuevo o uno que ya existe en la base de datos. 
    '------------------------------------------------------------------
    Private Function Guardar() As Boolean
        Dim bExito As Boolean = False
        Dim var As New clsComplejo
        Dim Consulta As String
        Dim nombre As String
        Dim estatus As Integer
        Dim precio As Single

        Try
            If ValidarDatos() = True Then
                ' Each single quote is doubled so the name stays inside the quoted literal of the
                ' command text, e.g. O'NEIL becomes O''NEIL. The box already forces upper case and
                ' caps input at 80 characters, but doubling can make the sent value longer.
                nombre = txtEstatusCta.Text.Trim.Replace("'", "''")
                ' The box is not three-state, so this gives 0 for unchecked and 1 for checked.
                estatus = chkActivo.CheckState
                ' Both branches send the same command. Add and edit differ only in id: 0 after
                ' Agregar, the grid row's key after a double-click.
                If opcion = True Then
                    Consulta = "SP_INSERTARACTUALIZARESTATUSCTA " & id & ",'" & nombre & "'," & estatus
                Else
                    Consulta = "SP_INSERTARACTUALIZARESTATUSCTA " & id & ",'" & nombre & "'," & estatus
                End If
                var.sbGuardaModifica(Consulta)
                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                ' Limpiar resets id to 0 and disables the fields before the grid reloads, so a
                ' second Guardar cannot resend the same record.
                Call Limpiar()
                Call llenarGrid()
                Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        bExito = True

        Return bExito
    End Function

    '------------------------------------------------------------------
    'Esta función se encarga de validar cuando el usuario hace click 
    'en el botón guardar, que el estatus de la cuenta no este vacio
    '------------------------------------------------------------------
    Private Function ValidarDatos() As Boolean
        Dim bExito = False

        Try

            ' Trim rejects input made only of spaces, not just an empty box.
            If txtEstatusCta.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el Objeto de la Cuenta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtEstatusCta.Focus()
                ' Leaving here keeps bExito False, so Guardar sends nothing.
                Exit Try
            End If

            bExito = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return bExito
    End Function

End Class
