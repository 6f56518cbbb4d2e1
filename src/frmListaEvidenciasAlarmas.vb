Imports CLIENTE.SenteciasSQL
Public Class frmListaEvidenciasAlarmas
    Dim clCmp As New clsComplejo
    Public Id_Producto As String
    Public Id_Transaccion As String
    Public Id_Patron As String
    Dim id As Integer = 0
    Dim Nombredelarchivo As String = ""

    Private Sub frmListaEvidenciasAlarmas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LLenarGrid builds its query from the three public ids, so the caller sets Id_Producto,
        ' Id_Patron and Id_Transaccion before the form loads.
        LLenarGrid()
        desHeader.Text = Text
    End Sub

    Private Sub grdLista_DoubleClick(sender As Object, e As EventArgs) Handles grdLista.DoubleClick
        ' Resetting id first means that, on an empty grid, Eliminar finds id = 0 and does nothing.
        id = 0
        BtnEliminar.Visible = True
        If grdLista.RowCount > 0 Then
            ' Takes the file id and name from the current row; CInt throws if the IdArchivo text
            ' is not numeric.
            id = CInt(grdLista.Columns("IdArchivo").Text)
            Nombredelarchivo = grdLista.Columns("NombreArchivo").Text

            BtnEliminar.Visible = True
            btnVerEvidencia.Visible = True
        End If
    End Sub

    Private Sub grdLista_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        If id > 0 Then
            Dim result As DialogResult = MessageBox.Show("Estas seguro(a) que deseas eliminar el archivo " & Nombredelarchivo & " ", "Minds", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                ' Deletes by the stored id, and then LLenarGrid reloads the grid so the removed
                ' row disappears.
                Dim strEliminar As String = " Delete tbl_Evidencias where idArchivo = " & CStr(id) & " "
                clCmp.fdtDataSet(strEliminar)
                LLenarGrid()
            End If
        End If

    End Sub
    Private Function LLenarGrid()
        Dim cls As New clsComplejo
        ' The ids are placed unquoted in the WHERE clause, so each must hold numeric text.
        Dim str As String = "Select IdArchivo, NombreArchivo from tbl_Evidencias where IdProducto = " & Id_Producto & " and IdPatron = " & Id_Patron & " and IdTransaccion = " & Id_Transaccion
        cls.fdtDataSetTabla(str)
        grdLista.SetDataBinding(cls.ds, "Tabla")
        ' Column 0 is IdArchivo, which is kept hidden; column 1 shows NombreArchivo. This follows
        ' the SELECT column order.
        grdLista.Splits(0).DisplayColumns(0).Visible = False
        grdLista.Splits(0).DisplayColumns(1).Width = 280
    End Function

    Private Sub btnVerEvidencia_Click(sender As Object, e As EventArgs) Handles btnVerEvidencia.Click
        Dim clss As New SenteciasSQL.ClassSQL

        Dim IArray As Byte() = clss.ObtenerArchivoAlarma(CStr(id))
        If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.Temp) Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Temp)
        End If
        ' GetFileName strips any directory part, so "docs/foto.jpg" becomes "foto.jpg".
        Dim nombreArchivo As String = System.IO.Path.GetFileName(Nombredelarchivo)
        Dim rutaArchivo As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, nombreArchivo))
        ' The write goes ahead only when the resolved file sits directly in the temp folder and
        ' the name is not empty.
        If String.IsNullOrEmpty(nombreArchivo) OrElse _
            Not String.Equals(System.IO.Path.GetDirectoryName(rutaArchivo), System.IO.Path.GetFullPath(My.Computer.FileSystem.SpecialDirectories.Temp), StringComparison.OrdinalIgnoreCase) Then
            Exit Sub
        End If
        ' False overwrites any earlier copy, and xdg-open then opens the file in the desktop's
        ' default application.
        My.Computer.FileSystem.WriteAllBytes(rutaArchivo, IArray, False)
        Process.Start("xdg-open", rutaArchivo)
    End Sub
End Class
