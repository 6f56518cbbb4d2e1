' Opens the application's catalog, parameter and report windows from this MDI frame's menu, with
' one Click handler per menu item. Most handlers first pass a form name string to estaAbieta. If
' that returns True, they either bring the open window to the front through Application.OpenForms
' or just return, so repeated clicks do not stack copies. Forms given MdiParent = Me open as
' children inside the frame, and the others open as independent top-level windows. A few handlers
' skip the check, one opens its form modally, and one also writes lnInusual.
Partial Public Class mdiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reuse-or-activate pattern starts here. A new instance is built only when estaAbieta
    ''' reports no open copy. This form gets no MdiParent, so it opens as a free top-level window
    ''' outside the frame.
    ''' </summary>
    Private Sub ReporteUSDEfectivoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReporteUSDEfectivoToolStripMenuItem.Click

        ' The string must equal the Name that Application.OpenForms will find, because the Else
        ' branch looks the form up by exactly this key.
        If Not Me.estaAbieta("frmDolaresEfectivo") Then
            Dim forma As New frmDolaresEfectivo
            forma.Text = "Dolares en Efectivo"
            forma.Show()
        Else
            ' OpenForms returns Nothing when no open form has this name. This branch therefore
            ' relies on estaAbieta returning True only while such a window exists; Activate then
            ' focuses that copy instead of creating a second one.
            Application.OpenForms("frmDolaresEfectivo").Activate()
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only for events attached by AddHandler or
    ''' designer hookup code. The method name by itself binds it to nothing.
    ''' </summary>
    Private Sub AcurdoDeTransfernciaDeInformacionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not Me.estaAbieta("frmAcuerdoTransfeInfo") Then
            Dim forma As New frmAcuerdoTransfeInfo
            ' Setting MdiParent confines the window to this frame's client area. The frame must be
            ' an MDI container, or the assignment throws ArgumentException.
            forma.MdiParent = Me
            ' The caption is set in code after construction, so it replaces any designer-set title
            ' for this instance.
            forma.Text = "Acuerdo de Transferencia de Información"
            forma.Show()
        Else
            Application.OpenForms("frmAcuerdoTransfeInfo").Activate()
        End If

    End Sub

    Private Sub TransfernciaDeInformacionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not Me.estaAbieta("frmTransferenciaInfo") Then
            Dim forma As New frmTransferenciaInfo
            forma.MdiParent = Me
            forma.Text = "Transferencia de Información"
            forma.Show()
        Else
            Application.OpenForms("frmTransferenciaInfo").Activate()
        End If

    End Sub

    Private Sub ChequesDeCajaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChequesDeCajaToolStripMenuItem.Click

        ' Traced: on the first click estaAbieta("frmChequeCaja") is False, so a child is created
        ' and shown. On the second click it is True, so Activate runs on that same child.
        If Not Me.estaAbieta("frmChequeCaja") Then
            Dim forma As New frmChequeCaja
            forma.MdiParent = Me
            forma.Text = "Cheques de Caja"
            forma.Show()
        Else
            Application.OpenForms("frmChequeCaja").Activate()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as above. The window title is fixed here, not taken from the menu item text.
    ''' </summary>
    Private Sub Rep6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rep6ToolStripMenuItem.Click

        If Not Me.estaAbieta("frmRep6") Then
            Dim forma As New frmRep6
            forma.MdiParent = Me
            forma.Text = "Reporte Seis"
            forma.Show()
        Else
            Application.OpenForms("frmRep6").Activate()
        End If

    End Sub

    Private Sub ReportesAnónimosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        ' An already open copy is left where it is. The click returns without activating it, so
        ' the window is not brought forward.
        If Me.estaAbieta("FrmRepAnonimo") Then
            Exit Sub
        End If
        Dim f As New FrmRepAnonimo
        f.MdiParent = Me
        f.Show()

    End Sub

    ''' <summary>
    ''' This body matches ReportesAnónimosToolStripMenuItem_Click and checks the same name.
    ''' Whichever path opens FrmRepAnonimo first, the other then finds it open and does nothing.
    ''' </summary>
    Private Sub mnu_ReportesAnom_Click(sender As System.Object, e As System.EventArgs) Handles mnu_ReportesAnom.Click
        If Me.estaAbieta("FrmRepAnonimo") Then
            Exit Sub
        End If
        Dim f As New FrmRepAnonimo
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this method to mnuProcesoHit.Click. Renaming
    ''' the method keeps the binding, but renaming the control requires editing this clause.
    ''' </summary>
    Private Sub ProcesoHITToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuProcesoHit.Click
        ' This is the single-line If form of the early exit used elsewhere, with the same effect.
        If Me.estaAbieta("FrmProcesoHit") Then Exit Sub
        Dim f As New FrmProcesoHit
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub PatronesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPatrones.Click
        If Me.estaAbieta("frmPatrones") Then Exit Sub
        Dim f As New frmPatrones
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub mnuActividadVulnerable_Click(sender As System.Object, e As System.EventArgs) Handles mnuActividadVulnerable.Click

        ' From here the catalog forms get no MdiParent. They open as top-level windows that can
        ' move outside the frame and are not part of its child-window list.
        If Me.estaAbieta("frmActividadVulnerable") Then
            Exit Sub
        End If
        Dim f As New frmActividadVulnerable
        ' Show is modeless and returns at once. The new form stays alive after the local variable
        ' goes out of scope.
        f.Show()

    End Sub

    Private Sub mnuConcepto_Click(sender As System.Object, e As System.EventArgs) Handles mnuConcepto.Click
        If Me.estaAbieta("frmConcepto") Then
            Exit Sub
        End If
        Dim f As New frmConcepto
        f.Show()
    End Sub

    Private Sub DestinoRecursoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuDestinoRecurso.Click
        If Me.estaAbieta("frmDestinoRecurso") Then
            Exit Sub
        End If
        Dim f As New frmDestinoRecurso
        f.Show()
    End Sub

    Private Sub mnuFuenteIngreso_Click(sender As System.Object, e As System.EventArgs) Handles mnuFuenteIngreso.Click
        If Me.estaAbieta("frmFuenteIngreso") Then
            Exit Sub
        End If
        Dim f As New frmFuenteIngreso
        f.Show()
    End Sub

    Private Sub mnuIdentificacion_Click(sender As System.Object, e As System.EventArgs) Handles mnuIdentificacion.Click
        If Me.estaAbieta("frmIdentificacion") Then
            Exit Sub
        End If
        Dim f As New frmIdentificacion
        f.Show()
    End Sub

    Private Sub mnuInstrumento_Click(sender As System.Object, e As System.EventArgs) Handles mnuInstrumento.Click
        If Me.estaAbieta("frmInstrumento") Then
            Exit Sub
        End If
        Dim f As New frmInstrumento
        f.Show()
    End Sub

    Private Sub mnuTipoTransferencia_Click(sender As System.Object, e As System.EventArgs) Handles mnuTipoTransferencia.Click
        If Me.estaAbieta("frmTipoTransferencia") Then
            Exit Sub
        End If
        Dim f As New frmTipoTransferencia
        f.Show()
    End Sub

    Private Sub ParentescoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuParentesco.Click
        If Me.estaAbieta("frmParentesco") Then
            Exit Sub
        End If
        Dim f As New frmParentesco
        f.Show()
    End Sub

    Private Sub mnuProcedenciaRecurso_Click(sender As System.Object, e As System.EventArgs) Handles mnuProcedenciaRecurso.Click
        If Me.estaAbieta("frmProcedenciaRecurso") Then
            Exit Sub
        End If
        Dim f As New frmProcedenciaRecurso
        f.Show()
    End Sub


    Private Sub mnuTipoCuenta_Click(sender As System.Object, e As System.EventArgs) Handles mnuTipoCuenta.Click
        If Me.estaAbieta("frmTipoCuenta") Then
            Exit Sub
        End If
        Dim f As New frmTipoCuenta
        f.Show()
    End Sub

    Private Sub mnuTipoDomicilio_Click(sender As System.Object, e As System.EventArgs) Handles mnuTipoDomicilio.Click
        If Me.estaAbieta("frmTipoDomicilio") Then
            Exit Sub
        End If
        Dim f As New frmTipoDomicilio
        f.Show()
    End Sub

    Private Sub EstructuraCorpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuEstructuraCorp.Click
        If Me.estaAbieta("frmEstructuraCorp") Then
            Exit Sub
        End If
        Dim f As New frmEstructuraCorp
        f.Show()
    End Sub

    Private Sub TipoPersonaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuTipoPersona.Click
        If Me.estaAbieta("frmTipoPersona") Then
            Exit Sub
        End If
        Dim f As New frmTipoPersona
        f.Show()
    End Sub


    Private Sub mnuFiguraLegal_Click(sender As System.Object, e As System.EventArgs) Handles mnuFiguraLegal.Click
        If Me.estaAbieta("frmFiguraLegal") Then
            Exit Sub
        End If
        Dim f As New frmFiguraLegal
        f.Show()
    End Sub

    Private Sub SucursalesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuSucursales.Click
        If Me.estaAbieta("frmSucursal") Then
            Exit Sub
        End If
        Dim f As New frmSucursal
        f.Show()
    End Sub

    Private Sub GrupoRiesgoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuGrupoRiesgo.Click
        If Me.estaAbieta("frmGrupoRiesgo") Then
            Exit Sub
        End If
        Dim f As New frmGrupoRiesgo
        f.Show()
    End Sub

    Private Sub AvisosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAvisos.Click

        If Me.estaAbieta("FrmAvisos") Then
            Exit Sub
        End If
        Dim f As New FrmAvisos
        f.Show()

    End Sub

    ''' <summary>
    ''' This method is bound to mnuAsesorias and opens FrmReporteAsesorias, whatever its name
    ''' suggests.
    ''' </summary>
    Private Sub mnuInformes_Click(sender As System.Object, e As System.EventArgs) Handles mnuAsesorias.Click

        If Me.estaAbieta("FrmReporteAsesorias") Then
            Exit Sub
        End If

        Dim frm As New FrmReporteAsesorias
        frm.Show()


    End Sub

    Private Sub mnuIntercambioDeInformación_Click(sender As System.Object, e As System.EventArgs) Handles mnuIntercambioDeInformación.Click
        If Me.estaAbieta("FrmRepInterExt") Then Exit Sub
        Dim frm As New FrmRepInterExt
        frm.Show()
    End Sub

    Private Sub mnuCASFIM_Click(sender As System.Object, e As System.EventArgs) Handles mnuCASFIM.Click
        If Me.estaAbieta("frmCASFIM") Then
            Exit Sub
        End If
        Dim f As New frmCASFIM
        f.Show()
    End Sub

    ''' <summary>
    ''' Both this handler (mnuLocalidad2) and mnuLocalidad1_Click check and open frmLocalidad.
    ''' Either menu entry therefore leaves at most one copy opened through these handlers.
    ''' </summary>
    Private Sub LocalidadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuLocalidad2.Click
        If Me.estaAbieta("frmLocalidad") Then
            Exit Sub
        End If
        Dim f As New frmLocalidad
        f.Show()
    End Sub

    Private Sub mnuSectoresEco_Click(sender As System.Object, e As System.EventArgs) Handles mnuSectoresEco.Click
        If Me.estaAbieta("frmSectorEconomico") Then
            Exit Sub
        End If
        Dim f As New frmSectorEconomico
        ' This catalog form, unlike its neighbours, is placed inside the frame as a child.
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub mnuInusualSnT_Click(sender As System.Object, e As System.EventArgs) Handles mnuInusualSnT.Click
        ' There is no estaAbieta check here. Each click builds and shows another OperInuSinTran
        ' child, so several copies can be open at once.
        Dim f As New OperInuSinTran
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub mnuPreocupanteConT_Click(sender As System.Object, e As System.EventArgs) Handles mnuPreocupanteConT.Click

        ' This report opens as a top-level window. An existing copy is activated rather than
        ' duplicated.
        If Not Me.estaAbieta("ReporteOperPreo") Then
            Dim forma As New ReporteOperPreo
            forma.Text = "Reporte de Operaciones Preocupantes con Transacción"
            forma.Show()
            ' The value is assigned after Show, which raises the form's Load event before
            ' returning. Code running in that Load therefore still sees the previous value of
            ' lnInusual. The Else branch leaves the value unchanged when an existing window is
            ' reactivated.
            lnInusual = 13
        Else
            Application.OpenForms("ReporteOperPreo").Activate()
        End If

    End Sub

    Private Sub mnuPreocupantesnT_Click(sender As System.Object, e As System.EventArgs) Handles mnuPreocupantesnT.Click

        Dim forma As New OperPreoSinTran
        ' ShowDialog blocks this handler until the dialog closes and disables the application's
        ' other windows meanwhile. That is why no open check is needed: the menu cannot be clicked
        ' again while the dialog is up.
        forma.ShowDialog()

    End Sub

    Private Sub mnuControlAcceso_Click(sender As System.Object, e As System.EventArgs) Handles mnuControlAcceso.Click
        If Me.estaAbieta("frmAccesoControl") Then
            Exit Sub
        End If
        Dim f As New frmAccesoControl
        f.Show()
    End Sub

    ''' <summary>
    ''' The method name differs from the bound control mnuCuentasUSD, so search by the Handles
    ''' clause when tracing a menu entry.
    ''' </summary>
    Private Sub CuentasUSDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuCuentasUSD.Click
        If Me.estaAbieta("frmCuentasUSD") Then
            Exit Sub
        End If
        Dim f As New frmCuentasUSD
        f.Show()
    End Sub

    Private Sub mnuPropositoCuenta_Click(sender As System.Object, e As System.EventArgs) Handles mnuPropositoCuenta.Click
        If Me.estaAbieta("frmPropositoCuenta") Then
            Exit Sub
        End If
        Dim f As New frmPropositoCuenta
        f.Show()
    End Sub

    Private Sub mnuRelacion_Click(sender As System.Object, e As System.EventArgs) Handles mnuRelacion.Click
        If Me.estaAbieta("frmRelacionCuenta") Then
            Exit Sub
        End If
        Dim f As New frmRelacionCuenta
        f.Show()
    End Sub

    Private Sub mnuRazonesCuentaUSD_Click(sender As System.Object, e As System.EventArgs) Handles mnuRazonesCuentaUSD.Click
        If Me.estaAbieta("frmRazonesCuentaUSD") Then
            Exit Sub
        End If
        Dim f As New frmRazonesCuentaUSD
        f.Show()
    End Sub

    Private Sub mnuRazonesUsoUSDMexico_Click(sender As System.Object, e As System.EventArgs) Handles mnuRazonesUsoUSDMexico.Click
        If Me.estaAbieta("frmRazonesUSDMX") Then
            Exit Sub
        End If
        Dim f As New frmRazonesUSDMX
        f.Show()
    End Sub

    Private Sub mnuListaSPID_Click(sender As System.Object, e As System.EventArgs) Handles mnuListaSPID.Click
        If Me.estaAbieta("frmListaRSPID") Then
            Exit Sub
        End If
        Dim f As New frmListaRSPID
        f.Show()
    End Sub

    ''' <summary>
    ''' This handler shares the frmLocalidad check with LocalidadToolStripMenuItem_Click.
    ''' </summary>
    Private Sub mnuLocalidad1_Click(sender As System.Object, e As System.EventArgs) Handles mnuLocalidad.Click
        If Me.estaAbieta("frmLocalidad") Then
            Exit Sub
        End If
        Dim f As New frmLocalidad
        f.Show()
    End Sub

    ''' <summary>
    ''' This handler is bound to OperacionesInusualesToolStripMenuItem1 and has no open check. Every
    ''' click creates another top-level RepOpInusuales window.
    ''' </summary>
    Private Sub TodosLosProductosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OperacionesInusualesToolStripMenuItem1.Click
        Dim f As New RepOpInusuales
        f.Show()
    End Sub

    Private Sub mnuVigenciaAlertas_Click(sender As System.Object, e As System.EventArgs) Handles mnuVigenciaAlertas.Click

        If Me.estaAbieta("FrmVigenciaAlertas") Then
            Exit Sub
        End If
        Dim f As New FrmVigenciaAlertas
        f.Show()

    End Sub

    Private Sub mnuParamsgen_Click(sender As System.Object, e As System.EventArgs) Handles mnuParamsgen.Click

        ' The parameter and EBR forms from here to the end all open as children of the frame after
        ' the early-exit check.
        If Me.estaAbieta("frmParamsGral") Then
            Exit Sub
        End If
        Dim f As New frmParamsGral
        ' Because it is a child, this window is clipped to the frame and appears in the frame's
        ' MDI child collection.
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuObjCta_Click(sender As System.Object, e As System.EventArgs) Handles mnuObjCta.Click
        If Me.estaAbieta("frmObjCuenta") Then
            Exit Sub
        End If
        Dim f As New frmObjCuenta
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub mnuParamsMR_Click(sender As System.Object, e As System.EventArgs) Handles mnuParamsMR.Click

        If Me.estaAbieta("frmParametrosMR") Then
            Exit Sub
        End If
        Dim f As New frmParametrosMR
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuEBR_Click(sender As System.Object, e As System.EventArgs) Handles mnuEBR.Click

        ' As in the other early-exit handlers, clicking while frmEBR is open does nothing visible.
        If Me.estaAbieta("frmEBR") Then
            Exit Sub
        End If
        Dim f As New frmEBR
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuNacionalidad_Click(sender As System.Object, e As System.EventArgs) Handles mnuNacionalidad.Click

        If Me.estaAbieta("frmNacionalidad") Then
            Exit Sub
        End If
        Dim f As New frmNacionalidad
        f.MdiParent = Me
        f.Show()

    End Sub


    Private Sub mnuCiudadOperacion_Click(sender As System.Object, e As System.EventArgs) Handles mnuCiudadOperacion.Click

        If Me.estaAbieta("frmCiudadOperacion") Then
            Exit Sub
        End If
        Dim f As New frmCiudadOperacion
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuRiesgoPPE_Click(sender As System.Object, e As System.EventArgs) Handles mnuRiesgoPPE.Click

        If Me.estaAbieta("frmRiesgoPPE") Then
            Exit Sub
        End If
        Dim f As New frmRiesgoPPE
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuCatsEBR_Click(sender As System.Object, e As System.EventArgs) Handles mnuCatsEBR.Click

        If Me.estaAbieta("frmCatEBR") Then
            Exit Sub
        End If
        Dim f As New frmCatEBR
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuEstatusCta_Click(sender As System.Object, e As System.EventArgs) Handles mnuEstatusCta.Click

        If Me.estaAbieta("frmEstatusCuenta") Then
            Exit Sub
        End If
        Dim f As New frmEstatusCuenta
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuReporteJ13_Click(sender As System.Object, e As System.EventArgs) Handles mnuReporteJ13.Click

        ' The J13 and J14 reports each check their own name. Opening one does not block the other,
        ' so both can be open side by side.
        If Me.estaAbieta("frmReporteJ13") Then
            Exit Sub
        End If
        Dim f As New frmReporteJ13
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuReporteJ14_Click(sender As System.Object, e As System.EventArgs) Handles mnuReporteJ14.Click

        If Me.estaAbieta("frmReporteJ14") Then
            Exit Sub
        End If
        Dim f As New frmReporteJ14
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuPerfilCta_Click(sender As System.Object, e As System.EventArgs) Handles mnuPerfilCta.Click

        ' frmPerfilCta and frmParamsPerfilCta are separate names, so the profile view and its
        ' parameters can be open together.
        If Me.estaAbieta("frmPerfilCta") Then
            Exit Sub
        End If
        Dim f As New frmPerfilCta
        f.MdiParent = Me
        f.Show()

    End Sub

    Private Sub mnuParamsPerfilCta_Click(sender As System.Object, e As System.EventArgs) Handles mnuParamsPerfilCta.Click

        If Me.estaAbieta("frmParamsPerfilCta") Then
            Exit Sub
        End If
        ' The frame must remain an MDI container for this assignment, and for every other
        ' MdiParent = Me in this class, to succeed.
        Dim f As New frmParamsPerfilCta
        f.MdiParent = Me
        f.Show()

    End Sub
End Class
