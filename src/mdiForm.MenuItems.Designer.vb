Partial Class mdiForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ConfiguracionClavesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbralesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorminaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperacionesInusualesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevaInusalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatronesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerfilTransaccionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IngresosDepositosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuncionariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcedentesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ACMensualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcumuladoMensualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferenciaInternacionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteUSDEfectivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequesDeCajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rep6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ReportesAnom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcesoHit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatrones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MantenimientoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActividadVulnerable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConcepto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDestinoRecurso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFuenteIngreso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIdentificacion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInstrumento As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTipoTransferencia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuParentesco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcedenciaRecurso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTipoCuenta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTipoDomicilio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEstructuraCorp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTipoPersona As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiguraLegal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSucursales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrupoRiesgo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAvisos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAsesorias As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIntercambioDeInformación As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCASFIM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLocalidad2 As System.Windows.Forms.ToolStripMenuItem

End Class
