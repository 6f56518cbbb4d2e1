''' <summary>
''' Keeps the CAT_TIPOPERSONA catalogue from a form. The grid lists every row, and double-clicking a
''' row copies it into the edit controls. The add or edit button unlocks those controls, and OK
''' validates and saves. Two fields carry state between events: opcion picks INSERT (True, set only
''' by the add button) or UPDATE (False), and idName holds the key of the row last loaded from the
''' grid for the UPDATE's WHERE clause. After a save the form clears, locks its controls and reloads
''' the grid.
''' </summary>
Public Class frmTipoPersona
    ''' <summary>
    ''' True makes the next save insert a new row, and False makes it update row idName. Limpiar
    ''' resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Set only by llenarDatos from grid column 0. The edit button is enabled only there too, so an
    ''' UPDATE targets a row that was loaded first.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmTipoPersona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            DesHeader.Text = Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function
    Private Function Limpiar() As Boolean
        Try

            ' Empties and disables every edit control and disables OK and Edit, leaving only add,
            ' grid selection and close usable.
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            chkMoral.Enabled = False
            chkMoral.Checked = False
            txtAlias.Enabled = False
            txtAlias.Text = ""
            txtCalif.Enabled = False
            txtCalif.Text = ""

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
            Dim CatGen As New ClassCatalogos

            ' Keeps the grid read-only, so changes go only through the text boxes and Guardar.
            GridMaster.AllowUpdate = False
            CatGen.LlenaGrid("select * from CAT_TIPOPERSONA", GridMaster)
            ' Autosizes display columns 0 to 4. llenarDatos reads columns 0 to 5 by position, so
            ' both depend on the column order that SELECT * returns.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            GridMaster.Splits(0).DisplayColumns(3).AutoSize()
            GridMaster.Splits(0).DisplayColumns(4).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        ' Limpiar runs first because it sets opcion to False. Setting opcion to True afterwards
        ' keeps the insert mode.
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            chkMoral.Enabled = True
            txtCalif.Enabled = True
            txtAlias.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function
    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        ' Only loads the row and does not unlock the controls. The user presses Edit to change it,
        ' and that keeps opcion False.
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Values come from the grid's current row, and column 0 is the key later used in the
            ' UPDATE.
            idName = GridMaster.Columns.Item(0).Value
            txtNombre.Text = GridMaster.Columns.Item(1).Value
            txtAlias.Text = GridMaster.Columns.Item(2).Value
            txtCalif.Text = GridMaster.Columns.Item(3).Value
            ' A DBNull flag becomes 0, which leaves the box unchecked. Any other value is
            ' converted to Boolean, so a non-zero value checks it.
            chkMoral.Checked = IIf(IsDBNull(GridMaster.Columns.Item(4).Value), 0, GridMaster.Columns.Item(4).Value)
            chkActivo.Checked = IIf(IsDBNull(GridMaster.Columns.Item(5).Value), 0, GridMaster.Columns.Item(5).Value)
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function
    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Keeps update mode, so OK rewrites the row whose key llenarDatos stored in idName.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Guardar = False
        Dim sqlstring As String
        Dim objcomplejo As New clsComplejo
        Dim nombre As String
        Dim Moral As Integer
        Dim Calif As Integer
        Dim Alias1 As String
        Dim Audit As New ClassMyUtils

        Try
            ' On the first empty field ValidarDatos shows its own message and returns False, so
            ' nothing is saved and the entered values stay.
            If ValidarDatos() = True Then
                nombre = txtNombre.Text.Trim
                ' CheckState becomes an integer: 0 for unchecked and 1 for checked. It is written
                ' into the SQL unquoted.
                Moral = chkMoral.CheckState
                Alias1 = txtAlias.Text.Trim
                ' Implicit conversion to Integer. Digits beyond Integer range throw here, and the
                ' Catch below reports it before anything is saved.
                Calif = txtCalif.Text.Trim

                If opcion = True Then
                    sqlstring = "INSERT INTO CAT_TIPOPERSONA(TIPOPERSONA,ALIAS,CALRIESGO,MORAL, activo) "
                    ' Doubling single quotes keeps text inside its SQL literal. For example, a'b
                    ' is written as 'a''b'.
                    sqlstring = sqlstring & " VALUES ('" & nombre.Replace("'", "''") & "','" & Alias1.Replace("'", "''") & "'," & Calif & "," & Moral & "," & chkActivo.CheckState & ")"
                Else
                    sqlstring = "UPDATE CAT_TIPOPERSONA SET TIPOPERSONA ='" & nombre.Replace("'", "''") & "',ALIAS ='" & Alias1.Replace("'", "''") & "',"
                    sqlstring = sqlstring & "CALRIESGO =" & Calif & ",MORAL = " & Moral & ", Activo = " & chkActivo.CheckState & " WHERE IDTIPOPERSONA =" & idName
                End If

                Call objcomplejo.sbGuardaModifica(sqlstring)
                ' Runs only after sbGuardaModifica returns without throwing. An exception skips
                ' the audit, the message and the refresh.
                Audit.RT_Auditoria(clsVaribles.varUsuario, 135, 30, "Valores Nuevos: TIPOPERSONA: " & nombre & ", ALIAS = " & Alias1 & ",RIESGO = " & Calif & ",MORAL: " & Moral & ",ACTIVO = " & chkActivo.CheckState)

                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing and reloading shows the saved row in the grid and returns the form to
                ' its locked state.
                Limpiar()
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

            ' Fields are checked in the order name, alias, rating, and each is trimmed so blanks
            ' count as empty.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            If txtAlias.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Alias ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            If txtCalif.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir la Calificación ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub txtCalif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCalif.KeyPress
        ' Backspace (8) always passes. Any other character outside ASCII 48 to 57 is marked
        ' Handled and dropped, so "a" (97) is rejected.
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panel2.Paint

    End Sub
End Class
