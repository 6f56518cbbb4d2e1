''' <summary>
''' Additional data of one worrying operation, opened from ReporteOperPreo with the operation's
''' reference, transaction, product, alarm type and mode.
''' </summary>
Public Class OperPreoAdminDetalle
    Private NumeroReferencia As String
    Private IdTransaccion, IdProducto, IdTipoAlarma, Modo As Integer

    Public Sub New(ByVal numRef As String, ByVal idTran As Integer, ByVal idProd As Integer, ByVal idTipoAlarma As Integer, ByVal modo As Integer)
        InitializeComponent()
        NumeroReferencia = numRef
        IdTransaccion = idTran
        IdProducto = idProd
        Me.IdTipoAlarma = idTipoAlarma
        Me.Modo = modo
        txtReferencia.Text = numRef
        txtTransaccion.Text = idTran
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
