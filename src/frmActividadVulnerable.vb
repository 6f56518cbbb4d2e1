' A maintenance form for the CAT_ACTIVIDADVULNERABLE table lists every row in a grid, lets the
' user start a new record or load one by double-clicking the grid, and saves it as an INSERT or an
' UPDATE. The opcion field carries the mode between handlers: True after Agregar, False after a
' double-click or Editar. The idName field holds the key of the row loaded from the grid. Saving
' validates the name, checks for a duplicate, writes the row, then clears the form and reloads the
' grid.
Imports ChartFX.WinForms
Imports System.Drawing.Printing
Public Class frmActividadVulnerable

    ''' <summary>
    ''' True means the next save inserts a new row; False means it updates the row whose key is in
    ''' idName.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key taken from grid column 0 of the last double-clicked row, used by both the duplicate
    ''' check and the UPDATE. Limpiar does not reset it, so it keeps the last loaded key.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmActividadVulnerable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Call Limpiar()
            Call llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Returns True even after an exception was shown, because the catch does not leave early.
        Iniciar = True
    End Function

    ''' <summary>
    ''' Returns the form to its idle state: inputs are cleared and disabled, save and edit are
    ''' disabled, and the mode falls back to update.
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
        Try
            Dim catalogos As New ClassCatalogos
            GridMaster.AllowUpdate = False
            catalogos.LlenaGrid("select * from CAT_ACTIVIDADVULNERABLE", GridMaster)
            ' Only the first three columns are autosized; llenarDatos reads these as the id, the
            ' name and the active flag.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Call Limpiar()
        Call habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar, because Limpiar resets opcion to False.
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

    Private Sub GridMaster_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Call llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Reads the grid's current row. If a cell fails to convert, the exception is shown and
            ' BtnEditar stays disabled.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(2).Value
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        Call habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub


    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Call Guardar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function Guardar() As Boolean
        Dim cat As New clsComplejo

        'Para guardar los datos
        Dim strSql As String
        Dim Act As String
        Dim status As Integer

        Dim BusCarga As New clsComplejo

        Guardar = False
        Try
            If ValidarDatos() = True Then
                ' Doubling the single quotes keeps the name inside the SQL literal; for example,
                ' O'Neil becomes O''Neil.
                Dim strSqlB As String = "SELECT * FROM CAT_ACTIVIDADVULNERABLE WHERE actividad = '" & txtNombre.Text.Trim.Replace("'", "''") & "'"
                If opcion = False Then
                    ' When editing, the row itself is excluded, so saving an unchanged name is not
                    ' reported as a duplicate.
                    strSqlB = strSqlB & " AND IDACTIVIDAD <> " & idName
                End If

                ' A True result means another row already has this name, so nothing is written.
                If BusCarga.BuscaDatos(strSqlB) = True Then
                    MessageBox.Show("Este nombre de actividad vulnerable ya existe en el catalogo ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BusCarga.ds.Clone()
                    Exit Function
                End If

                Act = txtNombre.Text.Trim.Replace("'", "''")


                ' The CheckState enum stored as an integer: Unchecked is 0, Checked is 1 and
                ' Indeterminate is 2.
                status = chkActivo.CheckState

                If opcion = True Then
                    'Inserta nuevo
                    strSql = "INSERT INTO CAT_ACTIVIDADVULNERABLE(ACTIVIDAD,ESTATUS) "
                    strSql = strSql + " VALUES ('" & Act & "', " & status & ")"

                Else
                    'Edita
                    strSql = "UPDATE CAT_ACTIVIDADVULNERABLE SET ACTIVIDAD ='" & Act & "',"
                    strSql = strSql + "ESTATUS = " & status & " WHERE IDACTIVIDAD =" & idName
                End If

                cat.sbGuardaModifica(strSql)

                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing before the reload disables the inputs again and puts the mode back to
                ' update, while the grid shows the saved row.
                Call Limpiar()
                Call llenarGrid()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The early exit for a duplicate is the only path that returns False; a failed validation
        ' or an exception still ends here with True.
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try

            ' A name made only of spaces counts as empty.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

End Class
