''' <summary>
''' Shows the dormant accounts of one chosen product in a grid, with buttons to run the query, clear
''' the form, export to Excel and close. The Consulta button runs sbBuscar2, which checks the inputs
''' and builds a stored procedure call from the product id, the filter option and the day count. It
''' then binds the first result table to the grid, formats its columns and writes an audit entry.
''' Exportar works from the DataSet held by clCmp, and sbBuscar2 replaces clCmp with a new instance
''' on each query. BanProducto records whether the alias product list has been loaded, and refrescar
''' resets it.
''' </summary>
Public Class DormatAccount
    Private clCmp As New clsComplejo
    Private clProducto As New clsComplejo
    Private BanProducto As Boolean
    Public Shared _IdProducto As String
    Public Shared _IdTransaccion As String
    Public Shared _NoCuenta As String

    Private Sub DormatAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing the selection after filling the combo leaves no product selected, so the user
        ' must pick one before sbBuscar2 will run.
        BanProducto = False : clProducto.sbLlenaCombo("spLlenaComboProducto", cmbProducto) : cmbProducto.SelectedIndex = -1
    End Sub

    Private Sub Exportar()
        Try
            ' A fresh clCmp has no tables until a query has run, and that case gets its own
            ' message.
            If clCmp.ds.Tables.Count = 0 Then
                MessageBox.Show("Realiza una consulta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf clCmp.ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("No hay datos para exportar ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf clCmp.ds.Tables(0).Rows.Count > 65000 Then
                MessageBox.Show("El número de filas a exportar excede el número permitido de filas en Excel", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim resp As DialogResult = MessageBox.Show("Este proceso requerirá algunos minutos, ¿Desea continuar? ", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resp = Windows.Forms.DialogResult.Yes Then
                    ' Copy duplicates both the structure and the rows, so the exporter never
                    ' touches the DataSet behind clCmp.
                    Dim dtsExport As DataSet = clCmp.ds.Copy
                    Dim exc As New aExcel
                    exc.Titulo = Me.Text
                    exc.ExportDataset(dtsExport)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS - DormatAccount - Exportar", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub refrescar()
        cmbProducto.SelectedIndex = -1
        ' Setting the data source to Nothing and clearing the bindings leaves an empty grid until
        ' the next query.
        DataGrid1.DataSource = Nothing : DataGrid1.DataBindings.Clear()
        txtCliente.Text = ""
        txt_Dias.Text = ""
        Label2.Text = "Resultados: "
        ' Resetting the flag makes the next drop-down event reload the alias product list.
        BanProducto = False
    End Sub

    Private Sub cmbProducto_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The alias list is loaded only on the first drop-down after a load or clear, and later
        ' drop-downs reuse the loaded items.
        If BanProducto = False Then
            clProducto.sbLlenaCombo("spLlenaComboProductoAlias", cmbProducto)
        End If
        BanProducto = True
    End Sub

    Public Sub sbBuscar2()
        Try

            Dim strSQL As String
            Dim strSP As String
            Dim dtsCodigos As DataSet
            Dim noRegistros As Integer

            ' A day count is needed only for the by-days and both-criteria options, so the
            ' never-operated option may leave the box empty.
            If opt_Days.Checked Or opt_All.Checked Then
                If Trim(txt_Dias.Text) = "" Or Not IsNumeric(txt_Dias.Text) Then
                    MessageBox.Show("Es necesario proporcionar el número de días a considerar.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txt_Dias.Focus()
                    Exit Sub
                End If
            End If
            If cmbProducto.Text = "" Then
                MessageBox.Show("Es necesario seleccionar un Producto.", "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            strSQL = ""
            Dim noProducto As Integer = CInt(Me.cmbProducto.SelectedValue)
            ' Product value 2 is sent as 3, so product 2 with the by-days option and 30 days gives
            ' "spS_DormatAccount 3,1,30".
            If noProducto = 2 Then noProducto = 3
            strSQL = "spS_DormatAccount " & noProducto
            strSP = "Consulta de todas las Cuentas Dormidas sin filtrar."


            If opt_All.Checked Then
                strSP = "Consulta de Cuentas Dormidas que no han operado; con las cuentas que no han operado en " & txt_Dias.Text & " días. (Ambos criterios)"
                ' The mode codes are 3 for both criteria, 2 for never operated and 1 for by days.
                ' Only modes 1 and 3 add the day count, converted with CLng.
                strSQL = strSQL & ",3," & CLng(txt_Dias.Text)
            ElseIf opt_NeverOp.Checked Then
                strSP = "Consulta de Cuentas Dormidas que no han operado."
                strSQL = strSQL & ",2"
            ElseIf opt_Days.Checked Then
                strSP = "Consulta de Cuentas Dormidas que no han operado en " & txt_Dias.Text & " días"
                strSQL = strSQL & ",1," & CLng(txt_Dias.Text)
            End If

            ' A new clsComplejo replaces the previous one, so Exportar sees only the latest query.
            dtsCodigos = New DataSet : clCmp = New clsComplejo
            dtsCodigos = clCmp.fdtDataSet(strSQL)
            DataGrid1.DataSource = dtsCodigos.Tables(0)

            ' With no rows, the grid stays bound to the empty table and the column formatting and
            ' audit steps are skipped.
            If dtsCodigos.Tables(0).Rows.Count = 0 Then
                Label2.Text = "Resultados: 0"
                Exit Sub
            End If

            For Each display As C1.Win.C1TrueDBGrid.C1DisplayColumn In Me.DataGrid1.Splits(0).DisplayColumns
                display.AutoSize()
            Next
            ' The fixed column indexes assume the procedure's result layout has at least seven
            ' columns.
            Me.DataGrid1.Columns(6).NumberFormat = "Currency"
            ' FetchStyle enables per-cell style fetching in the C1 TrueDBGrid for these two
            ' columns.
            Me.DataGrid1.Splits(0).DisplayColumns(5).FetchStyle = True
            DataGrid1.Splits(0).DisplayColumns(2).FetchStyle = True

            noRegistros = dtsCodigos.Tables(0).Rows.Count
            Label2.Text = "Resultados: " & noRegistros

            ' The description is cut to at most 8000 characters before it goes into the audit
            ' message.
            strSP = Mid(strSP, 1, 8000)
            Dim cMyUI As New ClassMyUtils
            Dim strMsg As String = "Producto: " & cmbProducto.Text & ". " & strSP
            ' The audit message combines the product text with the description of the chosen
            ' filter.
            cMyUI.RT_Auditoria(clsVaribles.varUsuario, 118, 1, strMsg)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "MINDS - DormatAccount - sbBuscar", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OcultaColums()
        Try
            ' Columns are hidden only when a query has filled the DataSet.
            If clCmp.ds.Tables.Count <> 0 Then
                clCmp.OcultarColumna("Id_Producto")
            End If
        Catch oExcep As Exception
            MessageBox.Show(oExcep.Message, "MINDS - DormatAccount - OcultaColums", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function consultarOpciones(nombreProducto As String, noOpcionSP As spConsulta, noDias As Integer) As String
        Dim sql As String

        Select Case nombreProducto
            Case "BANCATRADICIONAL"
                sql = "sp_CtasDormidaBT " & noOpcionSP & "," & noDias
            Case "BANCAINTERNACIONAL"
                sql = "sp_CtasDormidaBI " & noOpcionSP & "," & noDias
            Case "MERCADODECAPITALES"
                sql = "sp_CtasDormidaMCapitales " & noOpcionSP & "," & noDias
            Case "CREDITO"
                sql = "sp_CtasDormidaCredito " & noOpcionSP & "," & noDias
            Case "DIVISAS"
                sql = "sp_CtasDormidaDivisas " & noOpcionSP & "," & noDias
        End Select

        Return sql
    End Function

    Private Sub btnConsulta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsulta.Click
        Me.sbBuscar2()
    End Sub

    Private Sub BtnLimpiar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLimpiar1.Click
        refrescar()
    End Sub
    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click
        Exportar()
    End Sub
    Private Sub BntSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalir.Click
        Close()
    End Sub

    Private Enum spConsulta
        porDias = 0
        sinOperaciones = 1
        porAmbos = 2
    End Enum
End Class
