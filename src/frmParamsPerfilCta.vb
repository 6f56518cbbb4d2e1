''' <summary>
''' Shows the general configuration parameters in a read-only grid and lets the user change the
''' value of one of them. Double-clicking a row copies its hidden key into the field id and its two
''' visible columns into the text boxes. Editar then unlocks the value box, and Guardar validates it
''' and sends an update stored procedure. The fields id and opcion carry state between these
''' handlers, so a row must be loaded by double-click before Editar and Guardar are used. Every
''' action ends by calling ClassCatalogos.CambiaColorbloque2 after the buttons' enabled states have
''' been set.
''' </summary>
Public Class frmParamsPerfilCta

    ''' <summary>
    ''' Set to True by Agregar and to False by Limpiar and Editar; Guardar sends the update only
    ''' when it is False.
    ''' </summary>
    Private opcion As Boolean

    ''' <summary>
    ''' Key of the loaded row, read from hidden grid column 0; Limpiar resets it to 0, and a value
    ''' of 3 changes the value box's style in Editar.
    ''' </summary>
    Dim id As Integer

    Private Sub frmObjCuenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Iniciar()

            ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The Catch swallows any error, so this returns True even when the grid failed to load.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim blnRes As Boolean = False

        Try

            Limpiar()

            llenarGrid()

            DesHeader.Text = Me.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        blnRes = True

        Return blnRes

    End Function

    ''' <summary>
    ''' Puts the form into its no-selection state: both inputs and the Guardar and Editar buttons
    ''' are disabled, and the value box goes back to Simple style, undoing the id 3 case.
    ''' </summary>
    Private Function Limpiar() As Boolean

        Dim blnRes As Boolean

        Try

            txtValor.DropDownStyle = ComboBoxStyle.Simple

            txtPerfilCta.Enabled = False

            txtPerfilCta.Text = ""


            txtValor.Enabled = False

            txtValor.Text = ""


            btnGuardar.Enabled = False

            btnEditar.Enabled = False

            id = 0

            opcion = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        Return blnRes

    End Function

    Private Function llenarGrid() As Boolean

        Dim blnRes As Boolean = False

        Try
            Dim clase = New ClassCatalogos


            GridMaster.AllowUpdate = False


            ' The NULL argument is passed inside the command text, and the grid's columns must
            ' come back as key, description, value.
            clase.LlenaGrid("SP_ConsultarConfiguracionGralParam NULL", GridMaster)

            GridMaster.Splits(0).DisplayColumns(0).AutoSize()


            ' Column 0 holds the key that llenarDatos reads, so it is hidden but must stay first.
            GridMaster.Splits(0).DisplayColumns(0).Visible = False

            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        blnRes = True

        Return blnRes

    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the value box is enabled here; the profile box stays disabled and empty, so
    ''' ValidarDatos rejects a save until a row is loaded.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        opcion = True
        txtPerfilCta.Focus()
    End Sub

    Private Function habilitar() As Boolean

        Dim blnRes As Boolean = False

        Try
            btnGuardar.Enabled = True

            txtValor.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        blnRes = True

        Return blnRes

    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        ' Clears first so a failed or empty load leaves no stale id or text behind.
        Limpiar()

        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

    End Sub

    Private Function llenarDatos() As Boolean


        Dim blnRes As Boolean = False
        Try
            ' On an empty grid nothing is read, id stays 0 and Editar stays disabled.
            If GridMaster.RowCount > 0 Then
                'id que se obtiene del grid
                id = CInt(GridMaster.Columns(0).Value)

                'se obtiene descripcion 
                txtPerfilCta.Text = CStr(GridMaster.Columns(1).Value)


                'se obtiene valor 
                txtValor.Text = CStr(GridMaster.Columns(2).Value)

                'se habilita botón editar
                btnEditar.Enabled = True

                txtPerfilCta.Enabled = False

                'se deshabilita botón guardar

                btnGuardar.Enabled = False

            Else
                MsgBox("No hay datos para editar")

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

        blnRes = True

        Return blnRes

    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click

        'SE ALMACENA EL VALOR ORIGINAL PARA TENERLO DE REFERENCIA EN LA BITACORA DE MODIFICACIONES
        clsVaribles.lsValAnt = "Valores Anteriores: idConfiguracion: " & Me.id & " Valor:" & txtValor.Text



        opcion = False
        habilitar()
        btnAgregar.Enabled = True
        btnEditar.Enabled = False

        ' For key 3 the value box becomes DropDownList, limiting input to its list items; any
        ' other key allows free text.
        If id = 3 Then
            txtValor.DropDownStyle = ComboBoxStyle.DropDownList
        Else
            txtValor.DropDownStyle = ComboBoxStyle.Simple
        End If

        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        txtPerfilCta.Focus()

    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean

        Dim blnRes As Boolean = False

        Dim clase As New clsComplejo

        Dim sql As String
        Dim valor As String

        Dim ua As Integer


        Dim ub As Single


        Dim objFunciones As New ClassMyUtils


        Try
            'SE VALIDAN DATOS
            If ValidarDatos() = True Then
                valor = txtValor.Text

                ' With opcion False the row is updated by its key, and only the value is sent.
                If opcion = False Then
                    ' For id 5 and value O'Neil this builds sp_UpdateConfiguracionGralParam
                    ' 5,'O''Neil', because doubling single quotes keeps the literal closed.
                    sql = "sp_UpdateConfiguracionGralParam " & id & "," & "'" & valor.Replace("'", "''") & "'"

                    clase.sbGuardaModifica(sql)

                End If

                ' Shown whenever validation passes, then the form is cleared and the grid reloaded
                ' so it reflects the stored values.
                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

        blnRes = True

        Return blnRes

    End Function

    ''' <summary>
    ''' Checks only that the read-only profile box is filled, which happens only when a row was
    ''' loaded by double-click.
    ''' </summary>
    Private Function ValidarDatos() As Boolean

        Dim blnRes As Boolean = False

        Try

            'SE VALIDA QUE EXISTA EL PERFIL DE LA CUENTA
            If txtPerfilCta.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el Perfil de la Cuenta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPerfilCta.Focus()
                ' Returns False early and moves focus back to the profile box.
                Return blnRes
            End If

            blnRes = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return blnRes

    End Function

End Class
