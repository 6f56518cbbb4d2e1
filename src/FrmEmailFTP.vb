''' <summary>
''' Maintains the e-mail addresses stored under one fixed group in
''' tbl_CargaAut_CorreosDestinoNotificaciones, using a read-only grid and one text box. On load, the
''' inputs are cleared and the grid is filled. Agregar, or a double-click followed by Editar,
''' enables the inputs, and OK builds an INSERT or UPDATE from the trimmed text. The opcion flag and
''' CorreoAnterior carry state from those clicks to the save: opcion chooses the statement, and
''' CorreoAnterior identifies the row being updated. After a successful save, the form clears its
''' inputs and reloads the grid.
''' </summary>
Public Class FrmEmailFTP
    Dim opcion As Boolean
    Dim idName As Integer
    Private CorreoAnterior As String
    Private Sub frmEmailAnonimo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            DesHeader.Text = Me.Text
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Dim resultado As Boolean = False
        Try

            Limpiar()
            llenarGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Iniciar reports True even when Limpiar or llenarGrid failed, because errors are only
        ' shown in a message box.
        resultado = True
        Return resultado
    End Function
    Private Function Limpiar() As Boolean
        Try
            ' Puts the form back into its read-only state, where Editar stays disabled until a row
            ' is double-clicked again.
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        Dim res As Boolean = False
        Try
            Dim catalogos As New ClassCatalogos
            ' The grid is display-only, so edits reach the database only through the text box and
            ' OK.
            GridMaster.AllowUpdate = False
            ' Column 0 must stay the e-mail, because llenarDatos reads the value from Columns(0).
            catalogos.LlenaGrid("select vEmail AS 'EMAIL',VGrupo 'GRUPO' from tbl_CargaAut_CorreosDestinoNotificaciones where vGrupo='Listas Restringidas Condor' ", GridMaster)
            ' Columns are sized after the query fills the grid, so their widths follow the loaded
            ' addresses.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar, which resets opcion to False.
        opcion = True
    End Sub
    ''' <summary>
    ''' Only the inputs and OK are enabled here, which leaves opcion for the caller to set.
    ''' </summary>
    Private Function habilitar() As Boolean
        Dim res As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    Private Sub GridMaster_DoubleClick(sender As Object, e As EventArgs) Handles GridMaster.DoubleClick
        ' If Agregar had already enabled OK, this reset makes the next save update the
        ' double-clicked row instead of inserting a new one.
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        Dim res As Boolean = False
        Try
            ' Columns(0).Value is read from the grid's current row, which is the row that was just
            ' double-clicked.
            txtNombre.Text = CStr(GridMaster.Columns(0).Value)
            ' Kept apart from txtNombre so the UPDATE still finds the row after the text is
            ' edited.
            CorreoAnterior = CStr(GridMaster.Columns(0).Value)
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    Private Sub BtnEditar_Click(sender As Object, e As EventArgs) Handles BtnEditar.Click
        ' Clicking Editar always forces the update path, even right after Agregar set opcion to
        ' True.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim resultado As Boolean = False
        Dim idComplejo As New clsComplejo
        Dim sql As String
        Try
            ' When validation fails, nothing is saved and the inputs keep their current state.
            If ValidarDatos() Then
                Dim correo As String = txtNombre.Text.Trim()
                ' opcion is True only after Agregar, since Limpiar and Editar reset it to False;
                ' otherwise OK runs the UPDATE.
                If opcion Then
                    sql = "INSERT INTO tbl_CargaAut_CorreosDestinoNotificaciones(vEmail,vGrupo) "
                    sql = sql & " VALUES ('" & Replace(correo, "'", "''") & "', 'Listas Restringidas Condor')"
                Else
                    sql = "UPDATE tbl_CargaAut_CorreosDestinoNotificaciones SET VEmail ='" & Replace(correo, "'", "''") & "'"
                    ' The target row is found by the address captured at double-click, so the text
                    ' box can be changed freely before saving.
                    sql = sql & " WHERE VEmail ='" & Replace(CorreoAnterior, "'", "''") & "' AND vGrupo='Listas Restringidas Condor'"
                End If

                idComplejo.sbGuardaModifica(sql)
                ' The message is shown only if sbGuardaModifica returns without throwing;
                ' otherwise the catch skips clearing and reloading.
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing first disables Editar, so a stale CorreoAnterior is not reused until
                ' another row is double-clicked.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function
    ''' <summary>
    ''' Returns False for blank input or when an exception is caught, and True otherwise.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            ' Only empty or blank input is rejected; for example, "  " counts as empty after Trim.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el E-mail ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function

            End If
            resultado = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return resultado
    End Function

End Class
