''' <summary>
''' Closes at once the alarms selected in frmVigenciaCon: ListaTransacciones is their list as text
''' ("12; 15; "), arreglo holds transaction, product and pattern of each, one row per alarm.
''' </summary>
Public Class CierreGrupal
    Public ListaTransacciones As String
    Public arreglo As String(,)

    Private Sub CierreGrupal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTransacciones.Text = ListaTransacciones
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
