Namespace ExecConexion
''' <summary>
''' The database helper: runs the callers' SQL over dmModulo.strConnection (filled at sign-in).
''' Each call opens its own connection and closes it; cn serves only ConectaBD's callers.
''' Errors are not caught here: they reach the caller, whose own Try shows them.
''' </summary>
Partial Public Class clsComplejo
    ''' <summary>Result of the last fdtDataSet/fdtDataSetTabla; an empty DataSet at first.</summary>
    Public ds As New DataSet
    ''' <summary>Result of the last fdtDataTable.</summary>
    Public dt As DataTable
    Public Shared TipoReporte As Integer

    ''' <summary>Fills a new ds; several result sets become Table, Table1, ...</summary>
    Public Function fdtDataSet(ByVal sql As String) As DataSet
        Return Llena(sql, "Table")
    End Function

    ''' <summary>As fdtDataSet, with the first table named "Tabla".</summary>
    Public Function fdtDataSetTabla(ByVal sql As String) As DataSet
        Return Llena(sql, "Tabla")
    End Function

    Public Function fdtDataSetTablaESP(ByVal sql As String) As DataSet
        Return Llena(sql, "Tabla")
    End Function

    Public Function fdtDataTable(ByVal sql As String) As DataTable
        dt = New DataTable
        Using da As New SqlClient.SqlDataAdapter(sql, dmModulo.strConnection)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>True when the query returns rows (left in ds).</summary>
    Public Function BuscaDatos(ByVal sql As String) As Boolean
        Return fdtDataSet(sql).Tables(0).Rows.Count > 0
    End Function

    ''' <summary>The first value of SELECT campo FROM tabla WHERE condicion, or Nothing.</summary>
    Public Function BuscaValores(ByVal campo As String, ByVal tabla As String, ByVal condicion As String) As Object
        Return Ejecuta(New SqlClient.SqlCommand("SELECT " & campo & " FROM " & tabla & " WHERE " & condicion), True)
    End Function

    Public Sub sbGuardaModifica(ByVal sql As String)
        Ejecuta(New SqlClient.SqlCommand(sql), False)
    End Sub

    ''' <summary>Runs a statement; ds is left as it was.</summary>
    Public Sub sbInserta(ByVal sql As String)
        Ejecuta(New SqlClient.SqlCommand(sql), False)
    End Sub

    Public Sub sbModifica2(ByVal sql As String)
        Ejecuta(New SqlClient.SqlCommand(sql), False)
    End Sub

    ''' <summary>Runs a statement; returns "" or the error's text.</summary>
    Public Function fnInserta(ByVal sql As String) As String
        Try
            Ejecuta(New SqlClient.SqlCommand(sql), False)
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Binds the result to the list: ValueMember "clave", DisplayMember "nombre".</summary>
    Public Sub sbLlenaCombo(ByVal sql As String, ByVal combo As ListControl)
        fdtDataSet(sql)
        combo.DisplayMember = "nombre"
        combo.ValueMember = "clave"
        combo.DataSource = ds.Tables(0)
    End Sub

    Public Sub sbLlenaCombo1(ByVal sql As String, ByVal combo As ComboBox)
        sbLlenaCombo(sql, combo)
    End Sub

    Public Sub sbLlenaLista(ByVal sql As String, ByVal lista As CheckedListBox)
        sbLlenaCombo(sql, lista)
    End Sub

    Public Sub ColsGridAutosize(ByVal grid As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        For Each col As C1.Win.C1TrueDBGrid.C1DisplayColumn In grid.Splits(0).DisplayColumns
            col.AutoSize()
        Next
    End Sub

    ''' <summary>Hides the column of ds.Tables(0) from the grids bound to it.</summary>
    Public Sub OcultarColumna(ByVal nombre As String)
        ds.Tables(0).Columns(nombre).ColumnMapping = MappingType.Hidden
    End Sub

    ''' <summary>"YYYYMMDD" gives yyyyMMdd, "YYMM" yyMM (any case); other formats as ClassMyUtils.</summary>
    Public Function ObtenFecha(ByVal fecha As Date, ByVal formato As String) As String
        Select Case UCase(formato)
            Case "YYYYMMDD" : Return Format(fecha, "yyyyMMdd")
            Case "YYMM" : Return Format(fecha, "yyMM")
        End Select
        Return New ClassMyUtils().ObtenFecha(fecha, formato)
    End Function

    Private Function Llena(ByVal sql As String, ByVal tabla As String) As DataSet
        ds = New DataSet
        Using da As New SqlClient.SqlDataAdapter(sql, dmModulo.strConnection)
            da.Fill(ds, tabla)
        End Using
        Return ds
    End Function

    ''' <summary>Runs cmd on a connection of its own: the scalar, or the rows affected.</summary>
    Protected Function Ejecuta(ByVal cmd As SqlClient.SqlCommand, ByVal escalar As Boolean) As Object
        Using cnx As New SqlClient.SqlConnection(dmModulo.strConnection)
            cmd.Connection = cnx
            cnx.Open()
            If escalar Then Return cmd.ExecuteScalar()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function
End Class
End Namespace
