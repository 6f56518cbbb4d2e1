''' <summary>
''' A Windows form for maintaining the CAT_INSTRUMENTO catalog: a grid lists every row, and a name
''' box plus an active checkbox feed an insert or an update. Loading clears the editors and fills
''' the grid. Agregar unlocks the editors for a new row, while a grid double-click copies the
''' selected row into them and enables Editar. Ok validates the input, builds the SQL and saves. The
''' shared flag opcion chooses between insert and update, and idName carries the key of the last row
''' loaded from the grid.
''' </summary>
Public Class frmInstrumento
    ''' <summary>
    ''' True only after Agregar, so Guardar inserts. Limpiar, a grid double-click and Editar all
    ''' reset it to False, which makes Guardar update the row in idName.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key taken from grid column 0 by llenarDatos. It is used only in the UPDATE statement.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmActividadVulnerable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True even when a step throws, because the catch only shows the message. Limpiar runs
    ''' before the grid is filled, so the editors start empty and locked.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Call Limpiar()
            Call llenarGrid()

            DesHeader.Text = Text

            ' Re-applied after every change to which buttons are enabled.
            Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

#Region "Metodos"

    ''' <summary>
    ''' Also resets opcion to False. Any path that skips Agregar therefore ends in an update.
    ''' </summary>
    Private Function Limpiar() As Boolean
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
    End Function

    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim Obj As New ClassCatalogos
            GridMaster.AllowUpdate = False
            Call Obj.LlenaGrid("select * from CAT_INSTRUMENTO", GridMaster)

            ' llenarDatos reads these three columns by position as key, name and active flag. The
            ' column order of the select must keep that layout.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Call Limpiar()
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar, because Limpiar has just cleared this flag.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Call llenarDatos()
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Reads the grid's current row. Editar only becomes usable after this runs, so an
            ' update always has a key loaded.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(2).Value

            BtnEditar.Enabled = True
            Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Keeps the idName from the last double-click, so the update targets that row.
        opcion = False
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Call Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Guardar = False
        Dim clsD As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim sql As String
                ' Doubling quotes keeps the name a single SQL literal. For example, a'b is written
                ' as 'a''b'.
                Dim instrumento As String = txtNombre.Text.Trim().Replace("'", "''")
                ' An unchecked box gives 0 and a checked box gives 1, which is stored in Activo.
                Dim activoInt As Integer = chkActivo.CheckState
                If opcion Then
                    sql = "INSERT INTO CAT_INSTRUMENTO(INSTRUMENTO,Activo) "
                    sql = sql & " VALUES ('" & instrumento & "', " & activoInt & ")"
                Else
                    sql = "UPDATE CAT_INSTRUMENTO SET INSTRUMENTO ='" & instrumento & "',"
                    ' idName is numeric, so it is concatenated without quotes.
                    sql = sql & "Activo = " & activoInt & " WHERE IDINSTRUMENTO =" & idName
                End If

                Call clsD.sbGuardaModifica(sql)
                Call MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing and reloading the grid shows the saved row and returns the form to its
                ' locked state.
                Call Limpiar()
                Call llenarGrid()
                Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Returns True even when validation fails or the save throws.
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' Only the trimmed name is checked, so a name made only of spaces counts as empty.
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
