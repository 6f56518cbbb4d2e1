' Shows one alarm record, keyed by the transaction, product and pattern IDs held in the shared
' members of clsVaribles, and lets the user change its status, note, reason and 24-hour flag. On
' load the form picks one of two modes. Status 4 or 5 gives a read-only view filled by CargaDatos.
' Any other status gives an editable view that looks up the status name and prefills the fields.
' Saving through ejecutoQuery writes one UPDATE to TransaccionReporte, records an audit entry and
' closes the form. Other buttons attach or list evidence files, mark a 24-hour alarm with two
' chained saves, or open the related-persons form.
Imports CLIENTE.SenteciasSQL
Public Class Detalles
    Inherits System.Windows.Forms.Form
    Dim frmReporteDivisas As New RepOpInusuales
    ''' <summary>
    ''' Used for the status-name lookup, for CargaDatos and for every UPDATE issued by ejecutoQuery.
    ''' </summary>
    Dim clCmp As New clsComplejo
    Dim clCmp1 As New clsComplejo
    ''' <summary>
    ''' Fills cmbEstatus from CAT_ESTATUSALARMA, with IDESTATUSALARMA as the value and ESTATUSALARMA
    ''' as the text.
    ''' </summary>
    Dim clCmpCombo As New clsComplejo
    Dim clCmpGrid As New clsComplejo
    Dim clsVAr As New clsVaribles
    Public fecha24 As String
    ''' <summary>
    ''' Passed unchanged to PersonasRelacionadas when its button is clicked.
    ''' </summary>
    Public IdTipoAlarma As String

    Private i As Integer
    Private statusT As String
    Private CadSQL As String
    ''' <summary>
    ''' The order matters: the combo must be filled before its Text or SelectedValue is set, and the
    ''' button colours are chosen only after every Enabled flag for this mode is final.
    ''' </summary>
    Private Sub DetalleDivisas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkListRazon.Visible = False
        DataGrid1.Visible = False
        Try
            '1. Llenamos el combo de estatus con la opción actual del grid
            If clsVaribles.Id_EstatusTransaccion = 4 Or clsVaribles.Id_EstatusTransaccion = 5 Then
                txtNo_Referencia.Enabled = False
                txtNombre.Enabled = False
                txtReportadoPor.Enabled = False
                cmbEstatus.Enabled = False
                chkListRazon.Visible = True
                clCmpCombo.sbLlenaCombo("SELECT IDESTATUSALARMA AS clave, ESTATUSALARMA AS nombre FROM CAT_ESTATUSALARMA", cmbEstatus)
                cmbEstatus.Text = "CERRADO"
                BtnGuardar.Enabled = False
                btnVerEvidencia.Enabled = False
                btnAgregarEvidencia.Enabled = False
                btnAlarma24h.Enabled = False
                txtDescripcion.Enabled = False
                txtRazon.Enabled = False
                chkListRazon.Visible = True
                chkListRazon.Enabled = False
                btnPersonasRelacionadas.Enabled = False
                chk24H.Enabled = False

                CargaDatos()
            Else
                ' Looks up the display name of the current status so the combo can show it after
                ' it is filled.
                CadSQL = "SELECT * FROM CAT_ESTATUSALARMA WHERE IDESTATUSALARMA = " & clsVaribles.Id_EstatusTransaccion
                clCmp.fdtDataSetTabla(CadSQL)
                Dim dr As DataRow = clCmp.ds.Tables(0).Rows(0)

                statusT = dr("ESTATUSALARMA")
                clCmpCombo.sbLlenaCombo("SELECT IDESTATUSALARMA AS clave, ESTATUSALARMA AS nombre FROM CAT_ESTATUSALARMA", cmbEstatus)
                cmbEstatus.Text = statusT
                Dim clsConsulta As New ClassSQL
                Dim qry As String
                qry = "SELECT isnull(nota,'') Descr, isnull(razon,'') Razon, isnull(b24H,0) '24h'"
                qry = qry + " FROM TransaccionReporte WHERE idtransaccion = " & clsVaribles.Id_Transaccion & " "
                qry = qry + " AND idPatron = " & clsVaribles.Id_Patron & " "
                qry = qry + " AND idproducto = " & clsVaribles.Id_Producto & " "
                clsConsulta = New ClassSQL
                clsConsulta.fdtDataSet(qry)
                ' When no TransaccionReporte row matches, the note, reason and 24-hour box keep
                ' their designer values instead of throwing.
                If clsConsulta.ds.Tables(0).Rows.Count <> 0 Then
                    txtDescripcion.Text = clsConsulta.ds.Tables(0).Rows(0).Item("Descr")
                    txtRazon.Text = clsConsulta.ds.Tables(0).Rows(0).Item("Razon")
                    chk24H.Checked = clsConsulta.ds.Tables(0).Rows(0).Item("24h")
                End If
                clsConsulta = Nothing
            End If


            ' Setting SelectedValue after the Text assignments makes the ID the final selection
            ' and raises cmbEstatus_SelectedValueChanged.
            cmbEstatus.SelectedValue = CInt(clsVaribles.Id_EstatusTransaccion)
            txtNo_Referencia.Text = clsVaribles.No_Referencia
            txtNombre.Text = clsVaribles.Nombre
            txtReportadoPor.Text = clsVaribles.ReportadoPor
        Catch ex As Exception
            MessageBox.Show("Reportes; DetalleDivisas_Load:" + ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

        ' Runs outside the Try, so it happens even when loading failed.
        desHeader.Text = Me.Text

        ' Disabled action buttons are painted dark gray and enabled ones black. For example, in
        ' the read-only mode for status 4, all four buttons turn gray.
        If Not Me.btnPersonasRelacionadas.Enabled Then
            btnPersonasRelacionadas.BackColor = Color.DarkGray
        Else
            btnPersonasRelacionadas.BackColor = Color.Black
        End If

        If Not Me.btnAgregarEvidencia.Enabled Then
            btnAgregarEvidencia.BackColor = Color.DarkGray
        Else
            btnAgregarEvidencia.BackColor = Color.Black
        End If

        If Not Me.btnVerEvidencia.Enabled Then
            btnVerEvidencia.BackColor = Color.DarkGray
        Else
            btnVerEvidencia.BackColor = Color.Black
        End If

        If Not Me.BtnGuardar.Enabled Then
            BtnGuardar.BackColor = Color.DarkGray
        Else
            BtnGuardar.BackColor = Color.Black
        End If

        ' For a status below 4, for example 2, the editable branch ran, but the reporter, name and
        ' reference boxes are still locked, so only status, note, reason and the flag can be
        ' edited.
        If cmbEstatus.SelectedValue < 4 Then
            txtReportadoPor.Enabled = False
            txtNombre.Enabled = False
            txtNo_Referencia.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Locks the whole form, including save and the 24-hour action. No value is ever assigned to
    ''' the function, so it returns False.
    ''' </summary>
    Public Function IsRelevante() As Boolean
        Try

            txtReportadoPor.Enabled = False
            txtNombre.Enabled = False
            txtNo_Referencia.Enabled = False
            cmbEstatus.Enabled = False
            txtDescripcion.Enabled = False
            txtRazon.Enabled = False
            btnAlarma24h.Enabled = False
            BtnGuardar.Enabled = False
            chk24H.Enabled = False
            btnPersonasRelacionadas.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Used only by the read-only mode. Unlike the editable branch of Load, it reads Rows(0)
    ''' without a count check, so a missing record raises an error that the Catch shows in a message
    ''' box.
    ''' </summary>
    Private Sub CargaDatos()

        Dim qryCargaDatos As String
        Try

            ' ISNULL turns a null note or reason into an empty string and a null b24h into 0, so
            ' the text boxes and check box can take the values directly.
            qryCargaDatos = "SELECT isnull(Nota,'') nota " _
                               & ", isnull(Razon,'') razon" _
                               & ", isnull(b24h,0) hours " _
                               & " FROM  TransaccionReporte TR " _
                               & "WHERE TR.IdTransaccion = " & clsVaribles.Id_Transaccion & " " _
                               & "AND TR.IdProducto =  " & clsVaribles.Id_Producto & " " _
                               & "AND TR.IdPatron = " & clsVaribles.Id_Patron

            clCmp.fdtDataSet(qryCargaDatos)
            Dim dr As DataRow = clCmp.ds.Tables(0).Rows(0)

            txtDescripcion.Text = dr("Nota")
            txtRazon.Text = dr("Razon")
            chk24H.Checked = dr("hours")

            Dim vProducto As String
            vProducto = ""
            ' Maps product IDs 1, 2, 5 and 6 to fixed names. Any other ID leaves vProducto as an
            ' empty string.
            Select Case clsVaribles.Id_Producto
                Case 1
                    vProducto = "BANCATRADICIONAL"
                Case 2
                    vProducto = "MERCADODEDINERO"
                Case 5
                    vProducto = "TESORERIA"
                Case 6
                    vProducto = "DERIVADOS"
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the form to the TransaccionReporte row matched by transaction, product and pattern,
    ''' then writes an audit entry and closes the form. Callers are BtnGuardar_Click and Alarma24h,
    ''' which calls it twice.
    ''' </summary>
    Public Sub ejecutoQuery()

        Dim clsAud As New ClassMyUtils
        Dim tamlist As Integer
        tamlist = chkListRazon.Items.Count
        Dim matArelist(tamlist) As Integer
        Dim bol24h As Boolean
        ' Read before the Try so the flag reflects the check box at the moment of saving;
        ' Convert.ToByte turns True into 1 and False into 0 for the b24H column.
        bol24h = chk24H.Checked

        Try

            ' The comparison ignores case, so the CERRADO text set in Load also selects the
            ' closing branch. Both branches send the same UPDATE; they differ only in the audit
            ' text, "Cambio de estatus" or "Cierre de alarma", and in the accent of the message.
            If Not String.Equals(cmbEstatus.Text, "Cerrado", StringComparison.OrdinalIgnoreCase) Then
                Dim strQuery As String
                strQuery = ""
                ' Single quotes in the free text are doubled so they stay inside the SQL literals;
                ' a note such as O'Neil is sent as O''Neil.
                strQuery = "UPDATE TransaccionReporte SET Nota = '" & txtDescripcion.Text.Replace("'", "''") & "', Razon = '" & txtRazon.Text.Replace("'", "''") & "', IDESTATUSALARMA = " & cmbEstatus.SelectedValue & ", b24H = " & Convert.ToByte(bol24h) & " WHERE IdTransaccion = " & clsVaribles.Id_Transaccion & " AND IdProducto = " & clsVaribles.Id_Producto & " AND IdPatron = " & clsVaribles.Id_Patron

                clCmp.sbGuardaModifica(strQuery)
                MessageBox.Show("Actualización Realizada", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)


                Dim parm As String
                ' The audit text joins the visible identity fields, the status name and the
                ' product and pattern IDs, so the log shows the state that was saved.
                parm = "Reportado por:" & txtReportadoPor.Text & ", " & "Nombre:" & txtNombre.Text & ", " & "No. Referencia:" & txtNo_Referencia.Text & ", " & "Estatus:" & cmbEstatus.Text & ", IdProducto:" & clsVaribles.Id_Producto & ", Patron:" & clsVaribles.Id_Patron
                clsAud.RT_Auditoria(clsVaribles.varUsuario, 112, 1, "Cambio de estatus de alarma: " & parm)

            Else
                Dim strQuery As String = ""

                strQuery = "UPDATE TransaccionReporte SET Nota = '" & txtDescripcion.Text.Replace("'", "''") & "', Razon = '" & txtRazon.Text.Replace("'", "''") & "', IDESTATUSALARMA = " & cmbEstatus.SelectedValue & ", b24H = " & Convert.ToByte(bol24h) & " WHERE IdTransaccion = " & clsVaribles.Id_Transaccion & " AND IdProducto = " & clsVaribles.Id_Producto & " AND IdPatron = " & clsVaribles.Id_Patron
                clCmp.sbGuardaModifica(strQuery)

                MessageBox.Show("Actualizacion Realizada", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Dim parm As String

                parm = "Reportado por:" & txtReportadoPor.Text & ", " & "Nombre:" & txtNombre.Text & ", " & "No. Referencia:" & txtNo_Referencia.Text & ", " & "Estatus:" & cmbEstatus.Text & ", IdProducto:" & clsVaribles.Id_Producto & ", Patron:" & clsVaribles.Id_Patron
                clsAud.RT_Auditoria(clsVaribles.varUsuario, 112, 1, "Cierre de alarma: " & parm)
            End If

            ' Reached only after both the update and the audit succeed. If an exception is thrown,
            ' the form stays open and shows the error instead.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Sp Actualizacion Estatus Razones:" + ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try


    End Sub

    Public Sub Razones()
        Try
            ' The DataSource is cleared first because WinForms does not allow Items.Clear on a
            ' list that is still data-bound.
            chkListRazon.DataSource = Nothing
            chkListRazon.Items.Clear()
            ' Refills the checklist from the spLlenaListaRazon procedure.
            clCmp.sbLlenaLista("spLlenaListaRazon ", chkListRazon)

        Catch ex As Exception
            MessageBox.Show("Reportes; Razones:" + ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

    End Sub


    ''' <summary>
    ''' Exceptions raised here, for example while the combo is being bound, are ignored silently.
    ''' </summary>
    Private Sub cmbEstatus_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEstatus.SelectedValueChanged

        Try

            ' Status 3 only shows the reason label. Any other status hides the reason checklist,
            ' which the read-only mode of Load had made visible.
            If cmbEstatus.SelectedValue = 3 Then ' 3-RELEVANTE 

                lblRazon.Visible = True


            Else

                chkListRazon.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGuardar.Click
        ' A reason is required to save. Whitespace counts as text, so a single space passes this
        ' check.
        If txtRazon.Text <> "" Then
            ejecutoQuery()
        Else
            MessageBox.Show("Debe de indicar una razón por la que esta guardando la alarma", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub BtnSal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSal.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub btnAgregarEvidencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregarEvidencia.Click
        Me.GuardarEvidencia()
    End Sub

    ''' <summary>
    ''' Lets the user pick any file, starting on the Desktop, and stores its bytes as evidence for
    ''' the current alarm. The function never assigns a return value, so callers always get False.
    ''' </summary>
    Private Function GuardarEvidencia() As Boolean

        Dim strmyDocuments As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim objExcel As New OpenFileDialog()

        Dim BLLgrabarexcel As Boolean
        Dim lsRutaTemp As String

        Dim clsLn As New clsComplejo

        lsRutaTemp = Application.StartupPath & "\EvidenciaAlarmas\IdProducto_" & clsVaribles.Id_Producto & "-IdTransaccion_" & clsVaribles.Id_Transaccion & "-IdPatron_" & clsVaribles.Id_Patron

        objExcel.InitialDirectory = strmyDocuments

        objExcel.Filter = "All files (*.*)|*.*"

        If objExcel.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try

                If Not objExcel.FileName Is Nothing Then

                    Dim lsCliente As String
                    Dim rArchivo As Object
                    ' The whole file is read into memory before any database call.
                    rArchivo = My.Computer.FileSystem.ReadAllBytes(objExcel.FileName)

                    Dim PclsSQL As New ClassSQL
                    lsCliente = clsVaribles.Id_Transaccion

                    ' With a blank transaction ID both the duplicate check and the insert are
                    ' skipped, so nothing is saved and no message appears.
                    If lsCliente.Trim() = String.Empty Then
                    Else
                        ' Duplicates are checked only by file name and transaction ID, while the
                        ' insert also stores product and pattern. For example, a file named a.pdf
                        ' already saved for transaction 10 under any product is rejected.
                        If PclsSQL.BuscaDatos("select * from tbl_Evidencias where nombrearchivo = '" & objExcel.SafeFileName.Replace("'", "''") & "' AND IdTransaccion = " & lsCliente) Then

                            MessageBox.Show("La alarma " & lsCliente & " ya cuenta con un archivo del mismo nombre, favor de verificar!", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Function

                        End If
                    End If

                    If lsCliente.Trim() <> String.Empty Then
                        BLLgrabarexcel = PclsSQL.IngresaArchivoAlarma(clsVaribles.Id_Producto, clsVaribles.Id_Patron, lsCliente, objExcel.SafeFileName, rArchivo)
                    End If

                    ' The audit row is written only when IngresaArchivoAlarma reports success; a
                    ' failed insert ends silently without a message.
                    If BLLgrabarexcel = True Then
                        Dim strSQL As String

                        ' The audit call passes codes 115 and 24, the user, a description that
                        ' lists the three IDs, the product and user name, the machine name and
                        ' today's date formatted by ObtenFecha.
                        strSQL = "spGrabaAuditoria 115," _
                                & clsVaribles.varUsuario & ", " _
                                & "24," _
                                & "'Se agregó archivo de evidencia en " _
                                & "Id. Producto = " & clsVaribles.Id_Producto & ";" _
                                & "Id. Transaccion = " & clsVaribles.Id_Transaccion & ";" _
                                & "Id. Patron = " & clsVaribles.Id_Patron & "'," _
                                & "'" & (My.Application.Info.ProductName + "/" + VariablesGlobales.gblUsuario).Replace("'", "''") & "'," _
                                & "'" & CStr(VariablesGlobales.gblMaquina).Replace("'", "''") & "'," _
                                & "'" & clsLn.ObtenFecha(Date.Now.Date, "YYYYMMDD") & "'"

                        clsLn.sbInserta(strSQL)

                        MessageBox.Show("Los archivos se agregaron correctamente !", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                End If
            Catch exp As Exception
                MessageBox.Show("No se puede obtener el archivo seleccionado. Original error: " & exp.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        End If

    End Function

    Private Sub btnVerEvidencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerEvidencia.Click
        Me.VerEvidencia()
    End Sub

    ''' <summary>
    ''' Hands the three record IDs to the evidence list form, shows it modally over this form and
    ''' disposes it once it closes.
    ''' </summary>
    Private Function VerEvidencia() As Boolean
        Try
            Dim frmListaEvidenciasAlarmas1 As New frmListaEvidenciasAlarmas()

            frmListaEvidenciasAlarmas1.Id_Patron = clsVaribles.Id_Patron
            frmListaEvidenciasAlarmas1.Id_Transaccion = clsVaribles.Id_Transaccion
            frmListaEvidenciasAlarmas1.Id_Producto = clsVaribles.Id_Producto
            frmListaEvidenciasAlarmas1.ShowDialog(Me)
            frmListaEvidenciasAlarmas1.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Sub btnAlarma24h_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlarma24h.Click
        Me.Alarma24h()
    End Sub

    ''' <summary>
    ''' Runs two saves back to back. The first saves status 3 with a fixed "Alarma de 24 Horas" note
    ''' and reason; the second saves status 5. Each save writes its own update and audit entry.
    ''' </summary>
    Private Function Alarma24h() As Boolean

        Try
            ' Global flag set only for the duration of the two saves; it is cleared on both the
            ' normal path and the error path.
            VariablesGlobales.gblA24Hrs = 1

            txtReportadoPor.Enabled = False
            txtNombre.Enabled = False
            txtNo_Referencia.Enabled = False
            cmbEstatus.SelectedValue = 3
            txtDescripcion.Text = "Alarma de 24 Horas"
            txtRazon.Text = "Alarma de 24 Horas"
            chkListRazon.Visible = False
            chkListRazon.Enabled = False
            cmbEstatus.Enabled = False
            ' Saving is disabled before the first save, so the user cannot trigger another save
            ' while or after this runs.
            BtnGuardar.Enabled = False

            Dim f As New Detalles
            f.Text = "Detalle Crédito"
            f.Refresh()
            ejecutoQuery()

            Dim Siti As New ClassSITI

            '//////////////////// Revertir alarma ////////////////////
            cmbEstatus.SelectedValue = 5
            ' The 24-hour button and the text boxes are disabled before the second save, which
            ' sends the same fixed note and reason again.
            btnAlarma24h.Enabled = False
            txtDescripcion.Enabled = False
            txtRazon.Enabled = False
            f.Refresh()
            ejecutoQuery()

            ' The flag is reset here and again in the catch, which reports the error.
            VariablesGlobales.gblA24Hrs = 0

        Catch ex As Exception
            VariablesGlobales.gblA24Hrs = 0
            MessageBox.Show("Reportes; Alarma24h:" + ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Function

    Private Sub btnPersonasRelacionadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPersonasRelacionadas.Click
        Dim frm As New PersonasRelacionadas
        ' Passes the alarm type received from the caller, then disposes the related-persons form
        ' once its modal dialog closes.
        frm.IdTipoalarma = IdTipoAlarma
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
