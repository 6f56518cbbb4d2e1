''' <summary>
''' Form that lists the rows of cat_CASFIM_ext in a read-only grid and lets the user change a row's
''' Activo flag. On load it clears and disables the editors, then fills the grid. Double-clicking a
''' row stores that row's Clave in idName, copies its name and Activo into the editors, and enables
''' Editar. Editar enables the checkbox and Ok. Ok checks that the name is not blank, runs an UPDATE
''' keyed by idName, then clears the editors and reloads the grid.
''' </summary>
Public Class frmCASFIM
    ''' <summary>
    ''' BtnAgregar_Click sets this to True; Limpiar, the grid double-click and Editar set it to
    ''' False. Guardar does not read it.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Clave of the row last double-clicked; Guardar uses it as the WHERE key.
    ''' </summary>
    Dim idName As String

    Private Sub frmCASFIM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True whenever the Try block finishes, including after an exception has been caught
    ''' and shown.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim resultado As Boolean = False
        Try

            'Inicia el limpiar
            Limpiar()
            llenarGrid()

            ' Copies the form caption into the header label.
            DesHeader.Text = Me.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        resultado = True
        Return resultado
    End Function
    ''' <summary>
    ''' Disables the editors, Ok and Editar, so nothing can be saved until a row is double-clicked
    ''' and Editar is pressed.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Dim resultado As Boolean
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
        Return resultado
    End Function
    Private Function llenarGrid() As Boolean
        Dim resultado As Boolean = False
        Dim cls As ClassCatalogos
        Try
            cls = New ClassCatalogos

            ' Edits never happen in the grid itself; they go through the text box and checkbox.
            GridMaster.AllowUpdate = False
            ' llenarDatos depends on this column order: index 0 is Clave, 1 is RazonSocial and 3
            ' is Activo.
            cls.LlenaGrid("select Clave,RazonSocial,Siglas,Activo from cat_CASFIM_ext", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            GridMaster.Splits(0).DisplayColumns(3).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Limpiar()
        habilitar()
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim resultado As Boolean = False
        Try

            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub
    ''' <summary>
    ''' Reads the grid's current row, which is the one just double-clicked.
    ''' </summary>
    Private Function llenarDatos() As Boolean
        Dim resultado As Boolean = False
        Try

            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            ' The Activo value is converted to Boolean, so a stored 1 checks the box and 0 clears
            ' it.
            chkActivo.Checked = GridMaster.Columns(3).Value
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim resultado As Boolean = False
        Dim objComplejo As clsComplejo
        Dim strsql As String
        objComplejo = New clsComplejo
        Try

            '==================PRIMERO VALIDAR
            If ValidarDatos() = True Then
                '=================
                'SI TODO ESTA CORRECTO ENTONCES GUARDARA|
                '=================
                Dim Nombre, ID As String
                Nombre = txtNombre.Text.Trim
                ' CheckState converted to an integer is 0 when unchecked and 1 when checked, so a
                ' checked box gives "Activo = 1".
                Dim ACTIVADO As Integer = chkActivo.CheckState()

                strsql = "UPDATE cat_CASFIM_ext SET "
                ' Single quotes in the key are doubled, so a Clave of A'B is written as 'A''B'.
                strsql &= "Activo = " & ACTIVADO & " WHERE Clave ='" & Replace(idName, "'", "''") & "'"

                objComplejo.sbGuardaModifica(strsql)

                MessageBox.Show("Operacion Satisfactoria ", "CONTOSO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing and then refilling the grid shows the saved Activo value and disables
                ' editing again.
                Limpiar()
                llenarGrid()

                ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function


    ''' <summary>
    ''' Only checks that the trimmed name is not empty. A blank or whitespace-only name shows a
    ''' message and returns False, so Guardar skips the update.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        Dim resultado As Boolean = False

        Try
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "CONTOSO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            'TODO BIEN

            resultado = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Return resultado
    End Function
End Class
