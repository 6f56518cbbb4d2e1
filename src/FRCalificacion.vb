''' <summary>
''' Qualifies as unusual the operation double-clicked in FrmNewInsuales, which sets Nombre,
''' No_Referencia, varTransaccion and varFecha before showing it.
''' </summary>
Public Class FRCalificacion

    Private Sub FRCalificacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtReferencia.Text = No_Referencia
        txtTransaccion.Text = varTransaccion
        txtFecha.Text = varFecha
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
