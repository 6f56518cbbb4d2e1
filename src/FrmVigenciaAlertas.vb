''' <summary>
''' Chooses which list of alert deadlines to open: frmVigenciaCon with 0 (operations with
''' transaction) or 1 (without transaction).
''' </summary>
Public Class FrmVigenciaAlertas

    Private Sub btnConTransaccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConTransaccion.Click
        Abrir(0)
    End Sub

    Private Sub btnSinTransaccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSinTransaccion.Click
        Abrir(1)
    End Sub

    Private Sub Abrir(ByVal Opcion As Integer)
        Dim f As New frmVigenciaCon(Opcion)
        f.Show()
        Me.Close()
    End Sub
End Class
