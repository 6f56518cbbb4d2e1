''' <summary>
''' Maintains the CAT_TIPODOMICILIO catalog, whose rows hold an id and a description that are listed
''' in a read-only grid. On load, the form clears and disables the entry box, fills the grid and
''' copies its caption into the header. Add opens the box for a new row, a grid double-click loads
''' the chosen row, and Edit opens the box for that row. OK checks the description, then runs an
''' INSERT or UPDATE chosen by the shared opcion flag, and afterwards clears the box and reloads the
''' grid.
''' </summary>
Public Class frmTipoDomicilio
    ''' <summary>
    ''' True makes OK insert a new row; False makes it update the row whose id is in idName. Limpiar
    ''' resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Set only by a grid double-click and kept across Limpiar; Edit is enabled only after
    ''' llenarDatos has set it.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmTipoDomicilio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Dim bRes As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Set even when the Try block caught an exception, so the result cannot signal failure.
        bRes = True
        Return bRes
    End Function

    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Function llenarGrid() As Boolean
        Dim bRes As Boolean = False
        Try
            Dim clases As ClassCatalogos = New ClassCatalogos
            GridMaster.AllowUpdate = False
            clases.LlenaGrid("select * from CAT_TIPODOMICILIO", GridMaster)
            ' Columns 0 and 1 are the id and the description, the same two columns llenarDatos
            ' reads.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bRes = True
        Return bRes
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar because Limpiar resets the flag to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim bRes As Boolean = False
        Try
            txtNombre.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bRes = True
        Return bRes
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        ' Switches to update mode even if Add was pressed earlier, so OK would then update the
        ' double-clicked row.
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim bRes As Boolean = False
        Try
            ' If this conversion throws, the message is shown and Edit stays disabled, since the
            ' next lines are skipped.
            idName = CInt(GridMaster.Columns(0).Value)
            txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bRes = True
        Return bRes
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        ' Leaves the text that llenarDatos loaded in the box, so the user edits the current
        ' description.
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Dim bRes As Boolean = False
        Dim Clases As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim sSQL As String
                ' Trims the text and doubles single quotes so it fits inside a SQL string literal,
                ' e.g. " Casa d'Or " becomes Casa d''Or.
                Dim sDes As String = txtNombre.Text.Trim.Replace("'", "''")
                If opcion Then
                    ' Only the description is written here; no id value is supplied.
                    sSQL = "INSERT INTO CAT_TIPODOMICILIO(DESCRIPCION)"
                    sSQL += "VALUES ('" + sDes + "')"
                Else
                    sSQL = "UPDATE CAT_TIPODOMICILIO SET DESCRIPCION ='" + sDes + "'"
                    sSQL += " WHERE IDTIPODOMICILIO =" & idName
                End If
                ' If this throws, the catch shows the message and the next steps are skipped, so
                ' the entered text stays in the box.
                Clases.sbGuardaModifica(sSQL)
                MessageBox.Show("Operacion Satisfactoria ", "Nexvia", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bRes = True
        Return bRes
    End Function

    Private Function ValidarDatos() As Boolean
        Dim bRes As Boolean = False
        Try
            ' Text that is empty or only spaces fails, and the function returns False, so Guardar
            ' saves nothing.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "Nexvia", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            bRes = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRes
    End Function

End Class
