''' <summary>
''' Accounts related to the account that OperPreoAdmin puts in txtNumCuenta.
''' </summary>
Public Class FrmCuentasRelacionadas

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
