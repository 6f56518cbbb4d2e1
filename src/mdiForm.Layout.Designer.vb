Partial Class mdiForm

    'Creates the main window: the menu (every item named as the permission walk in mdiForm.2.vb
    'expects, grouped as Permiso groups its check boxes) and the status bar.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("Seguridad") With {.Name = "ToolStripMenuItem1"}
        Me.UsuarioMenu = New System.Windows.Forms.ToolStripMenuItem("Usuarios") With {.Name = "UsuarioMenu"}
        Me.PerfilesMenu = New System.Windows.Forms.ToolStripMenuItem("Perfiles") With {.Name = "PerfilesMenu"}
        Me.AuditoriaMenu = New System.Windows.Forms.ToolStripMenuItem("Auditoría") With {.Name = "AuditoriaMenu"}
        Me.ConfiguracionClavesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Configuración Claves") With {.Name = "ConfiguracionClavesToolStripMenuItem"}
        Me.mnuControlAcceso = New System.Windows.Forms.ToolStripMenuItem("Control de Accesos") With {.Name = "mnuControlAcceso"}
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem("Actualizadores") With {.Name = "ToolStripMenuItem2"}
        Me.ParametrosDeGrupoMenu = New System.Windows.Forms.ToolStripMenuItem("Parámetros de Grupo") With {.Name = "ParametrosDeGrupoMenu"}
        Me.TipoCambioMenu = New System.Windows.Forms.ToolStripMenuItem("Tipo de Cambio") With {.Name = "TipoCambioMenu"}
        Me.AsignacionDeGruposMenu = New System.Windows.Forms.ToolStripMenuItem("Asignación de Grupos") With {.Name = "AsignacionDeGruposMenu"}
        Me.RazonesMenu = New System.Windows.Forms.ToolStripMenuItem("Razones de Cierre de Alarmas") With {.Name = "RazonesMenu"}
        Me.mnuParamsgen = New System.Windows.Forms.ToolStripMenuItem("Parámetros Generales") With {.Name = "mnuParamsgen"}
        Me.mnuParamsPerfilCta = New System.Windows.Forms.ToolStripMenuItem("Parámetros Reporte Perfil de la Cuenta") With {.Name = "mnuParamsPerfilCta"}
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem("Catálogos") With {.Name = "ToolStripMenuItem3"}
        Me.OficialesMenuI = New System.Windows.Forms.ToolStripMenuItem("Oficiales") With {.Name = "OficialesMenuI"}
        Me.ActividadEconomicaMenu = New System.Windows.Forms.ToolStripMenuItem("Actividad Económica") With {.Name = "ActividadEconomicaMenu"}
        Me.InstitucionFinancieraMenu = New System.Windows.Forms.ToolStripMenuItem("Institución Financiera") With {.Name = "InstitucionFinancieraMenu"}
        Me.TipoOperacionMenu = New System.Windows.Forms.ToolStripMenuItem("Tipo Operación") With {.Name = "TipoOperacionMenu"}
        Me.InstrumentoMonetarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Instrumento Monetario") With {.Name = "InstrumentoMonetarioToolStripMenuItem"}
        Me.MonedaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Moneda") With {.Name = "MonedaToolStripMenuItem"}
        Me.ConfiguracionMenu = New System.Windows.Forms.ToolStripMenuItem("Configuración") With {.Name = "ConfiguracionMenu"}
        Me.PaisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("País") With {.Name = "PaisToolStripMenuItem"}
        Me.EstadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Estado") With {.Name = "EstadoToolStripMenuItem"}
        Me.MunicipioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Municipio") With {.Name = "MunicipioToolStripMenuItem"}
        Me.OrganismosInternacionalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Organismos Internacionales") With {.Name = "OrganismosInternacionalesToolStripMenuItem"}
        Me.InstitucionalesMenu = New System.Windows.Forms.ToolStripMenuItem("Institucionales") With {.Name = "InstitucionalesMenu"}
        Me.ProductosMenu = New System.Windows.Forms.ToolStripMenuItem("Productos") With {.Name = "ProductosMenu"}
        Me.SubProductosMenu = New System.Windows.Forms.ToolStripMenuItem("SubProductos") With {.Name = "SubProductosMenu"}
        Me.MantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Mantenimiento") With {.Name = "MantenimientoToolStripMenuItem"}
        Me.FuncionariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Funcionarios") With {.Name = "FuncionariosToolStripMenuItem"}
        Me.CanalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Canales") With {.Name = "CanalesToolStripMenuItem"}
        Me.AgentesMenu = New System.Windows.Forms.ToolStripMenuItem("Agentes") With {.Name = "AgentesMenu"}
        Me.mnuLocalidad = New System.Windows.Forms.ToolStripMenuItem("Localidad") With {.Name = "mnuLocalidad"}
        Me.mnuActividadVulnerable = New System.Windows.Forms.ToolStripMenuItem("Actividad Vulnerable") With {.Name = "mnuActividadVulnerable"}
        Me.mnuConcepto = New System.Windows.Forms.ToolStripMenuItem("Concepto") With {.Name = "mnuConcepto"}
        Me.mnuDestinoRecurso = New System.Windows.Forms.ToolStripMenuItem("Destino Recurso") With {.Name = "mnuDestinoRecurso"}
        Me.mnuFuenteIngreso = New System.Windows.Forms.ToolStripMenuItem("Fuente Ingreso") With {.Name = "mnuFuenteIngreso"}
        Me.mnuIdentificacion = New System.Windows.Forms.ToolStripMenuItem("Identificación") With {.Name = "mnuIdentificacion"}
        Me.mnuInstrumento = New System.Windows.Forms.ToolStripMenuItem("Instrumento") With {.Name = "mnuInstrumento"}
        Me.mnuTipoTransferencia = New System.Windows.Forms.ToolStripMenuItem("Tipo Transferencia") With {.Name = "mnuTipoTransferencia"}
        Me.mnuParentesco = New System.Windows.Forms.ToolStripMenuItem("Parentesco") With {.Name = "mnuParentesco"}
        Me.mnuProcedenciaRecurso = New System.Windows.Forms.ToolStripMenuItem("Origen Recurso") With {.Name = "mnuProcedenciaRecurso"}
        Me.mnuTipoCuenta = New System.Windows.Forms.ToolStripMenuItem("Tipo Cuenta") With {.Name = "mnuTipoCuenta"}
        Me.mnuTipoDomicilio = New System.Windows.Forms.ToolStripMenuItem("Tipo Domicilio") With {.Name = "mnuTipoDomicilio"}
        Me.mnuEstructuraCorp = New System.Windows.Forms.ToolStripMenuItem("Estructura Corp") With {.Name = "mnuEstructuraCorp"}
        Me.mnuTipoPersona = New System.Windows.Forms.ToolStripMenuItem("Tipo Persona") With {.Name = "mnuTipoPersona"}
        Me.mnuFiguraLegal = New System.Windows.Forms.ToolStripMenuItem("Figura Legal") With {.Name = "mnuFiguraLegal"}
        Me.mnuSucursales = New System.Windows.Forms.ToolStripMenuItem("Sucursales") With {.Name = "mnuSucursales"}
        Me.mnuGrupoRiesgo = New System.Windows.Forms.ToolStripMenuItem("Grupo de Monitoreo") With {.Name = "mnuGrupoRiesgo"}
        Me.mnuCASFIM = New System.Windows.Forms.ToolStripMenuItem("CASFIM") With {.Name = "mnuCASFIM"}
        Me.mnuLocalidad2 = New System.Windows.Forms.ToolStripMenuItem("Localidad") With {.Name = "mnuLocalidad2"}
        Me.mnuSectoresEco = New System.Windows.Forms.ToolStripMenuItem("Sectores Económicos") With {.Name = "mnuSectoresEco"}
        Me.mnuPatrones = New System.Windows.Forms.ToolStripMenuItem("Patrones") With {.Name = "mnuPatrones"}
        Me.mnuCuentasUSD = New System.Windows.Forms.ToolStripMenuItem("Cuentas USD") With {.Name = "mnuCuentasUSD"}
        Me.mnuPropositoCuenta = New System.Windows.Forms.ToolStripMenuItem("Tipo de Servicio") With {.Name = "mnuPropositoCuenta"}
        Me.mnuRelacion = New System.Windows.Forms.ToolStripMenuItem("Relación Cuenta") With {.Name = "mnuRelacion"}
        Me.mnuRazonesCuentaUSD = New System.Windows.Forms.ToolStripMenuItem("Razones Cuenta USD") With {.Name = "mnuRazonesCuentaUSD"}
        Me.mnuRazonesUsoUSDMexico = New System.Windows.Forms.ToolStripMenuItem("Razones Uso USD México") With {.Name = "mnuRazonesUsoUSDMexico"}
        Me.mnuObjCta = New System.Windows.Forms.ToolStripMenuItem("Objeto de la Cuenta") With {.Name = "mnuObjCta"}
        Me.mnuNacionalidad = New System.Windows.Forms.ToolStripMenuItem("Nacionalidad") With {.Name = "mnuNacionalidad"}
        Me.mnuCiudadOperacion = New System.Windows.Forms.ToolStripMenuItem("Ciudad de Operación") With {.Name = "mnuCiudadOperacion"}
        Me.mnuRiesgoPPE = New System.Windows.Forms.ToolStripMenuItem("Riesgo PPE") With {.Name = "mnuRiesgoPPE"}
        Me.mnuCatsEBR = New System.Windows.Forms.ToolStripMenuItem("Catalogos EBR") With {.Name = "mnuCatsEBR"}
        Me.mnuEstatusCta = New System.Windows.Forms.ToolStripMenuItem("Estatus de la Cuenta") With {.Name = "mnuEstatusCta"}
        Me.mnuPerfilCta = New System.Windows.Forms.ToolStripMenuItem("Perfil de la Cuenta") With {.Name = "mnuPerfilCta"}
        Me.mnuParamsMR = New System.Windows.Forms.ToolStripMenuItem("Parametros Modelo Riesgo") With {.Name = "mnuParamsMR"}
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem("Listas Negras") With {.Name = "ToolStripMenuItem4"}
        Me.PersonasBoletinadasMenu = New System.Windows.Forms.ToolStripMenuItem("Búsqueda") With {.Name = "PersonasBoletinadasMenu"}
        Me.ClientesBoletinadosMenu = New System.Windows.Forms.ToolStripMenuItem("Coincidencias Detectadas") With {.Name = "ClientesBoletinadosMenu"}
        Me.PersonaslMenu = New System.Windows.Forms.ToolStripMenuItem("Personas") With {.Name = "PersonaslMenu"}
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Clientes") With {.Name = "ClientesToolStripMenuItem"}
        Me.PaisesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Países Boletinados") With {.Name = "PaisesToolStripMenuItem"}
        Me.mnuListaSPID = New System.Windows.Forms.ToolStripMenuItem("SPID") With {.Name = "mnuListaSPID"}
        Me.InusualesMenu = New System.Windows.Forms.ToolStripMenuItem("Inusuales") With {.Name = "InusualesMenu"}
        Me.NuevaInusalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Nueva Inusual") With {.Name = "NuevaInusalToolStripMenuItem"}
        Me.OperacionesInusualesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("Todos los Productos") With {.Name = "OperacionesInusualesToolStripMenuItem1"}
        Me.mnuInusualSnT = New System.Windows.Forms.ToolStripMenuItem("Inusuales Conductuales") With {.Name = "mnuInusualSnT"}
        Me.ReportesMenu = New System.Windows.Forms.ToolStripMenuItem("Reportes") With {.Name = "ReportesMenu"}
        Me.GeneracionArchivosSITIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Generación Archivos SITI") With {.Name = "GeneracionArchivosSITIToolStripMenuItem"}
        Me.CNFSMenu = New System.Windows.Forms.ToolStripMenuItem("CNBV") With {.Name = "CNFSMenu"}
        Me.TransaccionesMenuT = New System.Windows.Forms.ToolStripMenuItem("Transacciones") With {.Name = "TransaccionesMenuT"}
        Me.InusualesFraccionadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Inusuales Fraccionadas") With {.Name = "InusualesFraccionadasToolStripMenuItem"}
        Me.PreocupantesMenu = New System.Windows.Forms.ToolStripMenuItem("Preocupantes") With {.Name = "PreocupantesMenu"}
        Me.mnuPreocupanteConT = New System.Windows.Forms.ToolStripMenuItem("Preocupantes Con Transacción") With {.Name = "mnuPreocupanteConT"}
        Me.mnuPreocupantesnT = New System.Windows.Forms.ToolStripMenuItem("Preocupantes Sin Transacción") With {.Name = "mnuPreocupantesnT"}
        Me.RelevantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Relevantes") With {.Name = "RelevantesToolStripMenuItem"}
        Me.DorminaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Cuentas Dormidas") With {.Name = "DorminaToolStripMenuItem"}
        Me.PerfilTransaccionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Alarmas Perfil Transaccional") With {.Name = "PerfilTransaccionalToolStripMenuItem"}
        Me.PatronesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Estatus de Patrones") With {.Name = "PatronesToolStripMenuItem"}
        Me.UmbralesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Umbrales") With {.Name = "UmbralesToolStripMenuItem"}
        Me.IngresosDepositosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Ingresos/Depósitos") With {.Name = "IngresosDepositosToolStripMenuItem"}
        Me.ExcedentesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Excedentes") With {.Name = "ExcedentesToolStripMenuItem"}
        Me.AcumuladoMensualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Acumulado Mensual") With {.Name = "AcumuladoMensualToolStripMenuItem"}
        Me.TransferenciaInternacionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Transferencia Internacional de Fondos") With {.Name = "TransferenciaInternacionalToolStripMenuItem"}
        Me.ReporteUSDEfectivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Dólares en Efectivo") With {.Name = "ReporteUSDEfectivoToolStripMenuItem"}
        Me.ChequesDeCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Cheques de Caja") With {.Name = "ChequesDeCajaToolStripMenuItem"}
        Me.Rep6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Reporte Seis") With {.Name = "Rep6ToolStripMenuItem"}
        Me.mnu_ReportesAnom = New System.Windows.Forms.ToolStripMenuItem("Reportes Anónimos") With {.Name = "mnu_ReportesAnom"}
        Me.mnuAvisos = New System.Windows.Forms.ToolStripMenuItem("Avisos") With {.Name = "mnuAvisos"}
        Me.mnuAsesorias = New System.Windows.Forms.ToolStripMenuItem("Alarmas Asesorías") With {.Name = "mnuAsesorias"}
        Me.mnuIntercambioDeInformación = New System.Windows.Forms.ToolStripMenuItem("Intercambio de información") With {.Name = "mnuIntercambioDeInformación"}
        Me.mnuVigenciaAlertas = New System.Windows.Forms.ToolStripMenuItem("Vigencia de Alertas") With {.Name = "mnuVigenciaAlertas"}
        Me.mnuEBR = New System.Windows.Forms.ToolStripMenuItem("EBR") With {.Name = "mnuEBR"}
        Me.mnuReporteJ13 = New System.Windows.Forms.ToolStripMenuItem("Reporte J13") With {.Name = "mnuReporteJ13"}
        Me.mnuReporteJ14 = New System.Windows.Forms.ToolStripMenuItem("Reporte J14") With {.Name = "mnuReporteJ14"}
        Me.ACMensualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("AC Mensual") With {.Name = "ACMensualToolStripMenuItem"}
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem("Otros") With {.Name = "ToolStripMenuItem6"}
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem("KYC") With {.Name = "ToolStripMenuItem5"}
        Me.ClientesSinKYCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Clientes sin KYC") With {.Name = "ClientesSinKYCToolStripMenuItem"}
        Me.AlarmasKYCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Alarmas KYC") With {.Name = "AlarmasKYCToolStripMenuItem"}
        Me.mnuProcesoHit = New System.Windows.Forms.ToolStripMenuItem("ProcesoHIT") With {.Name = "mnuProcesoHit"}
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Acerca de") With {.Name = "AcercaDeToolStripMenuItem"}
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Salir") With {.Name = "SalirToolStripMenuItem"}
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "ToolStripStatusLabel1"}
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "ToolStripStatusLabel2"}
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "ToolStripStatusLabel3"}
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.InusualesMenu, Me.ReportesMenu, Me.ToolStripMenuItem5, Me.mnuProcesoHit, Me.AcercaDeToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsuarioMenu, Me.PerfilesMenu, Me.AuditoriaMenu, Me.ConfiguracionClavesToolStripMenuItem, Me.mnuControlAcceso})
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParametrosDeGrupoMenu, Me.TipoCambioMenu, Me.AsignacionDeGruposMenu, Me.RazonesMenu, Me.mnuParamsgen, Me.mnuParamsPerfilCta})
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OficialesMenuI, Me.ConfiguracionMenu, Me.InstitucionalesMenu, Me.MantenimientoToolStripMenuItem, Me.mnuActividadVulnerable, Me.mnuConcepto, Me.mnuDestinoRecurso, Me.mnuFuenteIngreso, Me.mnuIdentificacion, Me.mnuInstrumento, Me.mnuTipoTransferencia, Me.mnuParentesco, Me.mnuProcedenciaRecurso, Me.mnuTipoCuenta, Me.mnuTipoDomicilio, Me.mnuEstructuraCorp, Me.mnuTipoPersona, Me.mnuFiguraLegal, Me.mnuSucursales, Me.mnuGrupoRiesgo, Me.mnuCASFIM, Me.mnuLocalidad2, Me.mnuSectoresEco, Me.mnuPatrones, Me.mnuCuentasUSD, Me.mnuPropositoCuenta, Me.mnuRelacion, Me.mnuRazonesCuentaUSD, Me.mnuRazonesUsoUSDMexico, Me.mnuObjCta, Me.mnuNacionalidad, Me.mnuCiudadOperacion, Me.mnuRiesgoPPE, Me.mnuCatsEBR, Me.mnuEstatusCta, Me.mnuPerfilCta, Me.mnuParamsMR})
        Me.OficialesMenuI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActividadEconomicaMenu, Me.InstitucionFinancieraMenu, Me.TipoOperacionMenu, Me.InstrumentoMonetarioToolStripMenuItem, Me.MonedaToolStripMenuItem})
        Me.ConfiguracionMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaisToolStripMenuItem, Me.EstadoToolStripMenuItem, Me.MunicipioToolStripMenuItem, Me.OrganismosInternacionalesToolStripMenuItem})
        Me.InstitucionalesMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductosMenu, Me.SubProductosMenu})
        Me.MantenimientoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuncionariosToolStripMenuItem, Me.CanalesToolStripMenuItem, Me.AgentesMenu, Me.mnuLocalidad})
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PersonasBoletinadasMenu, Me.ClientesBoletinadosMenu, Me.PersonaslMenu, Me.ClientesToolStripMenuItem, Me.PaisesToolStripMenuItem, Me.mnuListaSPID})
        Me.InusualesMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevaInusalToolStripMenuItem, Me.OperacionesInusualesToolStripMenuItem1, Me.mnuInusualSnT})
        Me.ReportesMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneracionArchivosSITIToolStripMenuItem, Me.TransaccionesMenuT, Me.InusualesFraccionadasToolStripMenuItem, Me.PreocupantesMenu, Me.RelevantesToolStripMenuItem, Me.DorminaToolStripMenuItem, Me.PerfilTransaccionalToolStripMenuItem, Me.PatronesToolStripMenuItem, Me.UmbralesToolStripMenuItem, Me.IngresosDepositosToolStripMenuItem, Me.ExcedentesToolStripMenuItem, Me.AcumuladoMensualToolStripMenuItem, Me.TransferenciaInternacionalToolStripMenuItem, Me.ReporteUSDEfectivoToolStripMenuItem, Me.ChequesDeCajaToolStripMenuItem, Me.Rep6ToolStripMenuItem, Me.mnu_ReportesAnom, Me.mnuAvisos, Me.mnuAsesorias, Me.mnuIntercambioDeInformación, Me.mnuVigenciaAlertas, Me.mnuEBR, Me.mnuReporteJ13, Me.mnuReporteJ14, Me.ACMensualToolStripMenuItem, Me.ToolStripMenuItem6})
        Me.GeneracionArchivosSITIToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CNFSMenu})
        Me.PreocupantesMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPreocupanteConT, Me.mnuPreocupantesnT})
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientesSinKYCToolStripMenuItem, Me.AlarmasKYCToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 0
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.TabIndex = 1
        '
        'mdiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "mdiForm"
        Me.Text = "Menú Principal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
