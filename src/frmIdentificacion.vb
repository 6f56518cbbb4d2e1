' Maintains the CAT_IDENTIFICACION catalog: a grid lists every row, and two fields (name and
' active flag) are used to add or edit one row. The flag opcion picks the save mode: Add sets it
' True for an INSERT. Double-click and Edit leave it False for an UPDATE of the row whose id was
' kept in idName. OK validates the name, builds and runs the SQL, then clears the fields and
' reloads the grid.
Option Explicit On 

Public Class frmIdentificacion
    ''' <summary>
    ''' True only between Add and the next Limpiar; Guardar reads it to choose INSERT over UPDATE.
    ''' </summary>
    Dim opcion As Boolean
    Private Sub frmDestinoRecurso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Dim result As Boolean = False
        Try
            ' Limpiar runs before the grid loads, so the form opens with the fields disabled and
            ' in update mode.
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Set even when the Try block threw; errors reach the user only through the message box.
        result = True
        Return result
    End Function
    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            ' Resetting here means any save not preceded by Add is treated as an update.
            opcion = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Id of the last double-clicked row, used in the UPDATE WHERE clause; Limpiar does not reset
    ''' it.
    ''' </summary>
    Dim idName As Integer

    Private Function llenarGrid() As Boolean
        Dim result As Boolean = False
        Try
            Dim clasecat As New ClassCatalogos
            GridMaster.AllowUpdate = False
            clasecat.LlenaGrid("select * from CAT_IDENTIFICACION", Me.GridMaster)
            ' Relies on the query returning at least three columns, read elsewhere as 0 = id, 1 =
            ' name, 2 = active.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Must follow Limpiar, which sets opcion back to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim result As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
    End Sub
    Private Function llenarDatos() As Boolean
        Dim result As Boolean = False
        Try
            idName = GridMaster.Columns(0).Value

            txtNombre.Text = GridMaster.Columns(1).Value
            ' A null active value becomes 0, leaving the box unchecked.
            chkActivo.Checked = IIf(IsDBNull(GridMaster.Columns(2).Value), 0, GridMaster.Columns(2).Value)
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        ' Edit is only enabled after a double-click has loaded a row, so idName already names that
        ' row.
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim result As Boolean = False
        Dim complejo As New clsComplejo
        Try

            If ValidarDatos() Then
                Dim nom, Cadena As String
                Dim valor As Integer

                nom = txtNombre.Text.Trim

                ' CheckState is stored as its integer: 0 unchecked, 1 checked.
                valor = chkActivo.CheckState

                If opcion = True Then
                    Cadena = "INSERT INTO CAT_IDENTIFICACION(Identificacion,Activo) "
                    ' Doubling apostrophes keeps the name inside its quoted literal; for example,
                    ' a'b checked gives VALUES ('a''b', 1).
                    Cadena += " VALUES ('" & nom.Replace("'", "''") & "', " & valor & ")"
                Else
                    Cadena = "UPDATE CAT_IDENTIFICACION SET Identificacion ='" & nom.Replace("'", "''") & "',"
                    ' For example, name x, unchecked, idName 7 gives Identificacion ='x',Activo =
                    ' 0 WHERE IdIdentificacion =7.
                    Cadena += "Activo = " & valor & " WHERE IdIdentificacion =" & idName
                End If
                complejo.sbGuardaModifica(Cadena)
                MessageBox.Show("Operacion Satisfactoria ", "NOVALIS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' After a save the form returns to its initial disabled state, and the grid shows
                ' the stored change.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        result = True
        Return result
    End Function

    Private Function ValidarDatos() As Boolean
        Dim result As Boolean = False
        Try
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "NOVALIS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaves early with result still False, so Guardar skips the save.
                Exit Function
            End If
            result = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return result
    End Function
End Class
