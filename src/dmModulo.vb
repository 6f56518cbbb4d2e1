''' <summary>
''' Process-wide connection state and the names the forms use without a qualifier.
''' </summary>
Public Module dmModulo
    ''' <summary>The connection string every query uses; CadenaConexion fills it at sign-in.</summary>
    Public strConnection As String = ""
    ''' <summary>True once the sign-in has opened SqlConnection.</summary>
    Public Conexion As Boolean
    Public SqlConnection As New SqlClient.SqlConnection

    Public strCon As String = ""
    ''' <summary>Server and database of the connection, shown on the status bar.</summary>
    Public _Servidor As String = ""
    Public _DB As String = ""

    Public VarPerfil As Integer
    Public VarProcesoOK As Boolean
    Public lnInusual As Integer
    ''' <summary>Set by FrmBuscaListas: the client chosen.</summary>
    Public lsClienteNombre As String = ""
    Public lsClienteNombreT As String = ""
    ''' <summary>The operation FrmNewInsuales hands to FRCalificacion.</summary>
    Public varTransaccion As String = ""
    Public varFecha As Date
    Public strProdFraccionada As String = ""
    Public Finicio As Date
    Public Ffin As Date

    ''' <summary>
    ''' Reads the connection settings from the registry (application "MIndsAgro", section
    ''' "Conexion") and builds the connection string.
    ''' </summary>
    Public Sub LEE()
        CadenaConexion(GetSetting("MIndsAgro", "Conexion", "TipoServidorMD", ""), GetSetting("MIndsAgro", "Conexion", "Servidor", ""), GetSetting("MIndsAgro", "Conexion", "BaseDatos", ""), GetSetting("MIndsAgro", "Conexion", "Usuario", ""), GetSetting("MIndsAgro", "Conexion", "Password", ""))
    End Sub

    ''' <summary>
    ''' Builds a SQL Server login connection string into strConnection, strCon and
    ''' clsVaribles.Conexion. The keywords keep this order: the main window's status bar shows
    ''' segments 0, 1 and 3 (server, database, user). tipoServidor names the kind of server; only
    ''' SQL Server is used.
    ''' </summary>
    Public Sub CadenaConexion(ByVal tipoServidor As String, ByVal servidor As String, ByVal baseDatos As String, ByVal usuario As String, ByVal password As String)
        strConnection = "Data Source=" & servidor & ";Initial Catalog=" & baseDatos & ";Persist Security Info=False;User ID=" & usuario & ";Password=" & password
        strCon = strConnection
        clsVaribles.Conexion.ConnectionString = strConnection
        _Servidor = servidor
        _DB = baseDatos
    End Sub
End Module
