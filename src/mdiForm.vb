<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class mdiForm
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each menu field is declared WithEvents, so methods marked Handles with its name receive its
    ''' events, and assigning another item to the field moves those handlers to the new item.
    ''' </summary>
    Friend WithEvents mnuSectoresEco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInusualSnT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreocupantesnT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreocupanteConT As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend scope lets any code in the same assembly read or replace this status label, not only
    ''' the form itself.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' From here the type is unqualified, which compiles only while System.Windows.Forms is
    ''' imported at project level, since this file has no Imports statement.
    ''' </summary>
    Friend WithEvents mnuControlAcceso As ToolStripMenuItem
    Friend WithEvents mnuCuentasUSD As ToolStripMenuItem
    Friend WithEvents mnuPropositoCuenta As ToolStripMenuItem
    Friend WithEvents mnuRelacion As ToolStripMenuItem
    Friend WithEvents mnuRazonesCuentaUSD As ToolStripMenuItem
    Friend WithEvents mnuRazonesUsoUSDMexico As ToolStripMenuItem
    Friend WithEvents mnuListaSPID As ToolStripMenuItem
    Friend WithEvents mnuLocalidad As ToolStripMenuItem
    Friend WithEvents mnuVigenciaAlertas As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents mnuParamsgen As ToolStripMenuItem
    Friend WithEvents mnuObjCta As ToolStripMenuItem
    Friend WithEvents mnuParamsMR As ToolStripMenuItem
    Friend WithEvents mnuEBR As ToolStripMenuItem
    Friend WithEvents mnuNacionalidad As ToolStripMenuItem
    Friend WithEvents mnuCiudadOperacion As ToolStripMenuItem
    Friend WithEvents mnuRiesgoPPE As ToolStripMenuItem
    Friend WithEvents mnuCatsEBR As ToolStripMenuItem
    Friend WithEvents mnuEstatusCta As ToolStripMenuItem
    Friend WithEvents mnuReporteJ13 As ToolStripMenuItem
    Friend WithEvents mnuReporteJ14 As ToolStripMenuItem
    Friend WithEvents mnuPerfilCta As ToolStripMenuItem
    ''' <summary>
    ''' Like every field above, this holds Nothing until an item is assigned, so code that uses it
    ''' must run after assignment.
    ''' </summary>
    Friend WithEvents mnuParamsPerfilCta As ToolStripMenuItem

    ' Declaración de variables
    Public iTimeout As Integer  'Cantidad de minutos para el control del timeout

End Class
