''' <summary>
''' Windows form for keeping a catalog of operation cities, each with a risk number and an active
''' flag. Loading clears and disables the inputs and fills the grid from a stored procedure.
''' Double-clicking a row copies its values into the inputs and enables Edit. Add or Edit unlocks
''' the inputs, and Save validates them, then runs an insert-or-update stored procedure and resets
''' the form. The fields opcion and id carry the mode and the selected row between these handlers.
''' </summary>
Public Class frmCiudadOperacion

    ''' <summary>
    ''' True means Save inserts a new row; False means it updates the row whose key is in id.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Set only by llenarDatos from the hidden key column and not reset by Limpiar, so an update
    ''' targets the last row double-clicked.
    ''' </summary>
    Dim id As Integer

    Private Sub frmCiudadOperacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Dim result As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Function Limpiar() As Boolean
        Dim result As Boolean
        Try
            txtCiudadOperacion.Enabled = False
            txtCiudadOperacion.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            btnGuardar.Enabled = False
            btnEditar.Enabled = False
            txtRiesgo.Text = ""
            txtRiesgo.Enabled = False
            ' Clearing the mode here forces Add to set opcion after calling Limpiar, not before.
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    Private Function llenarGrid() As Boolean
        Dim result As Boolean = False
        Try
            Dim DCatalogos As New ClassCatalogos
            GridMaster.AllowUpdate = False
            ' Columns are read by position: 0 key, 1 city, 2 risk, 3 active. Column 0 is hidden
            ' but still read by llenarDatos.
            DCatalogos.LlenaGrid("SPMOSTRARCIUDADOPERACION ", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            GridMaster.Splits(0).DisplayColumns(0).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        ' Must follow Limpiar, which resets opcion to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim result As Boolean = False
        Try
            txtCiudadOperacion.Enabled = True
            chkActivo.Enabled = True
            btnGuardar.Enabled = True
            txtRiesgo.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim result As Boolean = False
        Try
            ' Reads the grid's current row, so the column order must match the stored procedure's
            ' result set.
            id = GridMaster.Columns(0).Value
            txtCiudadOperacion.Text = GridMaster.Columns(1).Value
            txtRiesgo.Text = GridMaster.Columns(2).Value
            chkActivo.Checked = GridMaster.Columns(3).Value
            btnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        ' Reuses the id from the last double-clicked row; nothing else is reloaded.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Dim result As Boolean = False

        Dim DComplejo As New clsComplejo

        Try
            If ValidarDatos() = True Then
                Dim MySQL As String
                Dim Activo As Integer
                Dim ciudadoperacion As String = txtCiudadOperacion.Text.Trim()
                Dim riesgo As Integer

                ' CheckState converts to 1 for checked and 0 for unchecked.
                Activo = chkActivo.CheckState
                ' ValidarDatos has already ensured numeric text of at most four characters. CInt
                ' rounds any decimal, so "2.5" becomes 2 by banker's rounding.
                riesgo = CInt(txtRiesgo.Text.Trim)

                If opcion = True Then
                    ' Key 0 marks an insert. City O'Hara with risk 3, active, gives
                    ' SPINSERTUPDATECIUDADOPERACION 0,'O''Hara',3,1. Doubling the quote keeps the
                    ' name a single SQL string literal.
                    MySQL = "SPINSERTUPDATECIUDADOPERACION 0,'" + ciudadoperacion.Replace("'", "''") + "'," + CStr(riesgo) + "," + CStr(Activo)
                Else
                    MySQL = "SPINSERTUPDATECIUDADOPERACION " + CStr(id) + ",'" + ciudadoperacion.Replace("'", "''") + "'," + CStr(riesgo) + "," + CStr(Activo)
                End If

                DComplejo.sbGuardaModifica((MySQL))

                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Reset and reload so the saved row shows in the grid and the inputs lock again.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        result = True
        Return result
    End Function

    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and exits with result still
    ''' False.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        Dim result As Boolean = False
        Try
            If txtCiudadOperacion.Text.Trim() = "" Then
                MessageBox.Show("Es necesario introducir la Ciudad de Operación ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            If txtRiesgo.Text.Trim = "" Then
                MessageBox.Show("Es ecesario introducir el Riesgo ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            If Not IsNumeric(txtRiesgo.Text) Then

                MessageBox.Show("El riesgo debe ser númerico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ' TextLength counts the untrimmed text, so "9999" passes but "10000" or " 9999" fails.
            If txtRiesgo.TextLength > 4 Then

                MessageBox.Show("Riesgo no valido ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function

    Private Sub txtRiesgo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRiesgo.KeyPress

        ' Keys.Delete has the value 46, which is also the character code of the period. This test
        ' therefore admits digits, Enter, Backspace and the decimal point, and every other key is
        ' dropped.
        If Asc(e.KeyChar) = Keys.Enter Or Asc(e.KeyChar) = Keys.Delete Or Asc(e.KeyChar) = Keys.Back Or e.KeyChar.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        'Detecta si se esta tratando de ingresar mas de un punto decimal al puerto de texto
        If InStr(txtRiesgo.Text, ".") <> 0 And Asc(e.KeyChar) = Keys.Delete Then
            e.Handled = True
        End If


    End Sub


End Class
