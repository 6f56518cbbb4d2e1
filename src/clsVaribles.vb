''' <summary>
''' Values the forms hand to one another. All fields are Shared: a New instance sees the same
''' values, and the project imports this class, so the forms also use them unqualified.
''' </summary>
Public Class clsVaribles
    ''' <summary>Only its ConnectionString is used; CadenaConexion fills it.</summary>
    Public Shared Conexion As New SqlClient.SqlConnection
    Public Shared varUsuario As Integer
    ''' <summary>Demo mode; never set, so always False.</summary>
    Public Shared lbDemo As Boolean
    Public Shared liPerfilB As Integer
    ''' <summary>The alarm being worked on. Strings: the group close appends "7 , 9 , ".</summary>
    Public Shared Id_Transaccion As String
    Public Shared Id_Producto As String
    Public Shared Id_SubProducto As String
    Public Shared Id_Patron As String
    Public Shared Id_EstatusTransaccion As String
    Public Shared No_Referencia As String
    Public Shared Nombre As String
    Public Shared ReportadoPor As String
    ''' <summary>The operation of OperPreoAdmin.</summary>
    Public Shared idproducto As Object
    Public Shared idtransaccion As Object
    Public Shared idCuenta As Object
    Public Shared numCuenta As String
    Public Shared lnidTranPreo As Long
    Public Shared lnidFunPreo As Long
    Public Shared lsValAnt As String
    Public Shared varProceso As String
    Public Shared VarSQL As String
End Class
