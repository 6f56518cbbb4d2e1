' Opens the application's child windows from the main menu and decides which menu entries a user
' may reach. Most click handlers follow one pattern. They call estaAbieta with a form name, and
' when it returns False they create and show a new instance; otherwise they bring the open form
' with that name to the front through Application.OpenForms. Many handlers then store a number in
' lnInusual. Some handlers share one form type, so the first one clicked fixes the window's title,
' MDI parent and stored value. RecorrerNivelesAltos walks the menu tree against a DataSet of
' allowed labels, and SalirdeMinds shuts the process down.
Imports CLIENTE.Parametros


Partial Public Class mdiForm
    Inherits System.Windows.Forms.Form

    Dim liperfil As Integer = 0

    ''' <summary>
    ''' Builds the designer controls first, so MenuStrip1 and every menu item exist before the
    ''' permission walk or any click handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Si ya se encuentra abierta una ventana, no permite inicializarla de nuevo
    Private Sub AutosToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)

        ' The Autos, Daños and Salud handlers all create ReporteOperPreo, so only one such window
        ' exists. If Autos opened it, a later Daños click only activates that window: its title
        ' stays "Reporte Preocupantes Autos" and lnInusual stays 14 rather than becoming 15.
        If estaAbieta("ReporteOperPreo") = False Then
            Dim Dp As New ReporteOperPreo
            ' Setting MdiParent before Show places the window inside this container; handlers that
            ' skip this open a separate top-level window.
            Dp.MdiParent = Me
            Dp.Text = "Reporte Preocupantes Autos"
            Dp.Show()
            ' lnInusual is assigned only after Show returns, so code that runs while Show first
            ' displays the form still sees the previous value; the new number holds for whatever
            ' reads it later.
            lnInusual = 14

        Else
            ' Item finds the form by its Name property, so this string must be the same name
            ' passed to estaAbieta for the lookup to reach the open window.
            Application.OpenForms.Item("ReporteOperPreo").Activate()
        End If
    End Sub

    Private Sub DañosToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("ReporteOperPreo") = False Then
            Dim Dp As New ReporteOperPreo
            Dp.MdiParent = Me
            Dp.Text = "Reporte Preocupantes Daños"
            Dp.Show()
            ' Stored only when this click creates the window; activating an existing report window
            ' leaves lnInusual as it was.
            lnInusual = 15

        Else
            Application.OpenForms.Item("ReporteOperPreo").Activate()
        End If
    End Sub

    Private Sub SaludToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("ReporteOperPreo") = False Then
            Dim Dp As New ReporteOperPreo
            Dp.MdiParent = Me
            Dp.Text = "Reporte Preocupantes Salud"
            Dp.Show()
            ' Same shared window as the other two report handlers; 16 is kept only if this handler
            ' is the one that created it.
            lnInusual = 16

        Else
            Application.OpenForms.Item("ReporteOperPreo").Activate()
        End If
    End Sub

    Private Sub ParametrosDeGrupoMenu_Click(sender As System.Object, e As System.EventArgs) Handles ParametrosDeGrupoMenu.Click
        If estaAbieta("frmMyParametroGrupo") = False Then

            Dim Pr As New frmMyParametroGrupo
            Pr.MdiParent = Me
            Pr.Show()
            ' Administrative and catalogue windows store 0, replacing any report number left by an
            ' earlier click.
            lnInusual = 0

        Else
            Application.OpenForms.Item("frmMyParametroGrupo").Activate()

        End If
    End Sub

    Private Sub TipoCambioMenu_Click(sender As System.Object, e As System.EventArgs) Handles TipoCambioMenu.Click
        If estaAbieta("ActTipoCambio") = False Then
            Dim dpf As New ActTipoCambio
            dpf.MdiParent = Me
            dpf.Text = "Tipo de Cambio"
            dpf.Show()
            lnInusual = 0

        Else
            Application.OpenForms.Item("ActTipoCambio").Activate()
        End If
    End Sub

    Private Sub AsignacionDeGruposMenu_Click(sender As System.Object, e As System.EventArgs) Handles AsignacionDeGruposMenu.Click
        If estaAbieta("MyAsignaGrupo") = False Then
            Dim sr As New MyAsignaGrupo
            sr.MdiParent = Me
            sr.Text = "Asignación de Grupo"
            sr.Show()
            ' Stored only when a new MyAsignaGrupo is created; activating an open one leaves the
            ' previous value.
            lnInusual = 0
        Else
            Application.OpenForms.Item("MyAsignaGrupo").Activate()
        End If

    End Sub

    Private Sub RazonesMenu_Click(sender As System.Object, e As System.EventArgs) Handles RazonesMenu.Click

        If estaAbieta("RazonAct") = False Then
            Dim Dp As New RazonAct
            Dp.MdiParent = Me
            Dp.Text = "catalogo Razones Cerrado de Alarmas"
            Dp.Show()
            lnInusual = 0
        Else
            Application.OpenForms.Item("RazonAct").Activate()
        End If
    End Sub

    'Boton Usuario
    Private Sub UsuarioMenu_Click(sender As System.Object, e As System.EventArgs) Handles UsuarioMenu.Click

        ' UsuarioM gets no MdiParent, so it opens as a free top-level window outside the container
        ' while still being found by name on later clicks.
        If estaAbieta("UsuarioM") = False Then
            Dim f As New UsuarioM
            f.Text = "Usuarios"

            f.Show()
            lnInusual = 0

        Else

            Application.OpenForms.Item("UsuarioM").Activate()

        End If

    End Sub

    Private Sub NuevaInusualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("FrmNewInsuales") = False Then
            Dim Dp As New FrmNewInsuales
            Dp.MdiParent = Me
            Dp.Text = "Captura manual de Inusuales"
            Dp.Show()
            lnInusual = 0
        Else
            Application.OpenForms.Item("FrmNewInsuales").Activate()
        End If
    End Sub

    Private Sub PerfilesMenu_Click(sender As System.Object, e As System.EventArgs) Handles PerfilesMenu.Click
        If estaAbieta("Perfil") = False Then
            Dim dpf As New Perfil
            dpf.MdiParent = Me
            dpf.Text = "Perfiles"
            dpf.Show()
            lnInusual = 0
        Else
            Application.OpenForms.Item("Perfil").Activate()
        End If
    End Sub

    Private Sub AuditoriaMenu_Click(sender As System.Object, e As System.EventArgs) Handles AuditoriaMenu.Click
        If estaAbieta("FRAuditoria") = False Then
            Dim Dp As New FRAuditoria
            Dp.MdiParent = Me
            Dp.Text = "Auditoría"
            Dp.Show()
            lnInusual = 0
        Else
            Application.OpenForms.Item("FRAuditoria").Activate()
        End If
    End Sub

    Private Sub PersonasBoletinadasMenu_Click(sender As System.Object, e As System.EventArgs) Handles PersonasBoletinadasMenu.Click
        ' PersonaslMenu creates the same FRMListasR without an MDI parent, so whichever of the two
        ' handlers runs first decides whether the single window lives inside this container or
        ' floats free.
        If estaAbieta("FRMListasR") = False Then
            Dim boletina As New FRMListasR
            boletina.MdiParent = Me
            boletina.Text = "Busqueda en Listas Restringidas"
            ' No lnInusual assignment here, so the number left by the last window that set one
            ' remains.
            boletina.Show()

        Else
            Application.OpenForms.Item("FRMListasR").Activate()
        End If
    End Sub

    Private Sub ClientesBoletinadosMenu_Click(sender As System.Object, e As System.EventArgs) Handles ClientesBoletinadosMenu.Click
        ' ClientesToolStripMenuItem opens the same ClientesBol as a top-level window; the first
        ' handler to create it decides its placement and its title spelling.
        If estaAbieta("ClientesBol") = False Then
            Dim boletina As New ClientesBol
            boletina.MdiParent = Me
            boletina.Text = "Busqueda en Listas Restringidas Clientes"
            boletina.Show()

        Else
            Application.OpenForms.Item("ClientesBol").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a click changes nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click

    End Sub

    Private Sub PersonaslMenu_Click(sender As System.Object, e As System.EventArgs) Handles PersonaslMenu.Click
        ' Shares FRMListasR with PersonasBoletinadasMenu; an already open instance is only
        ' activated, wherever it was placed.
        If estaAbieta("FRMListasR") = False Then
            Dim boletina As New FRMListasR
            boletina.Text = "Busqueda en Listas Restringidas"
            boletina.Show()

        Else
            Application.OpenForms.Item("FRMListasR").Activate()
        End If

    End Sub

    Private Sub ClientesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClientesToolStripMenuItem.Click
        ' Shares ClientesBol with ClientesBoletinadosMenu; the accented title is seen only when
        ' this handler creates the window.
        If estaAbieta("ClientesBol") = False Then
            Dim boletina As New ClientesBol
            boletina.Text = "Búsqueda en Listas Restringidas Clientes"
            boletina.Show()

        Else
            Application.OpenForms.Item("ClientesBol").Activate()
        End If
    End Sub

    Private Sub PaisesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PaisesToolStripMenuItem.Click
        ' PaisesBol becomes an MDI child and leaves lnInusual untouched.
        If estaAbieta("PaisesBol") = False Then
            Dim paises As New PaisesBol
            paises.MdiParent = Me
            paises.Text = "Busqueda Paises Boletinados"
            paises.Show()

        Else
            Application.OpenForms.Item("PaisesBol").Activate()
        End If
    End Sub


    Private Sub TipoOperacionMenu_Click(sender As System.Object, e As System.EventArgs) Handles TipoOperacionMenu.Click
        ' From here the catalogue handlers set only a title and show the form as a top-level
        ' window; none of them changes lnInusual.
        If estaAbieta("FRMyTipoOperacion") = False Then
            Dim boletina As New FRMyTipoOperacion
            boletina.Text = "Tipos de Operación"
            boletina.Show()

        Else
            Application.OpenForms.Item("FRMyTipoOperacion").Activate()
        End If
    End Sub

    Private Sub InstitucionFinancieraMenu_Click(sender As System.Object, e As System.EventArgs) Handles InstitucionFinancieraMenu.Click
        If estaAbieta("FRMyInstitucion") = False Then
            Dim boletina As New FRMyInstitucion
            boletina.Text = "Institucion Financiera"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMyInstitucion").Activate()
        End If
    End Sub

    Private Sub InstrumentoMonetarioToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InstrumentoMonetarioToolStripMenuItem.Click
        If estaAbieta("FRMyInstrumento") = False Then
            Dim boletina As New FRMyInstrumento
            boletina.Text = "Instrumento Monetario"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMyInstrumento").Activate()
        End If
    End Sub

    Private Sub MonedaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MonedaToolStripMenuItem.Click
        If estaAbieta("FRMyMoneda") = False Then
            Dim boletina As New FRMyMoneda
            boletina.Text = "Monedas"
            boletina.Show()
        Else

            Application.OpenForms.Item("FRMyMoneda").Activate()
        End If
    End Sub

    Private Sub PaisToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PaisToolStripMenuItem.Click
        ' The "Países" entry opens FrmMasterCatalogo, so repeated clicks look for that name, not a
        ' country-specific one.
        If estaAbieta("FrmMasterCatalogo") = False Then
            Dim boletina As New FrmMasterCatalogo
            boletina.Text = "Países"
            boletina.Show()
        Else
            Application.OpenForms.Item("FrmMasterCatalogo").Activate()
        End If
    End Sub

    Private Sub EstadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EstadoToolStripMenuItem.Click
        If estaAbieta("FRMyEstado") = False Then
            Dim boletina As New FRMyEstado
            boletina.Text = "Estados"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMyEstado").Activate()
        End If
    End Sub

    Private Sub OrganismosInternacionalesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OrganismosInternacionalesToolStripMenuItem.Click
        If estaAbieta("FRMyOrganismo") = False Then
            Dim boletina As New FRMyOrganismo
            boletina.Text = "Organismos Internacionales"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMyOrganismo").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a click changes nothing.
    ''' </summary>
    Private Sub InstitucionalesMenu_Click(sender As System.Object, e As System.EventArgs) Handles InstitucionalesMenu.Click

    End Sub

    Private Sub ProductosMenu_Click(sender As System.Object, e As System.EventArgs) Handles ProductosMenu.Click
        If estaAbieta("FRMyProducto") = False Then
            Dim boletina As New FRMyProducto
            ' The products entry shows the title "Ramo" on FRMyProducto.
            boletina.Text = "Ramo"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMyProducto").Activate()
        End If
    End Sub

    Private Sub SubProductosMenu_Click(sender As System.Object, e As System.EventArgs) Handles SubProductosMenu.Click
        If estaAbieta("FRMySubproducto") = False Then
            Dim boletina As New FRMySubproducto
            boletina.Text = "Subproductos"
            boletina.Show()
        Else
            Application.OpenForms.Item("FRMySubproducto").Activate()
        End If
    End Sub

    Private Sub CNFSMenu_Click(sender As System.Object, e As System.EventArgs) Handles CNFSMenu.Click

        ' ReporteCNBV opens top-level under the title "Reporte SITI" and resets lnInusual to 0.
        If estaAbieta("ReporteCNBV") = False Then
            Dim cnfs As New ReporteCNBV
            cnfs.Text = "Reporte SITI"
            cnfs.Show()
            lnInusual = 0
        Else

            Application.OpenForms.Item("ReporteCNBV").Activate()
        End If

    End Sub

    Private Sub TransaccionesMenuT_Click(sender As System.Object, e As System.EventArgs) Handles TransaccionesMenuT.Click

        ' The transactions report and FrmRepEstadistico both carry the title "Reporte
        ' Transacciones" and both store 1, so either window leaves the same value behind.
        If estaAbieta("FrTransaccionesXGpo") = False Then
            Dim Trans As New FrTransaccionesXGpo
            Trans.Text = "Reporte Transacciones"
            Trans.Show()
            lnInusual = 1
        Else
            Application.OpenForms.Item("FrTransaccionesXGpo").Activate()
        End If

    End Sub

    Private Sub ReporteEstadisticoMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("FrmRepEstadistico") = False Then
            Dim Areport As New FrmRepEstadistico
            Areport.MdiParent = Me
            Areport.Text = "Reporte Transacciones"
            Areport.Show()
            lnInusual = 1
        Else
            Application.OpenForms.Item("FrmRepEstadistico").Activate()
        End If
    End Sub
    Private Sub UnusualesFraccionadasMenu_Click(sender As System.Object, e As System.EventArgs)
        ' Both fraccionadas handlers create FRMFraccionadas with the same title and the value 5,
        ' so either one yields identical state.
        If estaAbieta("FRMFraccionadas") = False Then
            Dim Uf As New FRMFraccionadas
            Uf.MdiParent = Me
            Uf.Text = "Reporte Inusuales Fraccionadas"
            Uf.Show()
            lnInusual = 5
        Else
            Application.OpenForms.Item("FRMFraccionadas").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a click changes nothing.
    ''' </summary>
    Private Sub PreocupantesMenu_Click(sender As System.Object, e As System.EventArgs) Handles PreocupantesMenu.Click

    End Sub

    Private Sub MantenimientoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Maintenance, office, agency, agent and staff windows all store 14, the same number the
        ' Autos report stores.
        If estaAbieta("FrmCatalogos") = False Then
            Dim Fp As New frmCatalogos
            Fp.MdiParent = Me
            Fp.Text = "Mantenimiento Catalogos"
            Fp.Show()
            lnInusual = 14
        Else
            Application.OpenForms.Item("FrmCatalogos").Activate()
        End If
    End Sub

    Private Sub OficialesMenu_Click(sender As System.Object, e As System.EventArgs)
        ' FrmOficinas keeps its own designer title, since none is set here.
        If estaAbieta("FrmOficinas") = False Then
            Dim op As New FrmOficinas
            op.MdiParent = Me
            op.Show()
            lnInusual = 14
        Else
            Application.OpenForms.Item("FrmOficinas").Activate()
        End If
    End Sub

    Private Sub DireccionAgenciasMenu_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("FrmDirAgencia") = False Then
            Dim op As New FrmDirAgencia
            op.MdiParent = Me
            op.Show()
            lnInusual = 14
        Else
            Application.OpenForms.Item("FrmDirAgencia").Activate()
        End If
    End Sub

    Private Sub AgentesMenu_Click(sender As System.Object, e As System.EventArgs) Handles AgentesMenu.Click
        ' FrmAgentes opens top-level; its menu item is hidden by RecorrerSubMenuNivelesAltos
        ' whenever the label table has rows.
        If estaAbieta("FrmAgentes") = False Then
            Dim op As New FrmAgentes
            op.Show()
            lnInusual = 14
        Else
            Application.OpenForms.Item("FrmAgentes").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Expects at least one table in DS, with an ETIQUETA column holding menu item names. Each
    ''' top-level item is disabled and then enabled only if some row's ETIQUETA equals its Name, so
    ''' an empty table leaves every top-level item disabled. Example: rows whose ETIQUETA values
    ''' name two top-level items enable exactly those two.
    ''' </summary>
    Public Sub RecorrerNivelesAltos(DS As DataSet)
        For Each mainMenu As ToolStripMenuItem In MenuStrip1.Items
            mainMenu.Enabled = False 'Se desabilita el menú
            ' With zero rows the scan is skipped and the item stays disabled, but the walk into
            ' its children still runs.
            If DS.Tables(0).Rows.Count <> 0 Then

                For Each row As DataRow In DS.Tables(0).Rows
                    ' The row value is compared with the control's Name, not its visible Text, so
                    ' renaming a menu item in the designer breaks its permission row.
                    If mainMenu.Name = row("ETIQUETA") Then 'Se verifica si ya ha sido habilitado
                        mainMenu.Enabled = True 'En dado caso contrario, se habilita
                        ' One match is enough; the remaining rows are not read for this item.
                        Exit For
                    End If
                Next
            End If
            ' Descends even under disabled parents so every child is reset too; a child may end up
            ' enabled beneath a disabled parent, whose drop-down cannot open.
            RecorrerSubMenuNivelesAltos(mainMenu, DS)
        Next
    End Sub
    ''' <summary>
    ''' Applies the same disable-then-match rule to drop-down items at every depth by recursion.
    ''' Along the way it sets breview and bcompli when a row labelled "bReviewer" or "bCompliance"
    ''' is scanned.
    ''' </summary>
    Public Sub RecorrerSubMenuNivelesAltos(M As ToolStripMenuItem, DS As DataSet)
        For Each subMenuItem As ToolStripMenuItem In M.DropDownItems
            ' Starting each item disabled means permissions from an earlier call never carry over
            ' to this one.
            subMenuItem.Enabled = False
            If DS.Tables(0).Rows.Count <> 0 Then
                For Each row As DataRow In DS.Tables(0).Rows
                    ' This method only ever sets breview and bcompli to True, so a True from an
                    ' earlier call stays. Because each item's row loop stops at its first Exit
                    ' For, a flag row after an item's matching row is not seen for that item.
                    ' Example: rows (X, bReviewer) with an item named X exit on row one, and
                    ' breview is set only if another item's scan reaches row two.
                    If row("ETIQUETA") = "bReviewer" Then
                        breview = True
                    End If
                    If row("ETIQUETA") = "bCompliance" Then
                        bcompli = True
                    End If
                    ' The four names checked here are hidden on the very first row and remain
                    ' disabled. Their Exit For also ends the flag scan for them. This happens only
                    ' when the table has rows, so an empty table leaves these four visible but
                    ' disabled.
                    If subMenuItem.Name = "AgentesMenu" Then
                        subMenuItem.Visible = False
                        Exit For
                    End If
                    If subMenuItem.Name = "PatronesToolStripMenuItem" Then
                        subMenuItem.Visible = False
                        Exit For
                    End If
                    If subMenuItem.Name = "ExcedentesToolStripMenuItem" Then
                        subMenuItem.Visible = False
                        Exit For
                    End If
                    If subMenuItem.Name = "MunicipioToolStripMenuItem" Then
                        subMenuItem.Visible = False
                        Exit For
                    End If
                    ' Enabling needs an exact Name match with some row; items without a row stay
                    ' disabled.
                    If subMenuItem.Name = row("ETIQUETA") Then
                        subMenuItem.Enabled = True
                        Exit For
                    End If
                Next
            End If
            ' Recursing through every item, enabled or not, resets the whole tree on each call and
            ' repeats the flag scan once per item, which is how flag rows get seen.
            RecorrerSubMenuNivelesAltos(subMenuItem, DS)
        Next
    End Sub
    ''' <summary>
    ''' Disables every top-level item without consulting any data. The recursive helper only walks
    ''' the drop-down tree and changes nothing, so submenu Enabled states stay as they were.
    ''' </summary>
    Public Sub RecorrerNivelesAltosAp()
        For Each mainMenu As ToolStripMenuItem In MenuStrip1.Items
            mainMenu.Enabled = False
            mainMenu.Enabled = False
            RecorrerSubMenuNivelesAltosAp(mainMenu)
        Next
    End Sub
    ''' <summary>
    ''' Visits every drop-down item at any depth and performs no action on them.
    ''' </summary>
    Public Sub RecorrerSubMenuNivelesAltosAp(M As ToolStripMenuItem)
        For Each subMenuItem As ToolStripMenuItem In M.DropDownItems
            RecorrerSubMenuNivelesAltosAp(subMenuItem)
        Next
    End Sub

    Private Sub MercadoDeDineroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' A new ReporteMerDin is created on every click with no open-window check. ShowDialog
        ' blocks the main window until it closes, so two cannot stack.
        Dim frmMD As New ReporteMerDin
        ' Clears the label before display, so the dialog starts with an empty user area.
        frmMD.lblAreaUsuario.Text = ""
        frmMD.ShowDialog()
    End Sub

    Private Sub DepositosYRetirosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Same modal pattern: a fresh instance per click, blocking until closed.
        Dim frmMDR As New ReporteOperComer
        frmMDR.ShowDialog()
    End Sub

    Private Sub SociedadesDeInversionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim frmID As New InusualesDerivados
        frmID.ShowDialog()
    End Sub

    Private Sub OperacionesInusualesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' RepOpInusuales is also opened modally by OperacionesInusualesToolStripMenuItem1_Click,
        ' each call creating its own instance.
        Dim frmFid As New RepOpInusuales
        frmFid.ShowDialog()
    End Sub

    Private Sub RelevantesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RelevantesToolStripMenuItem.Click
        If estaAbieta("ReporteRelevantes") = False Then
            Dim feli As New ReporteRelevantes
            feli.MdiParent = Me
            feli.Text = "Reporte Relevantes"
            feli.Show()
            ' Relevantes and all the alarm-history windows store 9.
            lnInusual = 9
        Else
            Application.OpenForms.Item("ReporteRelevantes").Activate()
        End If
    End Sub

    Private Sub InusualesFraccionadasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InusualesFraccionadasToolStripMenuItem.Click
        If estaAbieta("FRMFraccionadas") = False Then
            Dim Uf As New FRMFraccionadas
            Uf.MdiParent = Me
            Uf.Text = "Reporte Inusuales Fraccionadas"
            Uf.Show()
            lnInusual = 5
        Else
            Application.OpenForms.Item("FRMFraccionadas").Activate()
        End If
    End Sub

    Private Sub ConfiguracionClavesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConfiguracionClavesToolStripMenuItem.Click

        ' A modeless FrmPasswConfig is shown before the open-window check runs, so the check is
        ' made with that instance already on screen. The branch below then creates a separate
        ' instance of its own.
        Dim m As New FrmPasswConfig
        m.Show()

        If estaAbieta("FrmPasswConfig") = False Then
            Dim m1 As New FrmPasswConfig
            m1.MdiParent = Me
            m1.Text = "Configuracion Contraseñas"
            m1.ShowDialog()
        Else
            Application.OpenForms.Item("FrmPasswConfig").Activate()
        End If
    End Sub

    Private Sub HistoricoAlarmasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' frmHistoricoAlarmas is shared with the Credito handler, which uses a different title;
        ' the first creator's title is the one displayed.
        If estaAbieta("frmHistoricoAlarmas") = False Then
            Dim Ha As New frmHistoricoAlarmas
            Ha.MdiParent = Me
            Ha.Text = "Historico de Alarmas"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmas").Activate()
        End If
    End Sub
    Private Sub BancaTradicionalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' frmHistoricoAlarmasBT is also created by BancaTradicionalToolStripMenuItem1_Click with
        ' the same title and value, so both paths yield the same window state.
        If estaAbieta("frmHistoricoAlarmasBT") = False Then
            Dim Ha As New frmHistoricoAlarmasBT
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Banca Tradicional"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasBT").Activate()
        End If
    End Sub

    Private Sub UmbralesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UmbralesToolStripMenuItem.Click

        ' FrmUmbral becomes an MDI child and leaves lnInusual unchanged.
        If estaAbieta("FrmUmbral") = False Then
            Dim m As New FrmUmbral
            m.MdiParent = Me
            m.Text = "Reporte de Umbrales"
            m.Show()
        Else
            Application.OpenForms.Item("FrmUmbral").Activate()
        End If
    End Sub

    Private Sub DorminaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DorminaToolStripMenuItem.Click
        ' DormatAccount is shown with ShowDialog after the name check, so it blocks the main
        ' window until closed; the Else branch only activates one already open.
        If estaAbieta("DormatAccount") = False Then
            Dim Ha As New DormatAccount
            Ha.Text = "Cuentas dormidas"
            Ha.ShowDialog()
        Else
            Application.OpenForms.Item("DormatAccount").Activate()
        End If
    End Sub
    Private Sub BancaInternacionalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Paired with BancaInternacionalToolStripMenuItem1_Click, which creates the same form with
        ' the same title and value 9.
        If estaAbieta("frmHistoricoAlarmasBI") = False Then
            Dim Ha As New frmHistoricoAlarmasBI
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Banca Internacional"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasBI").Activate()
        End If
    End Sub

    Private Sub DivisaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        ' Paired with DivisasToolStripMenuItem_Click; both create frmHistoricoAlarmasDIV titled
        ' "Alarmas Inusuales Divisas".
        If estaAbieta("frmHistoricoAlarmasDIV") = False Then
            Dim Ha As New frmHistoricoAlarmasDIV
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Divisas"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasDIV").Activate()
        End If
    End Sub

    Private Sub BancaTradicionalToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("frmHistoricoAlarmasBT") = False Then
            Dim Ha As New frmHistoricoAlarmasBT
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Banca Tradicional"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasBT").Activate()
        End If
    End Sub

    Private Sub BancaInternacionalToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("frmHistoricoAlarmasBI") = False Then
            Dim Ha As New frmHistoricoAlarmasBI
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Banca Internacional"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasBI").Activate()
        End If
    End Sub

    Private Sub CreditoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        ' Shares frmHistoricoAlarmas with the general history handler; if that one opened it, this
        ' click keeps the title "Historico de Alarmas".
        If estaAbieta("frmHistoricoAlarmas") = False Then
            Dim Ha As New frmHistoricoAlarmas
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Credito"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmas").Activate()
        End If
    End Sub

    Private Sub DivisasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If estaAbieta("frmHistoricoAlarmasDIV") = False Then
            Dim Ha As New frmHistoricoAlarmasDIV
            Ha.MdiParent = Me
            Ha.Text = "Alarmas Inusuales Divisas"
            Ha.Show()
            lnInusual = 9
        Else
            Application.OpenForms.Item("frmHistoricoAlarmasDIV").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a click changes nothing.
    ''' </summary>
    Private Sub NuevaInusualToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub OperacionesInusualesToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        Dim frmFid As New RepOpInusuales
        frmFid.ShowDialog()
    End Sub

    Private Sub NuevaInusalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NuevaInusalToolStripMenuItem.Click
        ' Shares FrmNewInsuales with NuevaInusualToolStripMenuItem_Click; the title depends on
        ' which handler created the window.
        If estaAbieta("FrmNewInsuales") = False Then
            Dim Dp As New FrmNewInsuales
            Dp.MdiParent = Me
            Dp.Text = "Nueva Inusual"
            Dp.Show()
            lnInusual = 0
        Else
            Application.OpenForms.Item("FrmNewInsuales").Activate()
        End If
    End Sub

    Private Sub PatronesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PatronesToolStripMenuItem.Click
        ' PatronesToolStripMenuItem is hidden by the permission walk when the table has rows, so
        ' this handler mostly runs only when the table is empty.
        If estaAbieta("FrmStatusPatrones") = False Then
            Dim ctj As New FrmStatusPatrones
            ctj.MdiParent = Me
            ctj.Show()
        Else
            Application.OpenForms.Item("FrmStatusPatrones").Activate()
        End If
    End Sub

    Private Sub PerfilTransaccionalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PerfilTransaccionalToolStripMenuItem.Click
        ' FRAlarmasKYC becomes an MDI child with its designer title and no lnInusual change.
        If estaAbieta("FRAlarmasKYC") = False Then
            Dim DP As New FRAlarmasKYC
            DP.MdiParent = Me
            DP.Show()
        Else
            Application.OpenForms.Item("FRAlarmasKYC").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a tick does nothing.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Calls RecuperaLogin first, then lets pending messages run with DoEvents before ExitThread
    ''' ends this thread's message loop and closes its forms. Two collect-and-wait rounds run
    ''' finalizers, including those of objects released in the first pass. End then stops the
    ''' process at once, so no code after a call to this method runs.
    ''' </summary>
    Public Sub SalirdeMinds()
        RecuperaLogin()
        Application.DoEvents()
        Application.ExitThread()
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        End

    End Sub

    Private Sub IngresosDepositosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IngresosDepositosToolStripMenuItem.Click
        ' FrmIngresosDepositos becomes an MDI child and keeps its designer title.
        If estaAbieta("FrmIngresosDepositos") = False Then
            Dim dp As New FrmIngresosDepositos
            dp.MdiParent = Me
            dp.Show()
        Else
            Application.OpenForms.Item("FrmIngresosDepositos").Activate()
        End If
    End Sub

    Private Sub FuncionariosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FuncionariosToolStripMenuItem.Click
        If estaAbieta("FrmFuncionario") = False Then
            ' FrmFuncionario opens top-level and stores 14 like the other staff and agency
            ' windows.
            Dim dp As New FrmFuncionario
            dp.Show()
            lnInusual = 14
        Else
            Application.OpenForms.Item("FrmFuncionario").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body: a click changes nothing.
    ''' </summary>
    Private Sub RepExcedentesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ExcedentesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcedentesToolStripMenuItem.Click
        ' ExcedentesToolStripMenuItem is hidden by the permission walk whenever the label table
        ' has rows.
        If estaAbieta("frmExcedentes") = False Then
            Dim dp As New frmExcedentes
            dp.MdiParent = Me
            dp.Show()
        Else
            Application.OpenForms.Item("frmExcedentes").Activate()
        End If
    End Sub

    Private Sub CanalesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CanalesToolStripMenuItem.Click
        ' FrmCanales opens top-level with only its title set.
        If estaAbieta("FrmCanales") = False Then
            Dim boletina As New FrmCanales

            boletina.Text = "Canales"
            boletina.Show()
        Else
            Application.OpenForms.Item("FrmCanales").Activate()
        End If
    End Sub

    Private Sub MercadoDeCapitalesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' frmMCapitales becomes an MDI child; lnInusual is untouched.
        If estaAbieta("frmMCapitales") = False Then
            Dim boletina As New frmMCapitales
            boletina.MdiParent = Me
            boletina.Text = "Mercado de Capitales"
            boletina.Show()
        Else
            Application.OpenForms.Item("frmMCapitales").Activate()
        End If
    End Sub

    Private Sub AcumuladoMensualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AcumuladoMensualToolStripMenuItem.Click
        ' frmAcumuladoCliente becomes an MDI child titled for the monthly total and leaves
        ' lnInusual unchanged.
        If estaAbieta("frmAcumuladoCliente") = False Then
            Dim boletina As New frmAcumuladoCliente
            boletina.MdiParent = Me
            boletina.Text = "Acumulado Mensual"
            boletina.Show()
        Else
            Application.OpenForms.Item("frmAcumuladoCliente").Activate()
        End If
    End Sub

    Private Sub TransferenciaInternacionalToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TransferenciaInternacionalToolStripMenuItem.Click
        ' frmTInternacional becomes an MDI child; a later click only activates it.
        If estaAbieta("frmTInternacional") = False Then
            Dim boletina As New frmTInternacional
            boletina.MdiParent = Me
            boletina.Text = "Transferencia Internacional de Fondos"
            boletina.Show()
        Else
            Application.OpenForms.Item("frmTInternacional").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Empty body. MunicipioToolStripMenuItem is also among the items the permission walk hides
    ''' when rows exist.
    ''' </summary>
    Private Sub MunicipioToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MunicipioToolStripMenuItem.Click

    End Sub
End Class
