Imports System.Data.SqlClient
''' <summary>
''' Change of the signed-in user's password (Login.NombreUsuario), asked for by Login when it is
''' about to expire or has expired. The current password must match; the new one is stored in
''' the form Registro.Encripta gives it, and FCambioPassword takes the date of the change.
''' </summary>
Public Class CambioPassword

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtNueva.Text = "" Or txtNueva.Text <> txtConfirma.Text Then
            MessageBox.Show("La nueva contraseña y su confirmación no coinciden.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Using cn As New SqlConnection(dmModulo.strConnection)
                Dim cmd As New SqlCommand("UPDATE Usuario SET Password = @Nueva, FCambioPassword = @Fecha WHERE Usuario = @Usuario AND Password = @Actual", cn)
                cmd.Parameters.AddWithValue("@Nueva", Registro.Encripta(txtNueva.Text))
                cmd.Parameters.AddWithValue("@Fecha", Now)
                cmd.Parameters.AddWithValue("@Usuario", Login.NombreUsuario)
                cmd.Parameters.AddWithValue("@Actual", Registro.Encripta(txtActual.Text))
                cn.Open()
                If cmd.ExecuteNonQuery() = 0 Then
                    MessageBox.Show("La contraseña actual no es correcta.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End Using
            MessageBox.Show("Operacion Satisfactoria", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
