''' <summary>
''' Alarm detail of an operation without transaction, opened from frmVigenciaCon, which sets
''' Nombre, No_Referencia, Id_Transaccion (the alarm's idSinTransaccion) and Id_EstatusTransaccion
''' before showing it: Guardar saves the alarm's note, reason and status in OperacionesSinTran.
''' </summary>
Public Class DetallesSin

    Private Sub DetallesSin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNombre.Text = Nombre
        txtReferencia.Text = No_Referencia
        Dim c As New clsComplejo
        c.sbLlenaCombo("spLlenaComboEstatusTransacciones", cmbEstatus)
        cmbEstatus.SelectedValue = CInt(clsVaribles.Id_EstatusTransaccion)
        Dim t As New DataTable
        Call New SqlClient.SqlDataAdapter(Comando("SELECT Nota, Razon FROM OperacionesSinTran WHERE idSinTransaccion = @Id")).Fill(t)
        If t.Rows.Count > 0 Then
            txtNota.Text = t.Rows(0)("Nota").ToString
            txtRazon.Text = t.Rows(0)("Razon").ToString
        End If
    End Sub

    ''' <summary>A command on a new connection with the alarm's id as @Id.</summary>
    Private Function Comando(ByVal sql As String) As SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand(sql, New SqlClient.SqlConnection(dmModulo.strConnection))
        cmd.Parameters.AddWithValue("@Id", CLng(clsVaribles.Id_Transaccion))
        Return cmd
    End Function

    ''' <summary>As Detalles: an empty reason is refused.</summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If txtRazon.Text = "" Then
            MessageBox.Show("Debe de indicar una razón por la que esta guardando la alarma", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim cmd As SqlClient.SqlCommand = Comando("UPDATE OperacionesSinTran SET Nota = @Nota, Razon = @Razon, IdEstatusTransaccion = @Estatus WHERE idSinTransaccion = @Id")
        cmd.Parameters.AddWithValue("@Nota", txtNota.Text)
        cmd.Parameters.AddWithValue("@Razon", txtRazon.Text)
        cmd.Parameters.AddWithValue("@Estatus", cmbEstatus.SelectedValue)
        Using cmd.Connection
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        End Using
        MessageBox.Show("Actualización Realizada", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
