''' <summary>
''' Alarm detail of an operation without transaction, opened from frmVigenciaCon, which sets
''' Nombre, No_Referencia, Id_Transaccion and Id_EstatusTransaccion before showing it.
''' </summary>
Public Class DetallesSin

    Private Sub DetallesSin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtReferencia.Text = No_Referencia
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
