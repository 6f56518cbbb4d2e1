''' <summary>
''' A form that shows the rows of CAT_PLAZA in a grid and lets the user change a row's active flag.
''' On load the editor is cleared and disabled, and the grid is filled. Double-clicking a row copies
''' its id, name and flag into the controls. Edit then enables the checkbox and OK. OK checks that
''' the name is not blank, runs an UPDATE of the Activo column for the stored id, resets the editor
''' and reloads the grid. The form-level idName carries the chosen row's id from the double-click to
''' the save.
''' </summary>
Public Class frmLocalidad

    ''' <summary>
    ''' Set True only by BtnAgregar_Click; the other paths here reset it to False, and Guardar does
    ''' not read it.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the row last double-clicked; Guardar puts it in the WHERE clause, so the row updated
    ''' is whichever row was picked last.
    ''' </summary>
    Dim idName As String

    Private Sub frmLocalidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            ' The editor is cleared before the grid loads, so no earlier selection survives a
            ' reload.
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

    ''' <summary>
    ''' Returns the editor to read-only: controls disabled, name empty, box unchecked, both action
    ''' buttons off.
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
            Dim cat As New ClassCatalogos
            GridMaster.AllowUpdate = False
            ' Grid column order follows this SELECT: 0 id, 1 name, 2 alias, 3 active; llenarDatos
            ' reads by these indexes.
            cat.LlenaGrid("select IDPLAZA,PLAZA,ALIASID,ACTIVO from CAT_PLAZA ORDER BY 1", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            GridMaster.Splits(0).DisplayColumns(3).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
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
        habilitar = False
        Try
            ' The name textbox stays disabled, so the active flag is the only value the user can
            ' change.
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function


    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Reads the grid's current row, the one just double-clicked.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(3).Value
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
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
        Guardar = False


        Dim guar As New clsComplejo

        Try


            If ValidarDatos() Then

                Dim Nombre As String = txtNombre.Text.Trim
                ' CheckState gives 0 when unchecked and 1 when checked, so a checked box builds
                ' "UPDATE CAT_PLAZA SET Activo = 1 WHERE IDPLAZA ='<id>'".
                Dim Activo As Integer = chkActivo.CheckState
                Dim sql As String


                sql = "UPDATE CAT_PLAZA SET "
                ' Single quotes in the id are doubled, so an id A'B is written as 'A''B' inside
                ' the SQL literal.
                sql = sql & "Activo = " & Activo & " " & "WHERE IDPLAZA ='" & Replace(idName, "'", "''") & "'"
                guar.sbGuardaModifica(sql)

                MessageBox.Show("Operacion Satisfactoria ", "VELTRANO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The editor is reset and the grid reloaded after the save, so the grid shows the
                ' new flag.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try

            ' The name is only tested for being blank after trimming; its text comes from the
            ' selected row.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "VELTRANO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

End Class
