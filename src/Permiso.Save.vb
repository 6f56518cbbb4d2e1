' Saves the profile's permissions, and keeps related permission checkboxes consistent while the
' user edits them. guardaModificacion checks the profile name and registers the profile through
' spConPerfil. For a new profile it reads back the generated id into liperfil. It then issues one
' spGrabaPermiso call for every checkbox on TabControl3 and rewrites the profile's KYC status
' lists. Because the permission string is read before and after the writes, one audit entry can
' hold both states. The CheckedChanged handlers tie child checkboxes to their parents: checking a
' child checks its parent, and unchecking some parents clears their children.
Partial Public Class Permiso
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Writes the full state of the form rather than only what changed, so every checkbox is sent
    ''' with 1 or 0. liperfil must hold a valid profile id before the loops run, because it is
    ''' concatenated into every statement.
    ''' </summary>
    Private Sub guardaModificacion()
        Dim cls As ClsComplejo
        Dim nLogin As Integer
        Dim nPass As Integer
        Dim Rs As DataRow
        Dim g As New ClassMyUtils
        Dim consulta As String
        Dim consulta_ValAnt As String
        Dim consulta_ValNuevos As String
        Dim Control As Control
        Dim ctr As Control
        Dim tpg As Control

        ' In demo mode the method returns before the cursor changes, so nothing is validated,
        ' written or audited.
        If lbDemo = True Then
            Exit Sub
        End If
        Try
            ' The Finally block is empty, so each exit path after this line restores the default
            ' cursor itself.
            Cursor = Cursors.WaitCursor
            ' Trim makes a name made only of spaces count as empty, and this check runs before any
            ' database call.
            If Len(txtNombrePerfil.Text.Trim) = 0 Then
                MessageBox.Show("El Nombre del Perfil no puede ser un valor nulo, Favor de validar", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            cls = New ClsComplejo
            ' Doubling single quotes keeps the name inside the SQL string literal; a name typed as
            ' Jefe's is sent as 'Jefe''s'.
            consulta = "spConPerfil 6," & liperfil & ",'" & txtNombrePerfil.Text.Replace("'", "''") & "'"
            cls.fdtDataSet(consulta)
            ' Only a new profile reads the result of spConPerfil; a modification ignores it and
            ' keeps the liperfil it already had.
            If Perfil.NuevoPerfil = True Then
                If cls.ds.Tables(0).Rows.Count <> 0 Then
                    Rs = cls.ds.Tables(0).Rows(0)
                    ' The loop reassigns Rs, so the line above has no effect and the id kept is
                    ' the one from the last row. With no rows, liperfil and lblIdPerfil stay
                    ' unchanged.
                    For Each Rs In cls.ds.Tables(0).Rows
                        lblIdPerfil.Text = Rs("Perfil")
                        liperfil = CInt(Rs("Perfil"))
                    Next
                End If
                'Auditar
                Call g.RT_Auditoria(varUsuario, 45, 1, "Nuevo perfil: " & txtNombrePerfil.Text)
            Else
                'Auditar
                Call g.RT_Auditoria(varUsuario, 47, 1, "Modificación de perfil: " & txtNombrePerfil.Text)
            End If

            ' The snapshot must be taken before any spGrabaPermiso call; taken after the loops,
            ' the before and after values in the final audit would be identical.
            lsValAnt = ""
            lsValAnt = g.FnObtenValAnterior("SpConPermisosCad " & liperfil)

            ' First pass: only the TABServer page, and only checkboxes nested inside a GroupBox
            ' within a GroupBox. Checkboxes placed directly in the outer GroupBox are not visited
            ' here.
            For Each Control In TabControl3.Controls
                If TypeOf (Control) Is TabPage Then
                    'La primetra seccion de modulos se usa para guardar los permisos a nivel modulo,
                    'en la segunda seccion se guardan los permios a nivel TAB
                    If Control.Name = "TABServer" Then
                        For Each ctr In Control.Controls
                            If TypeOf (ctr) Is GroupBox Then
                                For Each ctrl As Control In ctr.Controls
                                    If TypeOf (ctrl) Is GroupBox Then
                                        For Each x As Control In ctrl.Controls
                                            If TypeOf (x) Is CheckBox Then
                                                If CType(x, CheckBox).Checked = True Then
                                                    ' The checkbox Tag supplies the permission id and
                                                    ' module 2 is fixed. For example, liperfil 12 and
                                                    ' Tag 305, checked, give "spGrabaPermiso 12,2, 305,
                                                    ' 1".
                                                    consulta = "spGrabaPermiso " & liperfil & ",2, " & x.Tag & ", 1"
                                                Else
                                                    consulta = "spGrabaPermiso " & liperfil & ",2, " & x.Tag & ", 0"
                                                End If
                                                ' A fresh ClsComplejo is created for every
                                                ' statement; nothing is batched or wrapped in a
                                                ' transaction, so each permission is written on its
                                                ' own.
                                                cls = New ClsComplejo
                                                cls.sbInserta(consulta)
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next ctr
                    End If
                End If
            Next Control

            ' Second pass: every page except TABServer, reading checkboxes one GroupBox deep.
            ' Excluding TABServer keeps its boxes from being written twice with a different module
            ' number.
            For Each Control In TabControl3.Controls
                If TypeOf (Control) Is TabPage Then
                    If Control.Name <> "TABServer" Then
                        For Each ctr In Control.Controls
                            If TypeOf (ctr) Is GroupBox Then
                                For Each ctrl As Control In ctr.Controls
                                    If TypeOf (ctrl) Is CheckBox Then
                                        If CType(ctrl, CheckBox).Checked = True Then
                                            Dim n_TabPage As String
                                            Dim n_CheckBox As String
                                            n_TabPage = Control.Name
                                            n_CheckBox = ctrl.Name
                                            ' On the Modulos page, the module number comes from
                                            ' the checkbox caption: Clientes 1, Server 2, KYC 3,
                                            ' KYE 4. Renaming a caption changes which branch
                                            ' matches.
                                            If Control.Name = "Modulos" Then
                                                If ctrl.Text = "Módulo Clientes" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",1, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Text = "Módulo Server" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",2, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Text = "Módulo KYC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Text = "Módulo KYE" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",4, " & ctrl.Tag & ", 1"
                                                End If
                                            ElseIf Control.Name = "KYCControles" Then
                                                If ctrl.Name = "chkKYCEstatus" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Name = "chkAVigDoctos" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Name = "chkRevExp" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Name = "chkRepPerfilCtas" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                Dim clsEncabezado As New ClsComplejo
                                                consulta_ValNuevos = ""
                                                ' chkKYCEditReg is stored through its own procedure
                                                ' with flag 1, in addition to the spGrabaPermiso
                                                ' call made at the end of the iteration.
                                                If ctrl.Name = "chkKYCEditReg" Then
                                                    consulta_ValNuevos = "spIU_PERFIL_KYC_EDITAR_REGISTRO " & liperfil & ", 1"
                                                    clsEncabezado.sbInserta(consulta_ValNuevos)
                                                End If

                                                ' The profile's existing KYC status rows are cleared
                                                ' first, so that the inserts below describe exactly
                                                ' what the two lists hold.
                                                consulta_ValNuevos = "spD_KYCEstatus_Perfil " & liperfil
                                                clsEncabezado.sbInserta(consulta_ValNuevos)
                                                Dim kycestatus As String
                                                ' Each item is read as a String and mapped to its
                                                ' status id through dicDesde. A missing key throws,
                                                ' and the Catch then ends the save with the earlier
                                                ' writes already applied.
                                                For Each kycestatus In lstDisponibles.Items
                                                    consulta_ValNuevos = "INSERT INTO PERFIL_KYCEstatus_Permitidos (IdPerfil,IdKYCEstatus)"
                                                    ' The missing space before VALUES is harmless
                                                    ' because the closing parenthesis separates the
                                                    ' tokens. For example, liperfil 12 and status id 4
                                                    ' give "INSERT INTO PERFIL_KYCEstatus_Permitidos
                                                    ' (IdPerfil,IdKYCEstatus)VALUES (12,4)".
                                                    consulta_ValNuevos = consulta_ValNuevos & "VALUES (" & liperfil & "," & dicDesde(kycestatus) & ")"
                                                    clsEncabezado.sbInserta(consulta_ValNuevos)
                                                Next


                                                If ctrl.Name = "chkKYCNuevoCliente" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Name = "chkCalificacionOC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If
                                                If ctrl.Name = "chkCalifRiesgoABC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 1"
                                                End If

                                                Dim kycEstatusHacia As String
                                                ' lstAutorizados is written to a different table,
                                                ' with ids mapped through dicHacia instead of
                                                ' dicDesde; both dictionaries are keyed by the item
                                                ' text.
                                                For Each kycEstatusHacia In lstAutorizados.Items
                                                    consulta_ValNuevos = "INSERT INTO tblPermiso_KYCEstatus_Perfil (IdPerfil,IdKYCEstatus)"
                                                    consulta_ValNuevos = consulta_ValNuevos & "VALUES (" & liperfil & "," & dicHacia(kycEstatusHacia) & ")"
                                                    clsEncabezado.sbInserta(consulta_ValNuevos)
                                                Next

                                            ElseIf Control.Name = "SIARA" Then
                                                ' The SIARA page uses module 5, and any other page
                                                ' falls back to module 1.
                                                consulta = "spGrabaPermiso " & liperfil & ",5, " & ctrl.Tag & ", 1"
                                            Else
                                                consulta = "spGrabaPermiso " & liperfil & ",1, " & ctrl.Tag & ", 1"
                                            End If
                                        Else

                                            ' The unchecked branch mirrors the checked one with
                                            ' flag 0, so clearing a box on the form revokes that
                                            ' permission in the database.
                                            If Control.Name = "Modulos" Then
                                                If ctrl.Text = "Módulo Clientes" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",1, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Text = "Módulo Server" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",2, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Text = "Módulo KYC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Text = "Módulo KYE" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",4, " & ctrl.Tag & ", 0"
                                                End If
                                            ElseIf Control.Name = "KYCControles" Then
                                                ' Here the KYC status box is matched by its caption,
                                                ' whereas the checked branch matches it by its Name.
                                                If ctrl.Text = "KYC Estatus" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Name = "chkAVigDoctos" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Name = "chkRevExp" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Name = "chkRepPerfilCtas" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                Dim clsEncabezado As New ClsComplejo
                                                consulta_ValNuevos = ""
                                                ' An unchecked chkKYCEditReg sends flag 0 to its own
                                                ' procedure.
                                                If ctrl.Name = "chkKYCEditReg" Then
                                                    consulta_ValNuevos = "spIU_PERFIL_KYC_EDITAR_REGISTRO " & liperfil & ", 0"
                                                    clsEncabezado.sbInserta(consulta_ValNuevos)
                                                End If

                                                If ctrl.Name = "chkKYCNuevoCliente" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Name = "chkCalificacionOC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If
                                                If ctrl.Name = "chkCalifRiesgoABC" Then
                                                    consulta = "spGrabaPermiso " & liperfil & ",3, " & ctrl.Tag & ", 0"
                                                End If

                                                ' This path deletes the profile's KYC status rows
                                                ' without inserting any.
                                                consulta_ValNuevos = "spD_KYCEstatus_Perfil " & liperfil
                                                clsEncabezado.sbInserta(consulta_ValNuevos)
                                            ElseIf Control.Name = "SIARA" Then
                                                consulta = "spGrabaPermiso " & liperfil & ",5, " & ctrl.Tag & ", 0"
                                            Else
                                                consulta = "spGrabaPermiso " & liperfil & ",1, " & ctrl.Tag & ", 0"
                                            End If
                                        End If
                                        ' The statement sent is whatever consulta holds when the
                                        ' iteration reaches this line.
                                        cls = New ClsComplejo
                                        cls.sbInserta(consulta)
                                    End If
                                Next
                            End If
                        Next ctr
                    End If
                End If
            Next Control
            ' The same stored procedure as the snapshot taken before the writes, so the two
            ' strings can be compared side by side in the audit.
            consulta_ValNuevos = g.FnObtenValAnterior("SpConPermisosCad " & liperfil)
            ' A single audit entry records both the before and after strings, in addition to the
            ' new-profile or modification entry written earlier.
            g.RT_Auditoria(varUsuario, 53, 1, "Valores Anteriores: " & lsValAnt & " | Valores Nuevos: " & consulta_ValNuevos)
            Me.Cursor = Cursors.Default
            ' The message tells the user that saved permissions only take effect after the client
            ' application is restarted.
            MessageBox.Show("Permisos Registrados Correctamente. Los cambios efectuados surtiran efecto cuando vuelva a iniciar MINDS CLIENTE.", "MInds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error al grabar Permisos " & ex.Message, "MInds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The click handler repeats the demo check so that, in demo mode, NuevoPerfil is also left
    ''' untouched.
    ''' </summary>
    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click
        'Insertamos o modificamos los permisos
        If lbDemo = True Then
            Exit Sub
        End If
        Call guardaModificacion()
        ' Once the new profile has its id, a second click takes the modification path instead of
        ' reading a new id again; a save refused before that (empty name) stays a new profile.
        Perfil.NuevoPerfil = (liperfil = 0)
    End Sub

    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Master switch for the unusual-operations group: checking it checks the four children, and
    ''' unchecking it clears them. Setting a CheckBox to the value it already has raises no
    ''' CheckedChanged event, so reassigning chkInusuales here does not recurse.
    ''' </summary>
    Private Sub chkInusuales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInusuales.CheckedChanged
        If chkInusuales.Checked = True Then
            chkNueva.Checked = True
            chkTodosProductos.Checked = True
            chkOperInusuales.Checked = True
            chkInuSnT.Checked = True
            chkInusuales.Checked = True
        Else
            chkNueva.Checked = False
            chkTodosProductos.Checked = False
            chkOperInusuales.Checked = False
            chkInuSnT.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this box also checks both of its ancestors, chkReportes and chkInusuales;
    ''' unchecking it changes nothing else.
    ''' </summary>
    Private Sub chkNueva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkNueva.Checked = True Then
            chkReportes.Checked = True
            chkInusuales.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkOperInusuales depends on chkTodosProductos: clearing this box clears it, and the next
    ''' handler re-checks this box whenever chkOperInusuales is checked.
    ''' </summary>
    Private Sub chkTodosProductos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkTodosProductos.Checked = True Then
            chkReportes.Checked = True
            chkInusuales.Checked = True
        Else
            chkOperInusuales.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this box checks its whole chain of ancestors at once, instead of relying on the
    ''' parents' own handlers to cascade.
    ''' </summary>
    Private Sub chkOperInusuales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOperInusuales.Checked = True Then
            chkReportes.Checked = True
            chkInusuales.Checked = True
            chkTodosProductos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This and each report handler below only pull chkReportes on when checked; unchecking a
    ''' report never clears chkReportes.
    ''' </summary>
    Private Sub chkFormatoCNBV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkFormatoCNBV.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    Private Sub chkTransacciones_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkTransacciones.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-way rule for the unusual-operations report format.
    ''' </summary>
    Private Sub chkOperInusualesF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOperInusualesF.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-way rule for concerning operations.
    ''' </summary>
    Private Sub chkOperPreocupantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOperPreocupantes.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-way rule for relevant operations.
    ''' </summary>
    Private Sub chkRelevantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkRelevantes.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-way rule for dormant accounts.
    ''' </summary>
    Private Sub chkDormant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkDormant.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-way rule for the transactional profile report.
    ''' </summary>
    Private Sub chkPerfTran_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkPerfTran.Checked = True Then
            chkReportes.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkKYC is the parent of the two KYC checkboxes: clearing it clears both. Their handlers
    ''' check it again when either is checked, so the parent is checked whenever any child is.
    ''' </summary>
    Private Sub chkKYC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKYC.CheckedChanged
        If chkKYC.Checked = False Then
            chkCteSinKYC.Checked = False

            chkAlarmaKYC.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this child forces its parent, chkKYC, on.
    ''' </summary>
    Private Sub chkCteSinKYC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCteSinKYC.CheckedChanged
        If chkCteSinKYC.Checked = True Then
            chkKYC.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the previous child: checking it forces chkKYC on.
    ''' </summary>
    Private Sub chkAlarmaKYC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarmaKYC.CheckedChanged
        If chkAlarmaKYC.Checked = True Then
            chkKYC.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This and the next two handlers make chkActual the parent: checking any of these boxes checks
    ''' it, while unchecking leaves it as it was.
    ''' </summary>
    Private Sub ParametrosDeGrupoMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ParametrosDeGrupoMenu.Checked = True Then
            chkActual.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Checking the exchange-rate box pulls chkActual on.
    ''' </summary>
    Private Sub chkTipoCambio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkTipoCambio.Checked = True Then
            chkActual.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Checking the group-assignment box pulls chkActual on.
    ''' </summary>
    Private Sub chkAsigGrpo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkAsigGrpo.Checked = True Then
            chkActual.Checked = True
        End If
    End Sub

    Private Sub chkSeguridad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeguridad.CheckedChanged
    End Sub

    Private Sub chkCatalogos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCatalogos.CheckedChanged

    End Sub

    ''' <summary>
    ''' chkOficiales sits between chkCatalogos and five catalog boxes: checking it checks
    ''' chkCatalogos, and clearing it clears all five children.
    ''' </summary>
    Private Sub chkOficiales_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkOficiales.Checked = True Then
            chkCatalogos.Checked = True
        Else
            chkActEco.Checked = False
            ChkInsFin.Checked = False
            chkTipOp.Checked = False
            chkInstrumMon.Checked = False
            chkMoneda.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' chkConf follows the same two-way rule for the country, state and international-organisation
    ''' boxes.
    ''' </summary>
    Private Sub chkConf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkConf.Checked = True Then
            chkCatalogos.Checked = True
        Else
            chkPais.Checked = False
            chkEstado.Checked = False
            chkOrgInter.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' chkIntitucional follows the same rule for the product and subproduct boxes.
    ''' </summary>
    Private Sub chkIntitucional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkIntitucional.Checked = True Then
            chkCatalogos.Checked = True
        Else
            chkProductos.Checked = False

            chkSubproductos.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the user box pulls chkSeguridad on.
    ''' </summary>
    Private Sub chkUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkUsuario.Checked = True Then
            chkSeguridad.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Each official-catalog child checks chkOficiales and chkCatalogos directly, so the whole
    ''' chain is set even if chkOficiales was already checked and raises no event.
    ''' </summary>
    Private Sub chkActEco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkActEco.Checked = True Then
            chkOficiales.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain rule as above, applied to ChkInsFin.
    ''' </summary>
    Private Sub ChkInsFin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ChkInsFin.Checked = True Then
            chkOficiales.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain rule, applied to chkTipOp.
    ''' </summary>
    Private Sub chkTipOp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkTipOp.Checked = True Then
            chkOficiales.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain rule, applied to chkInstrumMon.
    ''' </summary>
    Private Sub chkInstrumMon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkInstrumMon.Checked = True Then
            chkOficiales.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain rule, applied to chkMoneda.
    ''' </summary>
    Private Sub chkMoneda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkMoneda.Checked = True Then
            chkOficiales.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' chkPais and chkEstado apply the same chain rule under chkConf, setting both it and
    ''' chkCatalogos.
    ''' </summary>
    Private Sub chkPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkPais.Checked = True Then
            chkConf.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain rule as chkPais: checking chkEstado sets chkConf and chkCatalogos.
    ''' </summary>
    Private Sub chkEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chkEstado.Checked = True Then
            chkConf.Checked = True
            chkCatalogos.Checked = True
        End If
    End Sub


End Class
