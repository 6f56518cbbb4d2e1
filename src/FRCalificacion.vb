''' <summary>
''' Qualifies as unusual the operation double-clicked in FrmNewInsuales, which sets Nombre,
''' No_Referencia, varTransaccion and varFecha (and idproducto on its search) before showing it:
''' Guardar records it in TransaccionReporte as an alarm of type 2 (INUSUAL) with the pattern
''' 'PATRON NUEVA INUSUAL', or updates that alarm when the operation already has it.
''' </summary>
Public Class FRCalificacion

    Private Sub FRCalificacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtReferencia.Text = No_Referencia
        txtTransaccion.Text = varTransaccion
        txtFecha.Text = varFecha
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Const patron As String = "(SELECT IDPATRON FROM CAT_PATRON WHERE PATRON = 'PATRON NUEVA INUSUAL')"
        Dim cmd As New SqlClient.SqlCommand("UPDATE TransaccionReporte SET Razon = @Razon, Nota = @Nota, b24H = @b24H WHERE IdTransaccion = @Transaccion AND IdProducto = @Producto AND IdTipoAlarma = 2 AND IdPatron = " & patron, New SqlClient.SqlConnection(dmModulo.strConnection))
        cmd.Parameters.AddWithValue("@Transaccion", CLng(varTransaccion))
        cmd.Parameters.AddWithValue("@Producto", CInt(clsVaribles.idproducto))
        cmd.Parameters.AddWithValue("@Fecha", varFecha)
        cmd.Parameters.AddWithValue("@Razon", txtRazon.Text)
        cmd.Parameters.AddWithValue("@Nota", txtNota.Text)
        cmd.Parameters.AddWithValue("@b24H", chk24H.Checked)
        Using cmd.Connection
            cmd.Connection.Open()
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "INSERT INTO TransaccionReporte (IdTransaccion, IdProducto, IdTipoAlarma, IdPatron, IdEstatusAlarma, Fecha, Razon, Nota, FechaDeteccion, b24H) VALUES (@Transaccion, @Producto, 2, " & patron & ", 1, @Fecha, @Razon, @Nota, getdate(), @b24H)"
                cmd.ExecuteNonQuery()
            End If
        End Using
        MessageBox.Show("Operación calificada como inusual", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
