' Lets a user browse anonymous reports in a grid, load one into edit fields by double-click,
' change its OC comment and status, and save it. LLenaGrid fills the grid from ReporteAnonimo, and
' the double-click copies the chosen row into the text boxes while keeping the prior comment and
' status text. btnGuardar validates the edit, then Actualizacion runs the update procedure. On an
' "OK" reply it reloads the grid, writes an audit entry from the old and new values, and clears
' the fields. FilaActual is shared state: -1 means no record is loaded, which blocks saving.
Imports System.Data.SqlClient
Public Class FrmRepAnonimo

    ''' <summary>
    ''' Grid row of the loaded record, or -1 when none is loaded. The double-click sets it,
    ''' LimpiaCampos resets it, and btnGuardar refuses to save while it is below zero.
    ''' </summary>
    Private FilaActual As Integer
    Private Sub FrmRepAnonimo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call LLenaGrid()
            Me.FilaActual = -1

            ''''######## LIMPIA COMBOS ##########''''
            Me.cmbEstatus.Items.Clear()
            ' Key 0 is a placeholder that btnGuardar rejects through its SelectedValue <= 0 check.
            ' Keys 1 and 2 match the IdEstatus values that the grid query's CASE turns into text.
            Dim selectOptions = New Dictionary(Of Integer, String)()
            selectOptions.Add(0, "SELECCIONAR ESTATUS")
            selectOptions.Add(1, "NO REVISADO")
            selectOptions.Add(2, "REVISADO")

            Me.cmbEstatus.DataSource = New BindingSource(selectOptions, Nothing)
            Me.cmbEstatus.DisplayMember = "Value"
            Me.cmbEstatus.ValueMember = "Key"
            ' LLenaGrid catches its own errors, so this Catch mostly covers the combo setup.
            Me.cmbEstatus.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show("Hubo un problema en el acceso a la base de datos.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub LLenaGrid()
        Dim sSql As String
        Dim clsComplejo As New clsComplejo
        Try
            ' Column order matters because the double-click reads by index: 0 Id, 1 Reporte, 2
            ' Datos, 3 Fecha, 4 Comentarios OC, 5 Estatus, 6 Estatus Reporte, 7 Fecha Ultima
            ' Modif.
            sSql = "SELECT IdReporte Id, Reporte, DatosPersona Datos, Fecha, ComentariosOC [Comentarios OC], IdEstatus Estatus, "
            sSql += " (CASE WHEN IdEstatus = 1 THEN 'NO REVISADO' "
            sSql += "       WHEN IdEstatus = 2 THEN 'REVISADO' "
            ' An IdEstatus other than 1 or 2 leaves Estatus Reporte NULL.
            sSql += "  END ) [Estatus Reporte], FechaUltMod  [Fecha Ultima Modif.] "
            sSql += " FROM ReporteAnonimo "

            clsComplejo.fdtDataSetTabla(sSql)
            ' Each call rebinds the grid to a fresh DataSet, so a reload drops any earlier sort
            ' position.
            Me.GRDMasterRep.SetDataBinding(clsComplejo.ds, "Tabla")
        Catch ex As Exception
            MessageBox.Show("Hubo un problema en el acceso a la base de datos.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub GRDMasterRep_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRDMasterRep.DoubleClick
        Dim LlenaCampo As New SenteciasSQL.ClassSQL

        Try

            If Me.GRDMasterRep.Row < 0 Then
                Exit Sub
            Else
                Me.FilaActual = Me.GRDMasterRep.Row
                ' The bound list follows the grid's current sort, so the visual row maps to the right record.
                Dim drFila As System.Data.DataRowView = CType(CType(Me.GRDMasterRep.BindingContext(Me.GRDMasterRep.DataSource, "Tabla"), CurrencyManager).List(FilaActual), System.Data.DataRowView)

                ' Indexes 3 (Fecha) and 6 (status text) are not shown. The numeric status at 5
                ' selects the combo entry by key.
                Me.txtIdReporte.Text = drFila(0)
                Me.txtReporte.Text = drFila(1) & ""
                Me.txtDatosPersona.Text = drFila(2) & ""
                Me.txtComentarios.Text = drFila(4) & ""
                Me.cmbEstatus.SelectedValue = drFila(5)
                Me.txtFechaUltMod.Text = drFila(7) & ""

                ' These snapshots feed the no-change check in btnGuardar and the "previous" values
                ' in GuardaAuditoria. The status snapshot is the display text, such as "NO
                ' REVISADO", not the key.
                Me.txtComenAnterior.Text = Me.txtComentarios.Text
                Me.txtEstatusAnterior.Text = Me.cmbEstatus.SelectedItem.Value

            End If
        Catch error1 As Exception
            MessageBox.Show("Error Busqueda; sbBuscas: " & error1.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim clsComplejo As New clsComplejo
        Try
            If Me.FilaActual < 0 Then
                MessageBox.Show("Seleccione un registro para actualizar el reporte.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Me.txtComentarios.Text.Trim = "" Then
                MessageBox.Show("Escriba un comentario para actualizar el reporte.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Me.cmbEstatus.SelectedValue <= 0 Then
                MessageBox.Show("Seleccione un estatus para actualizar el reporte.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf Me.txtComentarios.Text = Me.txtComenAnterior.Text And Me.txtEstatusAnterior.Text = Me.cmbEstatus.SelectedItem.Value Then
                MessageBox.Show("No hay cambios en el comentario ni tampoco en el estatus. No hay nada que guardar.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' guarda los datos
            Call Actualizacion(Me.txtIdReporte.Text, Me.txtComentarios.Text, Me.cmbEstatus.SelectedValue)


        Catch ex As Exception
            MessageBox.Show("Hubo un problema en el acceso a la base de datos.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub Actualizacion(ByVal iIdReporte As Integer, _
                            ByVal sComentario As String, _
                              ByVal iEstatus As Integer)
        Dim clsComplejo As New clsComplejo
        Dim strSQL As String

        strSQL = "EXEC sp_U_ReporteAnomimo @IdReporte, @ComentariosOC, @IdEstatus "

        ' The connection is opened outside the Try, so a failure here propagates to btnGuardar's
        ' handler.
        clsComplejo.ConectaBD()
        Dim comGuardar As SqlCommand = New SqlCommand(strSQL, clsComplejo.cn)

        comGuardar.Parameters.Add("@IdReporte", SqlDbType.Int)
        comGuardar.Parameters("@IdReporte").Value = iIdReporte

        comGuardar.Parameters.Add("@ComentariosOC", SqlDbType.VarChar)
        comGuardar.Parameters("@ComentariosOC").Value = sComentario

        comGuardar.Parameters.Add("@IdEstatus", SqlDbType.Int)
        comGuardar.Parameters("@IdEstatus").Value = iEstatus

        Try
            ' The procedure's first returned value must be the text "OK" to count as success. If
            ' no value comes back, ToString throws and the Catch reports a database problem.
            Dim sError As String = comGuardar.ExecuteScalar().ToString()
            If sError = "OK" Then
                MessageBox.Show("El registro se guardó correctamente.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call LLenaGrid()
                ' Restores the grid position after the reload. It uses FilaActual before
                ' LimpiaCampos resets it to -1.
                Me.GRDMasterRep.Row = FilaActual
                ' Must run before LimpiaCampos, because the audit text is read from the text boxes
                ' that LimpiaCampos empties.
                Call GuardaAuditoria()
                Call LimpiaCampos()
            Else
                MessageBox.Show("Hubo un problema al guardar la información.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("Hubo un problema en el acceso a la base de datos.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Runs on both success and failure, since the Try above swallows its exceptions.
        clsComplejo.sbCierraCn()
    End Sub

    Sub GuardaAuditoria()
        Try
            Dim clsComplejo As New clsComplejo
            Dim rtMyUtils As New ClassMyUtils
            Dim strDecAuditoria As String = ""

            strDecAuditoria = "Actualizacion de Reporte Anónimo."
            strDecAuditoria = strDecAuditoria & " Num. IdReporte : " & Me.txtIdReporte.Text & ",  "
            ' Single quotes are removed from both comments before they go into the audit
            ' description.
            strDecAuditoria = strDecAuditoria & " Comentario Anterior: " & Me.txtComenAnterior.Text.Replace("'", "") & ",  "
            strDecAuditoria = strDecAuditoria & " Estatus anterior: " & Me.txtEstatusAnterior.Text & ",  "

            strDecAuditoria = strDecAuditoria & " Comentario Nuevo: " & Me.txtComentarios.Text.Replace("'", "") & ",  "
            strDecAuditoria = strDecAuditoria & " Estatus Nuevo: " & Me.cmbEstatus.SelectedItem.Value

            ' The numeric argument is passed through unchanged. Its meaning lives in RT_Auditoria.
            Call rtMyUtils.RT_Auditoria(clsVaribles.varUsuario, 4, My.Computer.Name, "Minds Cliente", strDecAuditoria)
        Catch ex As Exception
            MessageBox.Show("Hubo un problema al generar el registro de auditoria.", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Sub LimpiaCampos()
        txtReporte.Text = ""
        txtDatosPersona.Text = ""
        txtComentarios.Text = ""
        ' Selecting key 0 returns the combo to the placeholder. txtComenAnterior and
        ' txtEstatusAnterior are left as they are.
        cmbEstatus.SelectedValue = 0
        txtFechaUltMod.Text = ""
        ' After this, another save requires a new double-click to load a record.
        Me.FilaActual = -1
        Me.txtIdReporte.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both buttons open a modal dialog and return only when it is closed.
        Dim frm As New frmEmailAnonimo
        frm.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTP.Click
        Dim frm As New FrmEmailFTP
        frm.ShowDialog()
    End Sub
End Class
