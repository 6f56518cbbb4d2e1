' Shows unusual alerts not yet investigated in one grid, in one of two modes fixed by the
' constructor argument: alerts with transactions, filtered by pattern, client and account, or
' alerts without transactions, filtered by alarm type. Each mode builds a stored-procedure call
' from its filter controls, loads the result into C1TrueDBGrid1 and stores the call text in
' clsVaribles.VarSQL. Double-clicking a row copies its fields into shared clsVaribles values and
' opens a modal detail form, and the grid is reloaded when that form closes. In the transaction
' mode, rows ticked in the Marcar column can be handled together through CierreGrupal, which gets
' their IDs as a list, as an array and as shared values.
Imports C1.Win.C1TrueDBGrid
Public Class frmVigenciaCon
    Dim clsVar As New clsVaribles
    ''' <summary>
    ''' ConTran and SinTran pick the mode; the constructor sets at most one of them, and the Load,
    ''' search, clear and double-click handlers branch on them.
    ''' </summary>
    Dim ConTran As Boolean = False
    Dim SinTran As Boolean = False

    Sub New(ByVal Opcion As Integer)
        InitializeComponent()

        ' Opcion 0 selects the with-transaction mode and 1 the without-transaction mode; any other
        ' value leaves both flags False, so Load only fills the combos and the grid stays unbound.
        If Opcion = 0 Then ConTran = True
        If Opcion = 1 Then SinTran = True

    End Sub

    Private Sub frmVigenciaCon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Combos are filled before the search, so each SelectedIndex is already -1 and the first
        ' query sends NULL for every filter.
        llenarCombos()
        If ConTran Then
            DesHeader.Text = "Vigencia Alertas Con Transacción"
            Me.Text = "Vigencia Alertas Con Transacción"
            ' IsCon and isSin show only the filter group box of the active mode, gb1 or gb2.
            IsCon()
            BuscarCon()
        End If
        If SinTran Then
            DesHeader.Text = "Vigencia Alertas sin Transacción"
            Me.Text = "Vigencia Alertas sin Transacción"
            isSin()
            BuscarSin()
        End If

        ' These legend colours match the row colours chosen in C1TrueDBGrid1_FetchRowStyle.
        lblAlarmados.BackColor = Color.CornflowerBlue
        lblNoalarmados.BackColor = Color.LightGray

    End Sub
    Private Sub IsCon()
        gb1.Visible = True
        gb2.Visible = False
    End Sub

    Private Sub isSin()
        gb1.Visible = False
        gb2.Visible = True
    End Sub

    Private Sub llenarCombos()
        Dim clsCombo As New clsComplejo
        clsCombo.sbLlenaCombo("spLlenaComboCliente " & clsVaribles.liPerfilB, cmbCliente)
        cmbCliente.SelectedIndex = -1

        clsCombo = New clsComplejo
        ' Both pattern combos list only alarm types 2 and 3, with CLAVE as the value sent to the
        ' procedures and NOMBRE as the shown text.
        clsCombo.sbLlenaCombo("SELECT IDTIPOALARMA CLAVE, ALARMA NOMBRE FROM CAT_TIPO_ALARMA  WHERE IDTIPOALARMA IN (2,3)", cmbPatron)
        cmbPatron.SelectedIndex = -1

        clsCombo = New clsComplejo
        clsCombo.sbLlenaCombo("SELECT IDTIPOALARMA CLAVE, ALARMA NOMBRE FROM CAT_TIPO_ALARMA  WHERE IDTIPOALARMA IN (2,3)", cmbAlarmas)
        cmbAlarmas.SelectedIndex = -1
    End Sub


    Private Sub BuscarSin()
        Dim strSql As String
        Dim myDatSet As New DataSet
        Dim myCls As New clsComplejo

        strSql = ArmarSQLss()
        myDatSet = myCls.fdtDataSetTablaESP(strSql)
        clsVaribles.VarSQL = strSql

        ' Unbinding and clearing the columns first lets the new table build its own columns, since
        ' the two modes return different column sets.
        C1TrueDBGrid1.DataSource = Nothing
        C1TrueDBGrid1.Columns.Clear()
        C1TrueDBGrid1.Refresh()

        C1TrueDBGrid1.DataSource = myDatSet.Tables(0)
        ' The first column of the result is hidden.
        C1TrueDBGrid1.Splits(0).DisplayColumns(0).Visible = False
        lblNumReg.Text = "Total de Registros " & C1TrueDBGrid1.RowCount

        Dim X As Integer
        For X = 0 To C1TrueDBGrid1.Columns.Count - 1
            C1TrueDBGrid1.Splits(0).DisplayColumns(X).AutoSize()
        Next


    End Sub

    Private Sub BuscarCon()
        Dim strSql As String
        Dim myDatSet As New DataSet
        Dim myCls As New clsComplejo

        strSql = ArmarSQL()
        myDatSet = myCls.fdtDataSetTablaESP(strSql)
        clsVaribles.VarSQL = strSql

        C1TrueDBGrid1.DataSource = Nothing 'Para que refresque el grid
        C1TrueDBGrid1.Columns.Clear()
        C1TrueDBGrid1.Refresh()

        C1TrueDBGrid1.DataSource = myDatSet.Tables(0)

        ' The result must contain a Marcar column; its stored "0" and "1" show as an unchecked or
        ' checked box, and Agrupar finds ticked rows by CellText "True". The value items start
        ' empty on each load because the columns were just cleared.
        Dim valueItems As ValueItemCollection = C1TrueDBGrid1.Columns("Marcar").ValueItems.Values
        valueItems.Add(New ValueItem("0", False))
        valueItems.Add(New ValueItem("1", True))
        C1TrueDBGrid1.Columns("Marcar").ValueItems.Presentation = PresentationEnum.CheckBox
        C1TrueDBGrid1.Columns("Marcar").ValueItems.Translate = True

        Dim Col As C1.Win.C1TrueDBGrid.C1DisplayColumn

        For Each Col In C1TrueDBGrid1.Splits(0).DisplayColumns
            Col.AutoSize()

            ' Binary comparison makes this case-sensitive: a column named IDTRANSACCION is hidden,
            ' while one named IdCliente stays visible.
            If InStr(Col.Name, "ID", CompareMethod.Binary) > 0 Then
                Col.Visible = False
            End If

        Next

        C1TrueDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy
        lblNumReg.Text = "Total de Registros " & C1TrueDBGrid1.RowCount
        myCls.ColsGridAutosize(C1TrueDBGrid1)
        C1TrueDBGrid1.Columns(2).GroupInfo.ColumnVisible = True
        C1TrueDBGrid1.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.GroupBy

    End Sub


    Private Function ArmarSQL() As String
        Dim strSql As String
        Dim CodPatron As String = "NULL"
        Dim CodCliente As String = "NULL"
        Dim NumCta As String = "NULL"

        ' The call has the procedure name followed by three comma-separated arguments; each unset
        ' filter stays as the literal NULL.
        strSql = "SPR_InusualesNoInvestigados "
        ' Combo values are inserted without quotes.
        If cmbPatron.SelectedIndex > -1 Then CodPatron = cmbPatron.SelectedValue
        If cmbCliente.SelectedIndex > -1 Then CodCliente = cmbCliente.SelectedValue
        ' Blank or space-only account text sends NULL; other text is quoted, with single quotes
        ' doubled but not trimmed. Example: pattern 3, no client, account 12'34 gives
        ' SPR_InusualesNoInvestigados 3,NULL,'12''34'.
        If txtCuenta.Text.Trim.Length > 0 Then NumCta = "'" & txtCuenta.Text.Replace("'", "''") & "'"

        strSql = strSql & CodPatron & "," & CodCliente & "," & NumCta

        Return (strSql)

    End Function

    Private Function ArmarSQLss() As String
        Dim strSql As String
        Dim CodPatron As String = "NULL"

        strSql = "SPR_InusualesNoInvestigadosSinTX "
        ' Example: alarm type 2 selected gives SPR_InusualesNoInvestigadosSinTX 2; no selection
        ' gives SPR_InusualesNoInvestigadosSinTX NULL.
        If cmbAlarmas.SelectedIndex > -1 Then CodPatron = cmbAlarmas.SelectedValue

        strSql = strSql & CodPatron

        Return (strSql)

    End Function


    ''' <summary>
    ''' Only the filters are reset; the grid keeps its rows until the next search.
    ''' </summary>
    Private Sub LimpiarCon()
        cmbCliente.SelectedIndex = -1
        cmbPatron.SelectedIndex = -1
        cmbCliente.SelectedIndex = -1
        cmbPatron.SelectedIndex = -1
        txtCuenta.Text = ""
    End Sub


    Private Sub Agrupar()
        Try

            Dim iSel As Integer = 0
            Dim sLis As String = ""
            ' Holds up to 10001 ticked rows (indexes 0 to 10000) in three columns: transaction,
            ' product and pattern IDs.
            Dim VectorT(10000, 2) As String
            Dim Detin As Boolean = False
            Dim Detaed As Boolean = False
            Dim Msg As String = ""
            Dim MsgTin As String = ""
            Dim MsgTaed As String = ""


            ' Pending window messages are processed before the rows are read.
            System.Windows.Forms.Application.DoEvents()
            'recorrer el DataSource de la grilla
            For X As Integer = 0 To C1TrueDBGrid1.RowCount - 1
                'verificar cada valor de la pos X del campo "Marcar"
                If C1TrueDBGrid1.Columns("Marcar").CellText(X) = "True" Then
                    ' iSel counts ticked rows and also fills VectorT from row 0 upward; sLis
                    ' collects their transaction IDs, so IDs 12 and 15 give "12; 15; ".
                    iSel = iSel + 1

                    sLis = sLis & C1TrueDBGrid1.Columns("IDTRANSACCION").CellText(X) & "; "
                    VectorT(iSel - 1, 0) = C1TrueDBGrid1.Columns("IDTRANSACCION").CellText(X)
                    VectorT(iSel - 1, 1) = C1TrueDBGrid1.Columns("IDPRODUCTO").CellText(X)
                    VectorT(iSel - 1, 2) = C1TrueDBGrid1.Columns("IDPATRON").CellText(X)

                    ' Ticked rows with status 4 or 5 are gathered into separate lists, and any
                    ' such row blocks the whole group.
                    If C1TrueDBGrid1.Columns("IDESTATUSALARMA").CellText(X) = "4" Then  '4 alarmado  5 por enviar , 6 desalarmado
                        Detin = True
                        MsgTin = MsgTin & C1TrueDBGrid1.Columns("IdTransaccion").CellText(X) & "; "
                    End If

                    If C1TrueDBGrid1.Columns("IDESTATUSALARMA").CellText(X) = "5" Then  '4 alarmado  5 por enviar , 6 desalarmado
                        Detaed = True
                        MsgTaed = MsgTaed & C1TrueDBGrid1.Columns("IdTransaccion").CellText(X) & "; "

                    End If
                End If

            Next

            If Detin Then
                Msg = "Los elementos seleccionados de la lista con id. transacción " & MsgTin & " tienen estatus cerrado, no se pueden gestionar." & vbCrLf
            End If
            If Detaed Then
                Msg = Msg & "Los elementos seleccionados de la lista con id. transacción " & MsgTaed & " tienen estatus enviado, no se pueden gestionar." & vbCrLf
            End If
            ' Status is checked before the count, so a single ticked blocked row reports its
            ' status, not the two-row minimum.
            If Detin Or Detaed Then
                MsgBox(Msg & " Favor de revisar!", MsgBoxStyle.Exclamation, "MINDS")
                Exit Sub
            End If

            ' Grouping needs at least two ticked rows, none of them blocked.
            If iSel < 2 Then
                MsgBox("Debe seleccionar al menos dos elementos de la lista, favor de verificar!", MsgBoxStyle.Exclamation, "MINDS")
                Exit Sub
            End If


            ' The product and pattern lists in clsVaribles are built before ShowDialog, so they
            ' are already set when the dialog opens.
            Dim Frm_Cierre As New CLIENTE.CierreGrupal
            Frm_Cierre.ListaTransacciones = sLis
            Frm_Cierre.arreglo = VectorT
            clsVaribles.Id_Producto = ""
            clsVaribles.Id_Patron = ""
            For III As Integer = 0 To C1TrueDBGrid1.RowCount - 1
                'verificar cada valor de la pos III del campo "Marcar"
                If C1TrueDBGrid1.Columns("Marcar").CellText(III) = "True" Then
                    ' The shared values are cleared before this loop and then appended to.
                    ' Example: products 7 and 9 give "7 , 9 , ".
                    clsVaribles.Id_Producto = clsVaribles.Id_Producto + (C1TrueDBGrid1.Columns("IDPRODUCTO").CellValue(III) & " , ")
                    clsVaribles.Id_Patron = clsVaribles.Id_Patron + (C1TrueDBGrid1.Columns("IDPATRON").CellValue(III) & " , ")
                End If
            Next
            Frm_Cierre.ShowDialog(Me)
            ' Reloading rebuilds the grid from the procedure, which also drops the current ticks.
            BuscarCon()


        Catch ex As Exception
            ' Any error in this method, including more ticked rows than VectorT holds, ends here
            ' with only the message shown.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BtnConsul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsul.Click
        If ConTran Then
            BuscarCon()
        End If
        If SinTran Then

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click
        If ConTran Then
            LimpiarCon()

        End If
        If SinTran Then

        End If

    End Sub


    Private Sub btnAgrupar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgrupar.Click
        Agrupar()
    End Sub

    Private Sub C1TrueDBGrid1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid1.DoubleClick
        If ConTran Then
            dobleCon()
        End If
        If SinTran Then
            dobleSIN()
        End If

    End Sub

    Private Sub dobleCon()
        Try

            Dim registro As Integer = Me.C1TrueDBGrid1.Row

            ' An empty grid has no current row to read, so nothing opens.
            If Me.C1TrueDBGrid1.RowCount <= 0 Then Exit Sub

            'lee los valores del registro seleccionado en el GRID
            clsVaribles.ReportadoPor = Me.C1TrueDBGrid1.Columns.Item("PATRON").Text
            clsVaribles.Nombre = Me.C1TrueDBGrid1.Columns.Item("CLIENTE").Text
            clsVaribles.No_Referencia = Me.C1TrueDBGrid1.Columns.Item("NUMEROREFERENCIA").Text
            clsVaribles.Id_Transaccion = Me.C1TrueDBGrid1.Columns.Item("IDTransaccion").Text
            clsVaribles.Id_Producto = Me.C1TrueDBGrid1.Columns.Item("IdProducto").Text
            clsVaribles.Id_SubProducto = Me.C1TrueDBGrid1.Columns.Item("IdSubproducto").Text
            clsVaribles.Id_Patron = Me.C1TrueDBGrid1.Columns.Item("IdPatron").Text
            clsVaribles.Id_EstatusTransaccion = Me.C1TrueDBGrid1.Columns.Item("IDESTATUSALARMA").Text

            ' Detalles gets fecha and IDTIPOALARMA as properties, while the other fields of the
            ' row go through the shared clsVaribles values set above.
            Dim FrmDet As New CLIENTE.Detalles
            FrmDet.Text = "Detalle"
            FrmDet.fecha24 = Me.C1TrueDBGrid1.Columns.Item("fecha").Text
            FrmDet.IdTipoAlarma = Me.C1TrueDBGrid1.Columns.Item("IDTIPOALARMA").Text
            FrmDet.ShowDialog()
            ' After the modal form closes, the grid is reloaded with the current filters.
            BuscarCon()

            Exit Sub


        Catch ex As Exception
            ' Err.Number and Err.Description describe the caught exception.
            MessageBox.Show("Surgio un problema " & vbCrLf & Err.Number & " " & Err.Description, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub dobleSIN()
        Try

            Dim registro As Integer = Me.C1TrueDBGrid1.Row

            If Me.C1TrueDBGrid1.RowCount <= 0 Then Exit Sub

            Dim FrmDet As New CLIENTE.DetallesSin
            ' The full name joins NOMBRE and both surnames with single spaces; the ID column is
            ' copied into both the reference and the transaction values.
            clsVaribles.Nombre = Me.C1TrueDBGrid1.Columns.Item("NOMBRE").Text & " " & Me.C1TrueDBGrid1.Columns.Item("APELLIDO PATERNO").Text & " " & Me.C1TrueDBGrid1.Columns.Item("APELLIDO MATERNO").Text
            clsVaribles.No_Referencia = Me.C1TrueDBGrid1.Columns.Item("ID").Text
            clsVaribles.Id_Transaccion = Me.C1TrueDBGrid1.Columns.Item("ID").Text
            clsVaribles.Id_EstatusTransaccion = Me.C1TrueDBGrid1.Columns.Item("ID ESTATUS TRANSACCIÓN").Text

            FrmDet.ShowDialog()
            ' The detail form is modal, so this reload runs only after it closes.
            BuscarSin()

            Exit Sub


        Catch ex As Exception
            MessageBox.Show("Surgio un problema " & vbCrLf & Err.Number & " " & Err.Description, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub C1TrueDBGrid1_FetchRowStyle(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles C1TrueDBGrid1.FetchRowStyle

        ' Runs for each painted row in both modes, so each result must have a DIAS VENCIMIENTO
        ' column.
        Dim diasVenc As String = C1TrueDBGrid1.Columns("DIAS VENCIMIENTO").CellText(e.Row).ToString()

        ' The comparison is between strings, not numbers: text that sorts before "0" colours the
        ' row blue, and anything else makes it gray.
        If diasVenc < "0" Then
            e.CellStyle.BackColor = Color.CornflowerBlue
        Else
            e.CellStyle.BackColor = Color.LightGray
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Search button of the without-transaction filter box; BtnConsul only searches in the
        ' other mode.
        BuscarSin()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarSin.Click
        cmbAlarmas.SelectedValue = -1
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
