' Test helper: the connection the program reads at sign-in (the registry values start.sh writes), and
' SQL with parameters (@p0, @p1...) to arrange and check a job's data.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Bd
    Public Sub Conecta()
        If dmModulo.strConnection = "" Then dmModulo.LEE()
    End Sub

    Private Function Comando(cn As SqlClient.SqlConnection, sql As String, p As Object()) As SqlClient.SqlCommand
        Dim cmd As New SqlClient.SqlCommand(sql, cn)
        For i = 0 To p.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(p(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Public Function Tabla(sql As String, ParamArray p As Object()) As DataTable
        Conecta()
        Using cn As New SqlClient.SqlConnection(dmModulo.strConnection)
            Dim t As New DataTable
            Call New SqlClient.SqlDataAdapter(Comando(cn, sql, p)).Fill(t)
            Return t
        End Using
    End Function

    Public Function Valor(sql As String, ParamArray p As Object()) As Object
        Dim t = Tabla(sql, p)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Public Sub Ejecuta(sql As String, ParamArray p As Object())
        Conecta()
        Using cn As New SqlClient.SqlConnection(dmModulo.strConnection)
            cn.Open()
            Comando(cn, sql, p).ExecuteNonQuery()
        End Using
    End Sub
End Module
