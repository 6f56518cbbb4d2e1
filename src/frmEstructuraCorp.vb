''' <summary>
''' A form that lists the rows of CAT_TIPOESTRUCTURACORP in GridMaster and lets the user add a new
''' description or edit the one picked by double-click. The form-level opcion flag chooses insert
''' (set True by BtnAgregar) or update (False after a double-click or BtnEditar), and idName holds
''' the key of the row last double-clicked. Guardar validates the text box, builds the SQL
''' statement, passes it to clsComplejo.sbGuardaModifica, then resets the controls and reloads the
''' grid. Each button handler ends by calling ClassCatalogos.CambiaColorbloque2 with the same four
''' buttons.
''' </summary>
Public Class frmEstructuraCorp
    ''' <summary>
    ''' True means the next save inserts a new row; False means it updates the row whose key is in
    ''' idName. Limpiar resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key taken from column 0 of the last double-clicked row; Limpiar does not clear it.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmEstructuraCorp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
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
        ' The result is True once the Try block ends, whether or not an exception was shown.
        Iniciar = True
    End Function

    Private Function Limpiar() As Boolean
        Try

            ' Returns the form to its idle state: text box locked and empty, save and edit
            ' disabled, and the next save in update mode.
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
        llenarGrid = False
        Try
            Dim Consulta As New ClassCatalogos
            GridMaster.AllowUpdate = False
            ' All columns are loaded; llenarDatos relies on column 0 being the key and column 1
            ' the description.
            Consulta.LlenaGrid("select * from CAT_TIPOESTRUCTURACORP", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar, which clears opcion, so the form ends in insert mode.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            BtnOk.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Column 0 becomes the key for the UPDATE WHERE clause; column 1 fills the text box.
            idName = GridMaster.Columns(0).Value
            opcion = False
            txtNombre.Text = GridMaster.Columns(1).Value
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Keeps the idName and text loaded by the double-click; only the controls are unlocked.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub


    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Guardar = False
        Dim cnx As New clsComplejo
        Try
            If ValidarDatos() Then
                ' Doubling single quotes keeps a value from ending the SQL literal early, e.g.
                ' Rock'n becomes Rock''n.
                Dim Nombre As String = txtNombre.Text.Trim.Replace("'", "''")
                Dim Consulta As String
                If opcion Then
                    ' Only DESCRIPCION is given, so the key column is not set by this statement.
                    Consulta = "INSERT INTO CAT_TIPOESTRUCTURACORP(DESCRIPCION)"
                    Consulta = Consulta & "VALUES ('" & Nombre & "')"
                Else
                    Consulta = "UPDATE CAT_TIPOESTRUCTURACORP SET DESCRIPCION ='" & Nombre & "'"
                    ' idName is an Integer, so it is appended without quotes.
                    Consulta = Consulta & " WHERE IDTIPOESTCORP =" & idName
                End If

                cnx.sbGuardaModifica(Consulta)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                ' Reloading after clearing makes the new or changed row appear in the grid.
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' Whitespace-only input counts as empty: the message is shown, False is returned and
            ' Guardar sends no query.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
End Class
