''' <summary>
''' Runs the sign-in's stored procedures: Count counts the rows of spsql's result into Datos; Lee
''' leaves dtReader on the first row (its connection closes with the reader).
''' </summary>
Public Class Command
    Public spsql As String
    Public Datos As Integer
    Public dtReader As SqlClient.SqlDataReader

    Public Sub Count(ByVal sql As String)
        Datos = New clsComplejo().fdtDataSet(sql).Tables(0).Rows.Count
    End Sub

    Public Sub Lee(ByVal sql As String)
        Dim cnx As New SqlClient.SqlConnection(dmModulo.strConnection)
        cnx.Open()
        dtReader = New SqlClient.SqlCommand(sql, cnx).ExecuteReader(CommandBehavior.CloseConnection)
        dtReader.Read()
    End Sub
End Class
