' Keeps the permission check boxes of a profile form consistent with each other and edits the
' profile's KYC status lists. Handlers tick a section box when one of its detail boxes is ticked,
' section and "all" boxes push their own state down to their children, and chkReviewer and chkComp
' exclude each other. While esCarga is True, the cascades of chkConf, chkIntitucional and
' chkOficiales are held back. limpiarPermisos fills lstDisponibles and lstAutorizados from two
' stored procedures keyed by liperfil and mirrors each entry in dicDesde or dicHacia, and the
' Agregar and Quitar functions keep each list and its dictionary in step.
Partial Public Class Permiso
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Ticking chkOrgInter also ticks chkConf and chkCatalogos. Unticking it leaves them as they
    ''' are, because this handler only ever sets parents and never clears them.
    ''' </summary>
    Private Sub chkOrgInter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOrgInter.Checked = True Then
            chkConf.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkProductos and chkSubproductos follow the same rule: each pulls in both chkIntitucional
    ''' and chkCatalogos.
    ''' </summary>
    Private Sub chkProductos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkProductos.Checked = True Then
            chkIntitucional.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    Private Sub chkSubproductos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkSubproductos.Checked = True Then
            chkIntitucional.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only pulls in the parent chkCatalogos. The children of ChkMant are handled in
    ''' ChkMant_CheckedChanged_1.
    ''' </summary>
    Private Sub ChkMant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ChkMant.Checked = True Then
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkPerfil, chkAuditoria and chkConfigClaves each tick chkSeguridad and never untick it.
    ''' </summary>
    Private Sub chkPerfil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkPerfil.Checked = True Then
            chkSeguridad.Checked = True
        End If
    End Sub

    Private Sub chkAuditoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkAuditoria.Checked = True Then
            chkSeguridad.Checked = True
        End If
    End Sub

    Private Sub chkConfigClaves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkConfigClaves.Checked = True Then
            chkSeguridad.Checked = True
        End If
    End Sub

    Private Sub chkListasrest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListasrest.CheckedChanged

    End Sub

    ''' <summary>
    ''' ChkPersonas and chkClientes tick chkListasrest, whose own handler above does nothing
    ''' further.
    ''' </summary>
    Private Sub ChkPersonas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ChkPersonas.Checked = True Then
            chkListasrest.Checked = True
        End If
    End Sub

    Private Sub chkClientes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkClientes.Checked = True Then
            chkListasrest.Checked = True
        End If
    End Sub

    Private Sub chkserver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkserver.CheckedChanged

    End Sub

    ''' <summary>
    ''' Each server-side box from here down to ChkRiesgo ticks chkserver when it is ticked.
    ''' Unticking one leaves chkserver checked, even when no other server box remains ticked.
    ''' </summary>
    Private Sub chkTCambio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTCambio.CheckedChanged
        If chkTCambio.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chktran_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chktran.CheckedChanged
        If chktran.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chkListas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkListas.CheckedChanged
        If chkListas.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub ChkrelevantesS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkrelevantesS.CheckedChanged
        If ChkrelevantesS.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub ChkFraccS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFraccS.CheckedChanged
        If ChkFraccS.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub ChkInuS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkInuS.CheckedChanged
        If ChkInuS.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chkReproceso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReproceso.CheckedChanged
        If chkReproceso.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub ChkListasS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkListasS.CheckedChanged
        If ChkListasS.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Also raised by chkRevisionPerilCta. The test reads the box that raised the event, so
    ''' ticking either one ticks chkserver.
    ''' </summary>
    Private Sub chkConfigCarga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRevisionPerilCta.CheckedChanged, chkConfigCarga.CheckedChanged
        If CType(sender, CheckBox).Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chkPerfilTranServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerfilTranServer.CheckedChanged
        If chkPerfilTranServer.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chkLogs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogs.CheckedChanged
        If chkLogs.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub chkAuditS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuditS.CheckedChanged
        If chkAuditS.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    Private Sub ChkRiesgo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ChkRiesgo.Checked = True Then
            chkserver.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the one selected text from lstDisponibles to lstAutorizados. If an equal item is
    ''' already authorised, nothing moves and the item stays available. Only list items move, and
    ''' dicDesde and dicHacia keep their entries.
    ''' </summary>
    Private Sub btnPasaUno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasaUno.Click
        If lstDisponibles.SelectedIndex >= 0 Then
            If Not lstAutorizados.Items.Contains(lstDisponibles.SelectedItem) Then
                lstAutorizados.Items.Add(lstDisponibles.SelectedItem)
                ' The removal comes after the Add because, once the item is removed, SelectedItem
                ' no longer refers to it.
                lstDisponibles.Items.Remove(lstDisponibles.SelectedItem)
            End If
        Else
            MessageBox.Show("Debe seleccionar al menos un elemento de los disponibles", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Copies every item with no duplicate check, so text already in lstAutorizados ends up there
    ''' twice. The source is cleared only after the loop so the indices stay valid while it is read.
    ''' With 3 items available and 2 authorised, the result is 5 authorised and 0 available.
    ''' </summary>
    Private Sub btnPasaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasaTodos.Click
        Dim i As Integer
        For i = 0 To lstDisponibles.Items.Count - 1
            lstAutorizados.Items.Add(lstDisponibles.Items(i))
        Next
        lstDisponibles.Items.Clear()
    End Sub

    ''' <summary>
    ''' Mirror of btnPasaUno_Click: moves the selected authorised item back to lstDisponibles unless
    ''' an equal item is already there.
    ''' </summary>
    Private Sub btnBorraUno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorraUno.Click
        If lstAutorizados.SelectedIndex >= 0 Then
            If Not lstDisponibles.Items.Contains(lstAutorizados.SelectedItem) Then
                lstDisponibles.Items.Add(lstAutorizados.SelectedItem)
                lstAutorizados.Items.Remove(lstAutorizados.SelectedItem)
            End If
        Else
            MessageBox.Show("Debe seleccionar al menos un elemento de los autorizados", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnPasaTodos_Click, from lstAutorizados back to lstDisponibles, again without a
    ''' duplicate check.
    ''' </summary>
    Private Sub btnBorraTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorraTodos.Click
        Dim i As Integer
        For i = 0 To lstAutorizados.Items.Count - 1
            lstDisponibles.Items.Add(lstAutorizados.Items(i))
        Next
        lstAutorizados.Items.Clear()
    End Sub

    ''' <summary>
    ''' Runs on every toggle. Ticking reloads both lists from the database, and unticking empties
    ''' them and disables the panel.
    ''' </summary>
    Private Sub chkKYCEstatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKYCEstatus.CheckedChanged
        limpiarPermisos()
    End Sub
    ''' <summary>
    ''' Rebuilds both lists and both dictionaries from scratch for the profile in liperfil. Any
    ''' exception stops the loading where it happens and shows its message, and the lists keep
    ''' whatever rows were added before it.
    ''' </summary>
    Private Sub limpiarPermisos()
        Dim c As New clsComplejo
        Dim ds As System.Data.DataSet
        Dim strSQL As String
        Try
            If chkKYCEstatus.Checked Then
                pnlPermisosKYCEstatus.Enabled = True

                c.ds.Tables.Clear()

                ' Each list is cleared together with its dictionary before being refilled, so
                ' ticking the box again does not add the same keys a second time.
                lstDisponibles.Items.Clear()
                dicDesde.Clear()
                ' The profile id is appended as text after the procedure name. This first query
                ' returns the statuses that can be offered.
                strSQL = "spS_PERFIL_KYCEstatus_Permitidos " & liperfil
                ds = c.fdtDataSet(strSQL)
                If Not ds.Tables(0) Is Nothing Then
                    For Each row As DataRow In ds.Tables(0).Rows
                        ' Column 1 is both the text shown in the list and the dictionary key, and
                        ' column 0 is the value stored under it. QuitarDesde later looks entries
                        ' up by the shown text.
                        dicDesde.Add(row(1), row(0))
                        lstDisponibles.Items.Add(row(1))
                    Next
                End If
                ds.Tables.Clear()

                dicHacia.Clear()
                lstAutorizados.Items.Clear()
                ' The second query returns the statuses already granted to the profile, loaded the
                ' same way into dicHacia and lstAutorizados.
                strSQL = "spS_tblPermiso_KYCEstatus_Perfil " & liperfil
                ds = c.fdtDataSet(strSQL)
                If Not ds.Tables(0) Is Nothing Then
                    For Each row As DataRow In ds.Tables(0).Rows
                        dicHacia.Add(row(1), row(0))
                        lstAutorizados.Items.Add(row(1))
                    Next
                End If

            Else
                'Se deshabilita el panel de permisos
                lstDisponibles.Items.Clear()
                ' Only the lists are emptied here. dicDesde and dicHacia keep their entries until
                ' the next tick reloads them.
                lstAutorizados.Items.Clear()
                pnlPermisosKYCEstatus.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "limpiarPermisos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnAdd1_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd1.Click
        AgregarDesde()
    End Sub

    ''' <summary>
    ''' Returns False when cmbKYCESTATUS1 has no selection or when its text is already listed, and
    ''' True otherwise, including after an exception has been shown. The comparison trims both
    ''' sides, so with "Alto" listed, the combo text "Alto " is treated as present and nothing is
    ''' added.
    ''' </summary>
    Private Function AgregarDesde() As Boolean
        AgregarDesde = False
        If cmbKYCESTATUS1.SelectedIndex = -1 Then Exit Function
        Try
            If lstDisponibles.Items.Count > 0 Then
                ' Each item is read as a String, which holds for the texts that limpiarPermisos
                ' and this function add.
                For Each r As String In lstDisponibles.Items
                    If r.Trim = cmbKYCESTATUS1.Text.Trim Then Exit Function 'ya existe en la lista
                Next
                ' The key is the untrimmed combo text and the value is SelectedValue, matching the
                ' text/value pairing that limpiarPermisos uses. The Else branch does the same
                ' thing and only skips the scan when the list is empty.
                dicDesde.Add(cmbKYCESTATUS1.Text, cmbKYCESTATUS1.SelectedValue)
                lstDisponibles.Items.Add(cmbKYCESTATUS1.Text)
            Else
                dicDesde.Add(cmbKYCESTATUS1.Text, cmbKYCESTATUS1.SelectedValue)
                lstDisponibles.Items.Add(cmbKYCESTATUS1.Text)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        AgregarDesde = True
    End Function
    ''' <summary>
    ''' Same rules as AgregarDesde, applied to cmbKYCESTATUS2, lstAutorizados and dicHacia.
    ''' </summary>
    Private Function AgregarHacia() As Boolean
        AgregarHacia = False
        If cmbKYCESTATUS2.SelectedIndex = -1 Then Exit Function
        Try
            If lstAutorizados.Items.Count > 0 Then
                For Each r As String In lstAutorizados.Items
                    If r.Trim = cmbKYCESTATUS2.Text.Trim Then Exit Function 'ya existe en la lista
                Next
                dicHacia.Add(cmbKYCESTATUS2.Text, cmbKYCESTATUS2.SelectedValue)
                lstAutorizados.Items.Add(cmbKYCESTATUS2.Text)
            Else
                dicHacia.Add(cmbKYCESTATUS2.Text, cmbKYCESTATUS2.SelectedValue)
                lstAutorizados.Items.Add(cmbKYCESTATUS2.Text)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        AgregarHacia = True
    End Function

    Private Sub btnAdd2_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd2.Click
        AgregarHacia()
    End Sub


    Private Sub btnQuitar1_Click(sender As System.Object, e As System.EventArgs) Handles btnQuitar1.Click
        QuitarDesde()
    End Sub

    ''' <summary>
    ''' Removes the selected text first from dicDesde and then from the list. The dictionary goes
    ''' first because, after the list removal, SelectedItem no longer gives the removed text.
    ''' Returns True even when the Catch has run.
    ''' </summary>
    Private Function QuitarDesde() As Boolean
        QuitarDesde = False

        Try
            dicDesde.Remove(lstDisponibles.SelectedItem)
            lstDisponibles.Items.Remove(lstDisponibles.SelectedItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        QuitarDesde = True
    End Function
    ''' <summary>
    ''' Same order and return rule as QuitarDesde, applied to dicHacia and lstAutorizados.
    ''' </summary>
    Private Function QuitarHacia() As Boolean
        QuitarHacia = False

        Try
            dicHacia.Remove(lstAutorizados.SelectedItem)
            lstAutorizados.Items.Remove(lstAutorizados.SelectedItem)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        QuitarHacia = True
    End Function
    Private Sub btnQuitar2_Click(sender As System.Object, e As System.EventArgs) Handles btnQuitar2.Click
        QuitarHacia()
    End Sub


    Private Sub chkProcesoHIT_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkProcesoHIT.CheckedChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Ticking either chkReviewer or chkComp unticks the other. The Checked test in both handlers
    ''' ends the chain: unticking chkComp raises its handler, which sees False and does nothing.
    ''' Both boxes may be left unticked.
    ''' </summary>
    Private Sub chkReviewer_CheckedChanged(sender As Object, e As EventArgs) Handles chkReviewer.CheckedChanged
        If chkReviewer.Checked Then chkComp.Checked = Not chkReviewer.Checked
    End Sub

    Private Sub chkComp_CheckedChanged(sender As Object, e As EventArgs) Handles chkComp.CheckedChanged
        If chkComp.Checked Then chkReviewer.Checked = Not chkComp.Checked
    End Sub

    ''' <summary>
    ''' Copies the state to both children in either direction, so unticking chkOperPreocupantes
    ''' clears both chkPreoCnT and chkPreoSnT.
    ''' </summary>
    Private Sub chkOperPreocupantes_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkOperPreocupantes.CheckedChanged
        If chkOperPreocupantes.Checked Then
            chkPreoCnT.Checked = True
            chkPreoSnT.Checked = True
        Else
            chkPreoCnT.Checked = False
            chkPreoSnT.Checked = False
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles BtnImprimir.Click
        Exportar()
    End Sub
    ''' <summary>
    ''' Exports whatever spS_PerfilPermisos returns for this profile. The sheet title carries the
    ''' profile name as typed in txtNombrePerfil. Any error here is caught and its message shown.
    ''' </summary>
    Private Sub Exportar()
        Try
            Dim ds As DataSet

            Dim excel As New aExcel
            Dim clase As New clsComplejo
            ds = clase.fdtDataSet("spS_PerfilPermisos " & liperfil)
            excel.Titulo = "Permisos: " & txtNombrePerfil.Text
            excel.ExportDataset(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exportar", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub txtNombrePerfil_TextChanged(sender As Object, e As EventArgs) Handles txtNombrePerfil.TextChanged

    End Sub

    Private Sub chkNueva_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkNueva.CheckedChanged
        If chkNueva.Checked Then
        End If
    End Sub

    Private Sub chkInuSnT_CheckedChanged(sender As Object, e As EventArgs) Handles chkInuSnT.CheckedChanged
        If chkInuSnT.Checked Then
            chkInuSnT.Checked = True
        End If
    End Sub

    Private Sub chkTodosProductos_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkTodosProductos.CheckedChanged
    End Sub

    ''' <summary>
    ''' Ticking chkOperInusuales ticks chkTodosProductos, whose handler does nothing.
    ''' </summary>
    Private Sub chkOperInusuales_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkOperInusuales.CheckedChanged
        If chkOperInusuales.Checked Then
            chkTodosProductos.Checked = True
        End If
    End Sub

    Private Sub chkPreoCnT_CheckedChanged(sender As Object, e As EventArgs) Handles chkPreoCnT.CheckedChanged
        If chkPreoCnT.Checked Then
            chkPreoCnT.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Tracing a tick while chkOperPreocupantes is off: bandera becomes True, the parent is ticked,
    ''' and the parent's handler then ticks chkPreoCnT as well. Unticking chkPreoSnT leaves the
    ''' parent checked. If the parent is already checked, setting it again raises no CheckedChanged,
    ''' so chkPreoCnT is left alone.
    ''' </summary>
    Private Sub chkPreoSnT_CheckedChanged(sender As Object, e As EventArgs) Handles chkPreoSnT.CheckedChanged
        Dim bandera As Boolean = False
        If chkPreoSnT.Checked Then
            bandera = True
            chkPreoSnT.Checked = True
        Else
            bandera = False
        End If

        ' This test replaces the value set above, so bandera ends True whenever either Preo box is
        ' ticked.
        If chkPreoCnT.Checked OrElse chkPreoSnT.Checked Then
            bandera = True
        Else
            bandera = False
        End If

        If bandera = True Then
            chkOperPreocupantes.Checked = True
        End If


    End Sub

    ''' <summary>
    ''' While esCarga is True, changing chkOficiales leaves its six children untouched, so states
    ''' set on them by other code are kept.
    ''' </summary>
    Private Sub chkOficiales_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkOficiales.CheckedChanged

        If Not esCarga Then
            If chkOficiales.Checked = True Then ActivaOficiales(True) Else ActivaOficiales(False)
        End If
    End Sub

    ''' <summary>
    ''' status has no declared type, so it arrives as Object and is converted to Boolean when
    ''' assigned to Checked. The same holds for the other Activa methods.
    ''' </summary>
    Private Sub ActivaConfig(ByVal status)
        chkPais.Checked = status
        chkEstado.Checked = status
        chkOrgInter.Checked = status
    End Sub

    Private Sub ActivaInstituciones(ByVal status)
        chkProductos.Checked = status
        chkSubproductos.Checked = status
        chkFuncionarios2.Checked = status
    End Sub

    ''' <summary>
    ''' Sets the six boxes that depend on chkOficiales to the given state.
    ''' </summary>
    Private Sub ActivaOficiales(ByVal status)
        chkActEco.Checked = status
        ChkInsFin.Checked = status
        chkTipOp.Checked = status
        chkInstrumMon.Checked = status
        chkMoneda.Checked = status
        chkLocalidad.Checked = status
    End Sub

    ''' <summary>
    ''' Sets all 18 maintenance boxes to the given state.
    ''' </summary>
    Private Sub ActivaMantenimiento(ByVal status)
        chkActVul.Checked = status
        chkDesRec.Checked = status
        chkID.Checked = status
        chkInstrument.Checked = status
        chkTransfer.Checked = status
        chkParents.Checked = status
        chkProcRec.Checked = status
        chkTipoCuenta.Checked = status
        chkTipoDom.Checked = status
        chkEstrucCorp.Checked = status
        chkTipoPer.Checked = status
        chkFigLegal.Checked = status
        chkSucs.Checked = status
        chkFuentIng.Checked = status
        chkGrupoRiesgo.Checked = status
        chkCASFIM.Checked = status
        chkPropositoCuenta.Checked = status
        chkRelacion.Checked = status
    End Sub

    Private Sub chkConf_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkConf.CheckedChanged
        If Not esCarga Then
            If chkConf.Checked = True Then
                ActivaConfig(True)
            Else
                ActivaConfig(False)
            End If
        End If
    End Sub

    Private Sub chkIntitucional_CheckedChanged_1(sender As Object, e As EventArgs) Handles chkIntitucional.CheckedChanged
        If Not esCarga Then
            If chkIntitucional.Checked = True Then
                ActivaInstituciones(True)
            Else
                ActivaInstituciones(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike chkConf and chkIntitucional, this handler has no esCarga test, so any change to
    ''' ChkMant, from code as well as from the user, overwrites all 18 maintenance boxes.
    ''' </summary>
    Private Sub ChkMant_CheckedChanged_1(sender As Object, e As EventArgs) Handles ChkMant.CheckedChanged
        If ChkMant.Checked = True Then
            ActivaMantenimiento(True)
        Else
            ActivaMantenimiento(False)
        End If
    End Sub

    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so setting ChkTodosReporte.Checked from code does not
    ''' propagate. With the default AutoCheck, Checked has already toggled when Click is raised.
    ''' </summary>
    Private Sub ChkTodosReporte_Click(sender As Object, e As EventArgs) Handles ChkTodosReporte.Click
        ValidaTodosCampos(GroupBox13, ChkTodosReporte)
    End Sub

    ''' <summary>
    ''' Copies the master box's state to every CheckBox that is a direct child of the group box, and
    ''' leaves boxes inside nested containers untouched. Each box whose state actually changes
    ''' raises its own CheckedChanged, so its cascades run too. If the master sits inside the group,
    ''' it is assigned its own value and does not change.
    ''' </summary>
    Private Sub ValidaTodosCampos(ByVal _groupbox As GroupBox, ByVal _checkbox As CheckBox)
        For Each _ContentControl As Control In _groupbox.Controls
            If TypeOf _ContentControl Is CheckBox Then
                Dim _checkBoxElement As CheckBox = TryCast(_ContentControl, CheckBox)
                _checkBoxElement.Checked = _checkbox.Checked
            End If
        Next
    End Sub

    Private Sub ChkTodosCatalogos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodosCatalogos.CheckedChanged
        ValidaTodosCampos(GroupBox10, ChkTodosCatalogos)
    End Sub

    ''' <summary>
    ''' One master box drives five group boxes at once, in the order listed.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ValidaTodosCampos(GroupBox3, CheckBox2)
        ValidaTodosCampos(gbxContCargas, CheckBox2)
        ValidaTodosCampos(gbxAlarmas, CheckBox2)
        ValidaTodosCampos(gbxProcs, CheckBox2)
        ValidaTodosCampos(gbxLogs, CheckBox2)
    End Sub

    Private Sub ChkModulos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkModulos.CheckedChanged

        ValidaTodosCampos(GroupBox5, ChkModulos)

    End Sub

    Private Sub ChkActualizadores_CheckedChanged(sender As Object, e As EventArgs) Handles ChkActualizadores.CheckedChanged
        ValidaTodosCampos(GroupBox8, ChkActualizadores)
    End Sub

    Private Sub chkTodosSeguridad_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodosSeguridad.CheckedChanged
        ValidaTodosCampos(GroupBox9, chkTodosSeguridad)
    End Sub

    Private Sub ChkListaRestringidas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkListaRestringidas.CheckedChanged
        ValidaTodosCampos(GroupBox11, ChkListaRestringidas)
    End Sub


End Class

''' <summary>
''' Pairs a display text with an integer value. ToString returns Contenido, so a list or combo box
''' holding an LBItem shows its text.
''' </summary>
Friend Class LBItem
    Public Contenido As String
    Public Valor As Integer

    Public Sub New(ByVal c As String, ByVal v As Integer)
        Me.Contenido = c
        Me.Valor = v
    End Sub

    Public Overrides Function ToString() As String
        Return Contenido
    End Function
End Class
