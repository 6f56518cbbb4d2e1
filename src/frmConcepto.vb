''' <summary>
''' Windows form that maintains the CAT_CONCEPTO catalog, where each entry is a single description,
''' with a grid to pick a row and a text box to edit it. The shared flag opcion decides whether
''' Guardar inserts a new row or updates the row whose key is in idName. Agregar sets insert mode,
''' while a grid double-click followed by Editar sets update mode. After each successful save,
''' Limpiar and llenarGrid put the form back into its read-only starting state.
''' </summary>
Public Class frmConcepto
    ''' <summary>
    ''' True means the next save inserts a row, and False means it updates row idName. Only
    ''' BtnAgregar sets it to True, and Limpiar, the grid double-click and Editar all reset it to
    ''' False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key of the row last loaded by a double-click, taken from grid column 0. The UPDATE
    ''' statement's WHERE clause uses it.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmConcepto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Returns True even when an exception was caught and shown.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim res As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
            Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    ''' <summary>
    ''' Disables the text box and the OK and Edit buttons, so nothing can be saved until Agregar or
    ''' Editar enables input again.
    ''' </summary>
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
        Dim res As Boolean = False
        Try
            Dim o As New ClassCatalogos
            ' The grid is read-only, so changes go only through the text box and Guardar.
            GridMaster.AllowUpdate = False
            o.LlenaGrid("select * from CAT_CONCEPTO", GridMaster)

            ' llenarDatos reads column 0 as the key and column 1 as the description, so the
            ' table's column order matters there.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

        ' Set after Limpiar because Limpiar resets opcion to False.
        opcion = True

    End Sub

    Private Function habilitar() As Boolean
        Dim res As Boolean = False
        Try
            txtNombre.Enabled = True
            BtnOk.Enabled = True


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    ''' <summary>
    ''' Loads the current grid row but leaves the text box disabled; the user must press Editar
    ''' before saving.
    ''' </summary>
    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim res As Boolean = False
        Try
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            BtnEditar.Enabled = True


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Keeps the idName loaded by the last double-click, so the update targets that row.
        opcion = False
        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Call Guardar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function Guardar() As Boolean
        Dim res As Boolean = False
        Dim o As New clsComplejo

        Try
            ' Nothing is sent when validation fails, but the grid is still refreshed only after a
            ' save.
            If ValidarDatos() = True Then
                Dim x As String
                ' Single quotes are doubled so they stay inside the SQL literal, for example
                ' O'Neil becomes O''Neil.
                Dim Nombre As String = txtNombre.Text.Trim.Replace("'", "''")
                If opcion = True Then

                    x = "INSERT INTO CAT_CONCEPTO(DESCRIPCION)"
                    x = x + "VALUES ('" & Nombre & "')"

                Else
                    x = "UPDATE CAT_CONCEPTO SET DESCRIPCION ='" & Nombre & "'"
                    ' idName is appended as a number, for example 7 gives WHERE IDCONCEPTO =7.
                    x = x + " WHERE IDCONCEPTO =" & idName
                End If

                o.sbGuardaModifica(x)
                MessageBox.Show("Operacion Satisfactoria ", "NEXORA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears the form and reloads the grid so the saved row shows up and the form
                ' returns to read-only.
                Limpiar()
                llenarGrid()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        res = True
        Return res

    End Function

    Private Function ValidarDatos() As Boolean
        Dim res As Boolean = False
        Try
            ' Trim means a name made only of spaces is rejected. Exit Try skips res = True, so the
            ' method returns False.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "NEXORA", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If
            res = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return res
    End Function

    Private Sub panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panel2.Paint

    End Sub


End Class
