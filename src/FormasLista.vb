' The list forms: each lists, read-only, the records of one table or view of db/ (see
' FrmMasterCatalogo) and names only its query and title.

Public Class UsuarioM : Inherits FrmMasterCatalogo
    ''' <summary>
    ''' Each constructor here runs after FrmMasterCatalogo's own constructor, which has already
    ''' called InitializeComponent and set Name to the class name, so what the body sets overrides
    ''' the base defaults before the form is shown.
    ''' </summary>
    Sub New()
        ' Consulta replaces the base default query on CAT_PAIS, and the base Load passes it to
        ' ClassCatalogos.LlenaGrid, so it must be set here, before Show raises Load. Text is set
        ' after InitializeComponent, so it wins over any title that call gives.
        Consulta = "SELECT * FROM UsuarioPefil" : Text = "Usuarios"
    End Sub
End Class
''' <summary>
''' Name becomes "FRAuditoria" and not the base class's name, so an open auditing list is looked up
''' under its own class name.
''' </summary>
Public Class FRAuditoria : Inherits FrmMasterCatalogo
    Sub New()
        ' SELECT * takes every column in the table's own order, so a column added to AUDITORIA
        ' appears in the grid with no change here.
        Consulta = "SELECT * FROM AUDITORIA" : Text = "Auditoría"
    End Sub
End Class
Public Class FrmPasswConfig : Inherits FrmMasterCatalogo
    Sub New()
        ' The list is read-only, because the base form only loads and shows the rows; password
        ' settings in ConfigPassw are not changed through it.
        Consulta = "SELECT * FROM ConfigPassw" : Text = "Configuración Contraseñas"
    End Sub
End Class
Public Class frmAccesoControl : Inherits FrmMasterCatalogo
    Sub New()
        ' Setting Consulta is the only difference from the other list forms; loading, the grid and
        ' error display all come from FrmMasterCatalogo.
        Consulta = "SELECT * FROM AccesoControl" : Text = "Control de Accesos"
    End Sub
End Class
Public Class frmMyParametroGrupo : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM GRUPOPARAMETRO" : Text = "Parámetros de Grupo"
    End Sub
End Class
Public Class MyAsignaGrupo : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM ASIGNACIONGRUPO" : Text = "Asignación de Grupo"
    End Sub
End Class
Public Class RazonAct : Inherits FrmMasterCatalogo
    Sub New()
        ' The title and the query are independent: here CAT_RAZON is shown as the reasons for
        ' closing alarms, and renaming either one leaves the other as it is.
        Consulta = "SELECT * FROM CAT_RAZON" : Text = "Razones de Cierre de Alarmas"
    End Sub
End Class
Public Class frmParametrosMR : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM PARAMETROSMR" : Text = "Parámetros Modelo de Riesgo"
    End Sub
End Class
Public Class FRMListasR : Inherits FrmMasterCatalogo
    Sub New()
        ' The query has no WHERE, so every row of LISTASRESTRINGIDAS is listed, whatever the title
        ' says about searching.
        Consulta = "SELECT * FROM LISTASRESTRINGIDAS" : Text = "Búsqueda en Listas Restringidas"
    End Sub
End Class
Public Class ClientesBol : Inherits FrmMasterCatalogo
    Sub New()
        ' Like FRMListasR, this returns every row of CLIENTESBOLETINADOS, here under a title
        ' naming clients.
        Consulta = "SELECT * FROM CLIENTESBOLETINADOS" : Text = "Búsqueda en Listas Restringidas Clientes"
    End Sub
End Class
Public Class PaisesBol : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM PAISESBOLETINADOS" : Text = "Países Boletinados"
    End Sub
End Class
Public Class frmListaRSPID : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM LISTASPID" : Text = "Listas Restringidas SPID"
    End Sub
End Class
Public Class FRMyActividad : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM Cat_ActividadEconomica" : Text = "Actividad Económica"
    End Sub
End Class
Public Class FRMyTipoOperacion : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_TIPOOPERACION" : Text = "Tipos de Operación"
    End Sub
End Class
Public Class FRMyInstitucion : Inherits FrmMasterCatalogo
    Sub New()
        ' The mixed case of cat_CASFIM_ext is kept as written; whether its casing matters depends
        ' on the collation of the database.
        Consulta = "SELECT * FROM cat_CASFIM_ext" : Text = "Institución Financiera"
    End Sub
End Class
Public Class FRMyInstrumento : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_INSTRUMENTO" : Text = "Instrumento Monetario"
    End Sub
End Class
Public Class FRMyMoneda : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_MONEDA" : Text = "Monedas"
    End Sub
End Class
Public Class FRMyEstado : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM Cat_Estado" : Text = "Estados"
    End Sub
End Class
Public Class FRMyOrganismo : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_ORGANISMO" : Text = "Organismos Internacionales"
    End Sub
End Class
Public Class FRMyProducto : Inherits FrmMasterCatalogo
    Sub New()
        ' The window is titled "Ramo", while the query reads cat_producto and the form is found by
        ' its class name FRMyProducto.
        Consulta = "SELECT * FROM cat_producto" : Text = "Ramo"
    End Sub
End Class
Public Class FRMySubproducto : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_SUBPRODUCTO" : Text = "Subproductos"
    End Sub
End Class
Public Class FrmCanales : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CANALES" : Text = "Canales"
    End Sub
End Class
Public Class FrmAgentes : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM AGENTES" : Text = "Agentes"
    End Sub
End Class
Public Class frmDestinoRecurso : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_DESTINORECURSO" : Text = "Destino Recurso"
    End Sub
End Class
Public Class frmProcedenciaRecurso : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_PROCEDENCIARECURSO" : Text = "Origen Recurso"
    End Sub
End Class
Public Class frmSucursal : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_SUCURSAL" : Text = "Sucursales"
    End Sub
End Class
Public Class frmPatrones : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CAT_PATRON" : Text = "Patrones"
    End Sub
End Class
Public Class FrTransaccionesXGpo : Inherits FrmMasterCatalogo
    Sub New()
        ' Titled as a transaction report, but like the other list forms it only lists every row of
        ' TRANSACCIONESXGRUPO.
        Consulta = "SELECT * FROM TRANSACCIONESXGRUPO" : Text = "Reporte Transacciones"
    End Sub
End Class
Public Class ReporteRelevantes : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REPORTERELEVANTES" : Text = "Reporte Relevantes"
    End Sub
End Class
Public Class FRAlarmasKYC : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM ALARMASKYC" : Text = "Alarmas Perfil Transaccional"
    End Sub
End Class
Public Class FrmStatusPatrones : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM STATUSPATRONES" : Text = "Estatus de Patrones"
    End Sub
End Class
Public Class FrmUmbral : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM UMBRAL" : Text = "Reporte de Umbrales"
    End Sub
End Class
Public Class FrmIngresosDepositos : Inherits FrmMasterCatalogo
    Sub New()
        ' The slash in the title is part of the window text only; it has no effect on the query.
        Consulta = "SELECT * FROM INGRESOSDEPOSITOS" : Text = "Ingresos/Depósitos"
    End Sub
End Class
Public Class frmExcedentes : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM EXCEDENTES" : Text = "Excedentes"
    End Sub
End Class
Public Class frmAcumuladoCliente : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM ACUMULADOCLIENTE" : Text = "Acumulado Mensual"
    End Sub
End Class
Public Class frmTInternacional : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM TRANSFERENCIAINTERNACIONAL" : Text = "Transferencia Internacional de Fondos"
    End Sub
End Class
Public Class frmDolaresEfectivo : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM DOLARESEFECTIVO" : Text = "Dólares en Efectivo"
    End Sub
End Class
Public Class frmChequeCaja : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM CHEQUECAJA" : Text = "Cheques de Caja"
    End Sub
End Class
Public Class frmRep6 : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REP6" : Text = "Reporte Seis"
    End Sub
End Class
Public Class FrmProcesoHit : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM PROCESOHITLOG" : Text = "Proceso HIT"
    End Sub
End Class
Public Class FrmAvisos : Inherits FrmMasterCatalogo
    Sub New()
        ' AVISOS is read in full each time the form loads, so the grid shows the rows as they were
        ' at opening.
        Consulta = "SELECT * FROM AVISOS" : Text = "Avisos"
    End Sub
End Class
Public Class FrmReporteAsesorias : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM ASESORIAS" : Text = "Alarmas Asesorías"
    End Sub
End Class
Public Class FrmRepInterExt : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM INTERCAMBIOINFORMACION" : Text = "Intercambio de Información"
    End Sub
End Class
Public Class frmReporteJ13 : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REPORTEJ13" : Text = "Reporte J13"
    End Sub
End Class
Public Class frmReporteJ14 : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REPORTEJ14" : Text = "Reporte J14"
    End Sub
End Class
Public Class FrmRepEstadistico : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REPORTEESTADISTICO" : Text = "Reporte Estadístico"
    End Sub
End Class
Public Class frmCatalogos : Inherits FrmMasterCatalogo
    Sub New()
        ' CATALOGOS is listed like any other table; despite the maintenance title, no row can be
        ' edited from here.
        Consulta = "SELECT * FROM CATALOGOS" : Text = "Mantenimiento Catálogos"
    End Sub
End Class
Public Class FrmOficinas : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM OFICINAS" : Text = "Oficinas"
    End Sub
End Class
Public Class FrmDirAgencia : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM DIRAGENCIA" : Text = "Dirección de Agencias"
    End Sub
End Class
Public Class ReporteOperComer : Inherits FrmMasterCatalogo
    Sub New()
        Consulta = "SELECT * FROM REPORTEOPERCOMER" : Text = "Depósitos y Retiros"
    End Sub
End Class
Public Class InusualesDerivados : Inherits FrmMasterCatalogo
    Sub New()
        ' The title "Sociedades de Inversión" does not follow from INUSUALESDERIVADOS; the two are
        ' set separately and each can change alone.
        Consulta = "SELECT * FROM INUSUALESDERIVADOS" : Text = "Sociedades de Inversión"
    End Sub
End Class
Public Class frmHistoricoAlarmas : Inherits FrmMasterCatalogo
    Sub New()
        ' The history lists below each read their own table or view; BT, BI and DIV are separate
        ' queries, not filters over HISTORICOALARMAS, so a change to one does not reach the
        ' others.
        Consulta = "SELECT * FROM HISTORICOALARMAS" : Text = "Histórico de Alarmas"
    End Sub
End Class
Public Class frmHistoricoAlarmasBT : Inherits FrmMasterCatalogo
    Sub New()
        ' Same form as frmHistoricoAlarmas except for the query and title; its Name,
        ' "frmHistoricoAlarmasBT", tells the two apart when open.
        Consulta = "SELECT * FROM HISTORICOALARMASBT" : Text = "Alarmas Inusuales Banca Tradicional"
    End Sub
End Class
Public Class frmHistoricoAlarmasBI : Inherits FrmMasterCatalogo
    Sub New()
        ' Reads HISTORICOALARMASBI in full, with nothing shared with the BT or DIV lists.
        Consulta = "SELECT * FROM HISTORICOALARMASBI" : Text = "Alarmas Inusuales Banca Internacional"
    End Sub
End Class
Public Class frmHistoricoAlarmasDIV : Inherits FrmMasterCatalogo
    Sub New()
        ' Reads HISTORICOALARMASDIV in full, with nothing shared with the BT or BI lists.
        Consulta = "SELECT * FROM HISTORICOALARMASDIV" : Text = "Alarmas Inusuales Divisas"
    End Sub
End Class
Public Class frmMCapitales : Inherits FrmMasterCatalogo
    Sub New()
        ' Columns and their order come from MERCADODECAPITALES itself, since the query names none.
        Consulta = "SELECT * FROM MERCADODECAPITALES" : Text = "Mercado de Capitales"
    End Sub
End Class
Public Class frmAcuerdoTransfeInfo : Inherits FrmMasterCatalogo
    Sub New()
        ' The title is longer than the table name, which is only a short form of it.
        Consulta = "SELECT * FROM ACUERDOTRANSFEINFO" : Text = "Acuerdo de Transferencia de Información"
    End Sub
End Class
Public Class frmTransferenciaInfo : Inherits FrmMasterCatalogo
    Sub New()
        ' A new list form needs only one more class like these: inherit FrmMasterCatalogo and set
        ' Consulta and Text in Sub New, since loading and the grid come from the base.
        Consulta = "SELECT * FROM TRANSFERENCIAINFO" : Text = "Transferencia de Información"
    End Sub
End Class
