Namespace SenteciasSQL
''' <summary>
''' clsComplejo's queries (fdtDataSet, ds, BuscaDatos, BuscaValores) plus the evidence files of an
''' alarm, kept in tbl_Evidencias.
''' </summary>
Public Class ClassSQL
    Inherits clsComplejo

    ''' <summary>Stores a file for the alarm; True when the row was written.</summary>
    Public Function IngresaArchivoAlarma(ByVal idProducto As Long, ByVal idPatron As Long, ByVal idTransaccion As Long, ByVal nombreArchivo As String, ByVal archivo As Byte()) As Boolean
        Dim cmd As New SqlClient.SqlCommand("INSERT INTO tbl_Evidencias (IdProducto, IdPatron, IdTransaccion, NombreArchivo, Archivo) VALUES (@IdProducto, @IdPatron, @IdTransaccion, @NombreArchivo, @Archivo)")
        cmd.Parameters.AddWithValue("@IdProducto", idProducto)
        cmd.Parameters.AddWithValue("@IdPatron", idPatron)
        cmd.Parameters.AddWithValue("@IdTransaccion", idTransaccion)
        cmd.Parameters.AddWithValue("@NombreArchivo", nombreArchivo)
        cmd.Parameters.AddWithValue("@Archivo", archivo)
        Return Ejecuta(cmd, False) = 1
    End Function

    ''' <summary>The bytes of a stored file, or Nothing when no file has that id.</summary>
    Public Function ObtenerArchivoAlarma(ByVal idArchivo As Long) As Byte()
        Dim cmd As New SqlClient.SqlCommand("SELECT Archivo FROM tbl_Evidencias WHERE IdArchivo = @IdArchivo")
        cmd.Parameters.AddWithValue("@IdArchivo", idArchivo)
        Return Ejecuta(cmd, True)
    End Function
End Class
End Namespace
