''' <summary>
''' Maintains a catalog of account profiles in a grid that is filled from a stored-procedure call
''' when the form loads. The form moves between an idle state, a new-entry state and an edit state.
''' The opcion field records whether a save is a new entry (True) or a change (False), and id holds
''' the key of the row picked in the grid. Editing needs a grid row to be double-clicked first,
''' because only that path enables the edit button and sets id. Each successful save writes an audit
''' record, clears the inputs and reloads the grid.
''' </summary>
Public Class frmPerfilCta
    Private opcion As Boolean
    Private id As Integer
    Private Sub frmObjCuenta_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Call Iniciar()
            Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the inputs before filling the grid, then copies the form caption into the header; it
    ''' returns True even when an exception was caught and shown.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim flag = False
        Try
            Call Limpiar()
            Call llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        flag = True
        Return flag
    End Function
    ''' <summary>
    ''' Puts the form back in its idle state and resets id to 0 and opcion to False, so a save that
    ''' follows Agregar sends id 0.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            Me.txtPerfilCta.Enabled = False
            Me.txtPerfilCta.Text = ""

            Me.chkActivo.Enabled = False
            Me.chkActivo.Checked = False


            Me.btnGuardar.Enabled = False
            Me.btnEditar.Enabled = False

            id = 0
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        Dim flag = False
        Try
            Dim objCat As New ClassCatalogos
            Me.GridMaster.AllowUpdate = False
            objCat.LlenaGrid("SP_PerfilCuenta NULL", Me.GridMaster)
            ' Column 0 holds the key that llenarDatos reads into id, so it stays in the grid but
            ' is hidden.
            Me.GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(0).Visible = False
            Me.GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(2).AutoSize()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        flag = True
        Return flag
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' opcion is set after Limpiar because Limpiar resets it to False; in the other order, the save
    ''' would be treated as a change.
    ''' </summary>
    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregar.Click
        Call Limpiar()
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        opcion = True

        Me.txtPerfilCta.Focus()
    End Sub
    Private Function habilitar() As Boolean
        Dim flag = False
        Try

            Me.txtPerfilCta.Enabled = True
            Me.chkActivo.Enabled = True
            Me.btnGuardar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        flag = True
        Return flag
    End Function

    Private Sub GridMaster_DoubleClick(sender As Object, e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Call llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

    End Sub
    Private Function llenarDatos() As Boolean
        Dim flag = False
        Try

            ' Loads the current grid row: the hidden key goes into id, and the description and
            ' active flag go into the inputs. The inputs stay locked until Editar is pressed.
            id = Me.GridMaster.Columns(0).Value
            Me.txtPerfilCta.Text = Me.GridMaster.Columns(1).Value
            Me.chkActivo.Checked = Me.GridMaster.Columns(2).Value


            Me.btnEditar.Enabled = True
            Me.txtPerfilCta.Enabled = False

            Me.chkActivo.Enabled = False
            Me.btnGuardar.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        flag = True

        Return flag
    End Function

    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles btnEditar.Click
        ' Keeps the values as they were before editing in a shared variable, so that Guardar can
        ' put them in front of the audit text for a change.
        clsVaribles.lsValAnt = "Valores Anteriores: Perfil de la Cuenta: " + Me.txtPerfilCta.Text + "| Activo:" + CStr(Me.chkActivo.CheckState)
        opcion = False
        habilitar()


        Me.btnAgregar.Enabled = True
        Me.btnEditar.Enabled = False
        Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

        Me.txtPerfilCta.Focus()

    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim flag = False
        Dim objComplejo As New clsComplejo
        Dim sql As String
        Dim descripcion As String
        Dim activo As Integer
        Dim porcenIva As Single
        Dim xobjmyutils As New ClassMyUtils

        Try
            If ValidarDatos() Then
                ' Single quotes are doubled so the text stays inside the quoted literal of the
                ' command; for example, O'Brien is sent as 'O''Brien'.
                descripcion = Me.txtPerfilCta.Text.Trim.Replace("'", "''")
                ' CheckState converts to 0 when unchecked and 1 when checked.
                activo = Me.chkActivo.CheckState

                ' Both branches send the same command and differ only in id and in the audit codes
                ' and text. For a new entry id is 0, and for a change it is the key of the chosen
                ' row.
                If opcion = True Then
                    sql = "SP_INSERTUPDATE_PERFILCTA " + CStr(id) + ",'" + descripcion + "'," + CStr(activo)

                    Call objComplejo.sbGuardaModifica(sql)

                    xobjmyutils.RT_Auditoria(clsVaribles.varUsuario, 137, 31, "Valores Nuevos: Perfil de la Cuenta: " + Me.txtPerfilCta.Text + ", Activo:" + CStr(Me.chkActivo.CheckState))
                Else
                    sql = "SP_INSERTUPDATE_PERFILCTA " + CStr(id) + ",'" + descripcion + "'," + CStr(activo)

                    Call objComplejo.sbGuardaModifica(sql)

                    xobjmyutils.RT_Auditoria(clsVaribles.varUsuario, 138, 31, clsVaribles.lsValAnt + ", Valores Nuevos: Perfil de la Cuenta: " + Me.txtPerfilCta.Text + ", Activo:" + CStr(Me.chkActivo.CheckState))

                End If

                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The form is reset and the grid reloaded only after a successful save; when
                ' validation fails, the inputs are left as they are.
                Call Limpiar()
                Call llenarGrid()
                Call ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        flag = True
        Return flag
    End Function
    Private Function ValidarDatos() As Boolean
        Dim flag = False

        Try
            ' The text is trimmed, so an entry made only of spaces is rejected. Exit Function then
            ' returns the flag, which is still False.
            If Me.txtPerfilCta.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el Perfil de la Cuenta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txtPerfilCta.Focus()
                Exit Function
            End If

            flag = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return flag
    End Function

End Class
