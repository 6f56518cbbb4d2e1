''' <summary>
''' Maintains the CAT_RAZONCUENTAUSD catalog of names with an active flag: the grid lists every row,
''' and the text box and check box edit a single row. The opcion flag chooses the save path: True
''' after Agregar (insert a new row), False after a grid double-click or Editar (update the row
''' whose id is stored in idName). Limpiar must run before each new action because it disables the
''' inputs and resets opcion. After a successful save the form clears the inputs and reloads the
''' grid, so the list always shows the stored data.
''' </summary>
Public Class frmRazonesCuentaUSD
    Dim opcion As Boolean
    Dim idName As Integer

    Private Sub frmRazonesCuentaUSD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Limpiar runs before the grid fill, so the form opens with its inputs locked and in update
    ''' mode.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim i As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        i = True
        Return i
    End Function

    Private Function Limpiar() As Boolean
        Dim i As Boolean
        Try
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
        Return i
    End Function

    Private Function llenarGrid() As Boolean
        Dim i As Boolean = False
        Try
            Dim consulta As New ClassCatalogos
            ' Makes the grid read-only, so every change goes through the text box, the check box
            ' and Guardar.
            GridMaster.AllowUpdate = False
            consulta.LlenaGrid("select * from CAT_RAZONCUENTAUSD", GridMaster)
            ' These three AutoSize calls expect the query to return at least three columns; an
            ' error is shown in a message box.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        i = True
        Return i
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        ' Limpiar sets opcion to False, so opcion must be set to True after it, not before.
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim i As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        i = True
        Return i
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim i As Boolean = False
        Try
            ' Column order is id, name, active flag; a null cell fails the implicit conversion,
            ' and the catch shows the message.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(2).Value
            ' Double-clicking only loads the row and leaves the inputs disabled; Editar must be
            ' pressed to change them.
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        i = True
        Return i
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Dim i As Boolean = False
        Dim complejo As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim sql As String
                ' Doubles each apostrophe so the name fits inside the quoted SQL literal, e.g.
                ' O'Neil becomes 'O''Neil'.
                Dim nombre As String = txtNombre.Text.Trim().Replace("'", "''")
                ' CheckState gives 0 for Unchecked and 1 for Checked; a checked new name Viaje
                ' produces VALUES ('Viaje', 1).
                Dim estatus As Integer = chkActivo.CheckState
                If opcion = True Then
                    sql = "INSERT INTO CAT_RAZONCUENTAUSD(RAZONCUENTAUSD,ACTIVO) "
                    sql += " VALUES ('" & nombre & "', " & estatus & ")"
                Else
                    sql = "UPDATE CAT_RAZONCUENTAUSD SET RAZONCUENTAUSD ='" & nombre & "',"
                    ' idName still holds the id of the last row that was double-clicked.
                    sql += "ACTIVO = " & estatus & " WHERE IDRAZONCUENTAUSD =" & idName
                End If
                complejo.sbGuardaModifica(sql)
                MessageBox.Show("Operacion Satisfactoria ", "NEXORA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        i = True
        Return i
    End Function

    Private Function ValidarDatos() As Boolean
        Dim i As Boolean = False
        Try
            ' Whitespace-only input also counts as empty; Exit Function returns i while it is
            ' still False, so Guardar skips the save.
            If txtNombre.Text.Trim() = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "NEXORA", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            i = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return i
    End Function

End Class
