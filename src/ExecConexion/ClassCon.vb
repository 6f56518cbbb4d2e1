Namespace ExecConexion
Partial Public Class clsComplejo
    Public Indice As Integer
    Public cnString As String
    Public lsSQL As String
    ''' <summary>
    ''' One connection per instance, used by this instance's methods.
    ''' </summary>
    Public cn As New SqlClient.SqlConnection

    Public Sub ConectaBD(Optional ByVal sAmbienteConexion As String = "")
        Try
            ' Only a closed connection gets a new string from LeeEditorRegistro for the given
            ' environment and is opened; any other state is left as is, and errors are shown, then
            ' rethrown.
            If cn.State = ConnectionState.Closed Then
                Dim oRegistray As New LeeEditorRegistro
                Dim strcn As String
                strcn = oRegistray.cad(sAmbienteConexion)
                cn.ConnectionString = strcn
                cn.Open()
            End If
        Catch ex As Exception
            MessageBox.Show("error en ClsComplejo; ConectaBD: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw

        End Try

    End Sub

    Public Sub sbCierraCn()
        cn.Close()
    End Sub

End Class
End Namespace
