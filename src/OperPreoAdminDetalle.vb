''' <summary>
''' Additional data of one worrying operation, opened from ReporteOperPreo with the operation's
''' reference, transaction, product, alarm type and mode: the description (Nota) and reason (Razon)
''' of its alarm in TransaccionReporte.
''' </summary>
Public Class OperPreoAdminDetalle
    ''' <summary>
    ''' The keys the form was opened with; Comando reads three of them as command parameters.
    ''' </summary>
    Private NumeroReferencia As String
    Private IdTransaccion, IdProducto, IdTipoAlarma, Modo As Integer

    ''' <summary>
    ''' The fields must be assigned before the query below, because Comando takes its parameters
    ''' from them; an unassigned one would bind 0.
    ''' </summary>
    Public Sub New(ByVal numRef As String, ByVal idTran As Integer, ByVal idProd As Integer, ByVal idTipoAlarma As Integer, ByVal modo As Integer)
        InitializeComponent()
        NumeroReferencia = numRef
        IdTransaccion = idTran
        IdProducto = idProd
        Me.IdTipoAlarma = idTipoAlarma
        Me.Modo = modo
        txtReferencia.Text = numRef
        txtTransaccion.Text = idTran
        Dim t As New DataTable
        ' The LEFT JOIN keeps the product and alarm-type row when no alarm exists yet, so Nota and
        ' Razon come back as DBNull and ToString leaves the boxes empty; an unknown product or
        ' alarm type gives no row, and all three boxes stay blank.
        Call New SqlClient.SqlDataAdapter(Comando("SELECT p.ALIAS, a.Alarma, t.Nota, t.Razon FROM cat_producto p JOIN CAT_TIPO_ALARMA a ON a.IdTipoAlarma = @Alarma LEFT JOIN TransaccionReporte t ON t.IdTransaccion = @Transaccion AND t.IdProducto = p.idproducto AND t.IdTipoAlarma = a.IdTipoAlarma WHERE p.idproducto = @Producto")).Fill(t)
        If t.Rows.Count > 0 Then
            ' For example, alias "VIDA" and alarm "INUSUAL" give "VIDA / INUSUAL".
            txtProducto.Text = t.Rows(0)("ALIAS") & " / " & t.Rows(0)("Alarma")
            txtDescripcion.Text = t.Rows(0)("Nota").ToString
            txtRazon.Text = t.Rows(0)("Razon").ToString
        End If
    End Sub

    ''' <summary>A command on a new connection with the operation's keys as parameters.</summary>
    Private Function Comando(ByVal sql As String) As SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand(sql, New SqlClient.SqlConnection(dmModulo.strConnection))
        cmd.Parameters.AddWithValue("@Transaccion", IdTransaccion)
        cmd.Parameters.AddWithValue("@Producto", IdProducto)
        cmd.Parameters.AddWithValue("@Alarma", IdTipoAlarma)
        Return cmd
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' This only updates: when the operation has no alarm of this type, no row changes and
        ' nothing is inserted, yet the message below still shows.
        Dim cmd As SqlClient.SqlCommand = Comando("UPDATE TransaccionReporte SET Nota = @Nota, Razon = @Razon WHERE IdTransaccion = @Transaccion AND IdProducto = @Producto AND IdTipoAlarma = @Alarma")
        cmd.Parameters.AddWithValue("@Nota", txtDescripcion.Text)
        cmd.Parameters.AddWithValue("@Razon", txtRazon.Text)
        Using cmd.Connection
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        End Using
        MessageBox.Show("Datos adicionales guardados", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
