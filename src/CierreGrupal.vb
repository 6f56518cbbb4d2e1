''' <summary>
''' Closes at once the alarms selected in frmVigenciaCon: ListaTransacciones is their list as text
''' ("12; 15; "), arreglo holds transaction, product and pattern of each, one row per alarm (the
''' rows after the last are empty). Each alarm of TransaccionReporte gets the one description
''' (Nota), reason and the status CERRADO (4).
''' </summary>
Public Class CierreGrupal
    Public ListaTransacciones As String
    Public arreglo As String(,)

    Private Sub CierreGrupal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTransacciones.Text = ListaTransacciones
        Dim c As New clsComplejo
        c.sbLlenaCombo("SELECT IdEstatusAlarma AS clave, EstatusAlarma AS nombre FROM CAT_ESTATUSALARMA WHERE IdEstatusAlarma = 4", cmbEstatus)
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim cmd As New SqlClient.SqlCommand("UPDATE TransaccionReporte SET Nota = @Nota, Razon = @Razon, IdEstatusAlarma = @Estatus WHERE IdTransaccion = @Transaccion AND IdProducto = @Producto AND IdPatron = @Patron", New SqlClient.SqlConnection(dmModulo.strConnection))
        cmd.Parameters.AddWithValue("@Nota", txtNota.Text)
        cmd.Parameters.AddWithValue("@Razon", txtRazon.Text)
        cmd.Parameters.AddWithValue("@Estatus", cmbEstatus.SelectedValue)
        cmd.Parameters.AddWithValue("@Transaccion", 0L)
        cmd.Parameters.AddWithValue("@Producto", 0)
        cmd.Parameters.AddWithValue("@Patron", 0)
        Using cmd.Connection
            cmd.Connection.Open()
            For i As Integer = 0 To arreglo.GetUpperBound(0)
                If arreglo(i, 0) Is Nothing Then Exit For
                cmd.Parameters("@Transaccion").Value = CLng(arreglo(i, 0))
                cmd.Parameters("@Producto").Value = CInt(arreglo(i, 1))
                cmd.Parameters("@Patron").Value = CInt(arreglo(i, 2))
                cmd.ExecuteNonQuery()
            Next
        End Using
        MessageBox.Show("Alarmas cerradas: " & ListaTransacciones, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
