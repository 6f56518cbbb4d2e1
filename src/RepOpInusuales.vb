' Loads the filter lists for a report of unusual transactional operations and colors a result grid
' by the pattern named in each row. The Load handler sets a shared report type, clears the four
' flags, fills four combo boxes through stored procedure commands and then resets their
' selections. ColorGrid attaches one regex cell style per pattern to the third displayed column of
' the grid's first split. Each background color is read from a matching legend label, so a label
' and the grid cells for its pattern show the same color. Any exception while adding styles is
' shown in a message box.
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop

Partial Public Class RepOpInusuales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One clsComplejo instance per combo box; each is used here only to fill its combo through
    ''' sbLlenaCombo.
    ''' </summary>
    Dim Patron As New clsComplejo, Cliente As New clsComplejo, Estatus As New clsComplejo, Producto As New clsComplejo
    ''' <summary>
    ''' Flags that the Load handler resets to False each time the form loads.
    ''' </summary>
    Dim BanCliente, BanCuenta, BanPatron, BanStatus As Boolean

    ''' <summary>
    ''' The grid whose third displayed column of split 0 receives the pattern color styles in
    ''' ColorGrid.
    ''' </summary>
    Friend WithEvents C1TrueDBGrid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents cmbCliente As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPatron As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Legend labels; ColorGrid reads their BackColor at call time, so recoloring a label in the
    ''' designer also recolors that pattern's grid cells.
    ''' </summary>
    Friend WithEvents lblNewInsu As System.Windows.Forms.Label
    Friend WithEvents lblDisposicion As System.Windows.Forms.Label
    Friend WithEvents lblMontMax As System.Windows.Forms.Label
    Friend WithEvents lblZeroBalance As System.Windows.Forms.Label
    Friend WithEvents lblDespercion As System.Windows.Forms.Label
    Friend WithEvents lblPContrarias As System.Windows.Forms.Label
    Friend WithEvents lblDepoBenef As System.Windows.Forms.Label
    Friend WithEvents lbldormida As System.Windows.Forms.Label
    Friend WithEvents lblDivisas As System.Windows.Forms.Label
    Friend WithEvents lblFuncionario As System.Windows.Forms.Label
    Friend WithEvents lblTranXdia As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.Label
    Friend WithEvents lblMonto As System.Windows.Forms.Label
    Friend WithEvents lblInter As System.Windows.Forms.Label
    Friend WithEvents lblKYC As System.Windows.Forms.Label
    Friend WithEvents lblPais As System.Windows.Forms.Label
    Friend WithEvents lblBancoCor As System.Windows.Forms.Label
    Friend WithEvents lblTasa As System.Windows.Forms.Label
    Friend WithEvents lblMzBankSrch As System.Windows.Forms.Label
    Friend WithEvents lblMzExchange As System.Windows.Forms.Label
    Friend WithEvents lblMzAddrSrch As System.Windows.Forms.Label
    Friend WithEvents lblMzTermSrch As System.Windows.Forms.Label
    Friend WithEvents lblMzShellDDA4 As System.Windows.Forms.Label
    Friend WithEvents lblMzShellDDA3 As System.Windows.Forms.Label
    Friend WithEvents lblMzLrgChkOut As System.Windows.Forms.Label
    Friend WithEvents lblAnticipado As System.Windows.Forms.Label
    Friend WithEvents lblSPIDenvioSS As System.Windows.Forms.Label
    Friend WithEvents lblSPIDEnvio As System.Windows.Forms.Label
    Friend WithEvents lblSPIRecepcionSO As System.Windows.Forms.Label
    Friend WithEvents lblSPIRecepcionSS As System.Windows.Forms.Label
    Friend WithEvents lblSPIDenvioSO As System.Windows.Forms.Label
    ''' <summary>
    ''' Header label; its text is set in the Load handler.
    ''' </summary>
    Friend WithEvents DesHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' Product filter, filled with all products on load and left on its first entry.
    ''' </summary>
    Friend WithEvents cmbProducto As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the combos, labels and grid that
    ''' every other method uses.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once, on the form's Load event, before the form is first shown.
    ''' </summary>
    Private Sub InusualesDivisas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TipoReporte is set through the class name, so it is shared state that any other
        ' clsComplejo user sees as 5 after this form loads.
        clsComplejo.TipoReporte = 5
        BanCliente = False
        BanCuenta = False
        BanPatron = False
        BanStatus = False
        ' The client selection is cleared before and after filling, so the list starts with
        ' nothing selected.
        cmbCliente.SelectedIndex = -1
        ' The command text is built by string concatenation, so the client list depends on
        ' clsVaribles.liPerfilB; for a value of 3 the command sent is "spLlenaComboCliente 3".
        Cliente.sbLlenaCombo("spLlenaComboCliente " & clsVaribles.liPerfilB, cmbCliente)
        cmbCliente.SelectedIndex = -1
        ' Index 0 picks the first product entry, so the product filter starts with a value while
        ' the other three start empty.
        Producto.sbLlenaCombo("spLlenaComboProductoTodos", cmbProducto)
        cmbProducto.SelectedIndex = 0
        Estatus.sbLlenaCombo("spLlenaComboEstatusTransacciones", cmbStatus)
        ' The pattern list is requested with its two arguments, NULL and 1, written directly into
        ' the command string.
        Patron.sbLlenaCombo("spLlenaComboPatronProducto NULL,1", cmbPatron)
        ' Selections are applied again after all four fills, in case filling moved them: product
        ' goes to its first entry and the other three to -1, which means no item selected.
        cmbProducto.SelectedIndex = 0
        cmbCliente.SelectedIndex = -1
        cmbPatron.SelectedIndex = -1
        cmbStatus.SelectedIndex = -1

        ' Header text set in code; it replaces any header text given at design time.
        DesHeader.Text = "Operaciones Inusuales Transaccionales"
    End Sub

    Private Function ColorGrid() As Boolean
        Try
            ' Each style below is matched with AddRegexCellStyle, which applies it to cells whose
            ' text matches the given regular expression. Patterns match anywhere in the text, so
            ' "PATRON MONTO" also matches "PATRON MONTO KYC" and "PATRON MONTO HISTORICO", and
            ' those cells match more than one style.
            Dim Style1 As New C1.Win.C1TrueDBGrid.Style()
            Style1.ForeColor = System.Drawing.Color.White
            Style1.BackColor = lblMonto.BackColor
            ' Column index 2 is the third displayed column of split 0; if the grid's column order
            ' changes, the colors land on a different column. AllCells applies the style in every
            ' cell state.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style1, "PATRON MONTO")

            Dim Style2 As New C1.Win.C1TrueDBGrid.Style()
            Style2.ForeColor = System.Drawing.Color.White
            Style2.BackColor = lblTranXdia.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style2, "PATRON TRANSACCIONES X DIA")

            Dim Style3 As New C1.Win.C1TrueDBGrid.Style()
            ' Black text is used here and for the SPID and exchange-rate patterns; the other
            ' patterns use white text.
            Style3.ForeColor = System.Drawing.Color.Black
            Style3.BackColor = lblFecha.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style3, "PATRON FECHA")

            Dim Style4 As New C1.Win.C1TrueDBGrid.Style()
            Style4.ForeColor = System.Drawing.Color.White
            Style4.BackColor = lblKYC.BackColor
            ' Also matched by the "PATRON MONTO" style added first, because that shorter pattern
            ' is a substring of this one.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style4, "PATRON MONTO KYC")

            Dim Style5 As New C1.Win.C1TrueDBGrid.Style()
            Style5.ForeColor = System.Drawing.Color.White
            Style5.BackColor = lblFuncionario.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style5, "PATRON FUNCIONARIO")

            Dim Style6 As New C1.Win.C1TrueDBGrid.Style()
            Style6.ForeColor = System.Drawing.Color.White
            Style6.BackColor = lblDivisas.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style6, "PATRON DIVISA")

            Dim Style7 As New C1.Win.C1TrueDBGrid.Style()
            Style7.ForeColor = System.Drawing.Color.White
            Style7.BackColor = lbldormida.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style7, "PATRON DORMANT ACCOUNT")

            Dim Style8 As New C1.Win.C1TrueDBGrid.Style()
            Style8.ForeColor = System.Drawing.Color.White
            Style8.BackColor = lblDepoBenef.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style8, "PATRON DEPOSITANTE/BENEFICIARIO")

            Dim Style9 As New C1.Win.C1TrueDBGrid.Style()
            Style9.ForeColor = System.Drawing.Color.White
            Style9.BackColor = lblDespercion.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style9, "PATRON DISPERSION")

            Dim Style10 As New C1.Win.C1TrueDBGrid.Style()
            Style10.ForeColor = System.Drawing.Color.White
            Style10.BackColor = lblZeroBalance.BackColor
            ' The text matched is "PATRON INTEGRACION", although the color comes from the label
            ' named lblZeroBalance.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style10, "PATRON INTEGRACION")

            Dim Style11 As New C1.Win.C1TrueDBGrid.Style()
            Style11.ForeColor = System.Drawing.Color.White
            Style11.BackColor = lblPContrarias.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style11, "PATRON POSICIONES CONTRARIAS")

            Dim Style12 As New C1.Win.C1TrueDBGrid.Style()
            Style12.ForeColor = System.Drawing.Color.White
            Style12.BackColor = lblMontMax.BackColor
            ' Also matched by the "PATRON MONTO" style, since this text starts with that shorter
            ' pattern.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style12, "PATRON MONTO HISTORICO")

            Dim Style13 As New C1.Win.C1TrueDBGrid.Style()
            Style13.ForeColor = System.Drawing.Color.White
            Style13.BackColor = lblDisposicion.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style13, "PATRON DISPOSICION INMEDIATA")

            Dim Style14 As New C1.Win.C1TrueDBGrid.Style()
            Style14.ForeColor = System.Drawing.Color.White
            Style14.BackColor = lblNewInsu.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style14, "PATRON NUEVA INUSUAL")

            Dim Style15 As New C1.Win.C1TrueDBGrid.Style()
            Style15.ForeColor = System.Drawing.Color.White
            Style15.BackColor = lblInter.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style15, "PATRON INTERNACIONAL")

            Dim Style16 As New C1.Win.C1TrueDBGrid.Style()
            Style16.ForeColor = System.Drawing.Color.White
            Style16.BackColor = lblPais.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style16, "PATRON PAIS")

            Dim Style17 As New C1.Win.C1TrueDBGrid.Style()
            Style17.ForeColor = System.Drawing.Color.White
            Style17.BackColor = lblTasa.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style17, "PATRON TASA")

            Dim Style18 As New C1.Win.C1TrueDBGrid.Style()
            Style18.ForeColor = System.Drawing.Color.White
            Style18.BackColor = lblBancoCor.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style18, "PATRON BANCO CORRESPONSAL")

            Dim Style19 As New C1.Win.C1TrueDBGrid.Style()
            Style19.ForeColor = System.Drawing.Color.White
            Style19.BackColor = lblMzBankSrch.BackColor
            ' These patterns carry no "PATRON" prefix, so they match any cell containing the bare
            ' code text.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style19, "MzBankSrch")

            Dim Style20 As New C1.Win.C1TrueDBGrid.Style()
            Style20.ForeColor = System.Drawing.Color.White
            Style20.BackColor = lblMzExchange.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style20, "MzExchange")

            Dim Style21 As New C1.Win.C1TrueDBGrid.Style()
            Style21.ForeColor = System.Drawing.Color.White
            Style21.BackColor = lblMzAddrSrch.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style21, "MzAddrSrch")

            Dim Style22 As New C1.Win.C1TrueDBGrid.Style()
            Style22.ForeColor = System.Drawing.Color.White
            Style22.BackColor = lblMzLrgChkOut.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style22, "MzLrgChkOut")

            Dim Style23 As New C1.Win.C1TrueDBGrid.Style()
            Style23.ForeColor = System.Drawing.Color.White
            Style23.BackColor = lblMzShellDDA3.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style23, "MzShellDDA3")

            Dim Style24 As New C1.Win.C1TrueDBGrid.Style()
            Style24.ForeColor = System.Drawing.Color.White
            Style24.BackColor = lblMzShellDDA4.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style24, "MzShellDDA4")

            Dim Style25 As New C1.Win.C1TrueDBGrid.Style()
            Style25.ForeColor = System.Drawing.Color.White
            Style25.BackColor = lblMzTermSrch.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style25, "MzTermSrch")

            Dim Style26 As New C1.Win.C1TrueDBGrid.Style()
            Style26.ForeColor = System.Drawing.Color.White
            Style26.BackColor = lblAnticipado.BackColor
            ' Matched without a "PATRON" prefix, like the codes above.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style26, "LIQUIDACION ANTICIPADA")

            Dim Style27 As New C1.Win.C1TrueDBGrid.Style()
            Style27.ForeColor = System.Drawing.Color.Black
            Style27.BackColor = lblSPIDenvioSS.BackColor
            ' The regex compares exact characters, so cell text written without the accent in
            ' "ENVÍO" gets no color from this style.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style27, "PATRON ENVÍO SPID-SPID")

            Dim Style28 As New C1.Win.C1TrueDBGrid.Style()
            Style28.ForeColor = System.Drawing.Color.Black
            Style28.BackColor = lblSPIDenvioSO.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style28, "PATRON ENVÍO SPID-OTRO")

            Dim Style29 As New C1.Win.C1TrueDBGrid.Style()
            Style29.ForeColor = System.Drawing.Color.Black
            Style29.BackColor = lblSPIRecepcionSS.BackColor
            ' The accented "RECEPCIÓN" must also appear exactly as written for this and the next
            ' style to match.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style29, "PATRON RECEPCIÓN SPID-SPID")

            Dim Style30 As New C1.Win.C1TrueDBGrid.Style()
            Style30.ForeColor = System.Drawing.Color.Black
            Style30.BackColor = lblSPIRecepcionSO.BackColor
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style30, "PATRON RECEPCIÓN SPID-OTRO")

            Dim Style31 As New C1.Win.C1TrueDBGrid.Style()
            Style31.ForeColor = System.Drawing.Color.Black
            Style31.BackColor = lblSPIDEnvio.BackColor
            ' "ENVÍOS" with the final S is not a substring of "ENVÍO SPID-SPID" or "ENVÍO
            ' SPID-OTRO", so this style does not overlap those two.
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style31, "PATRON ENVÍOS SPID")

            Dim Style32 As New C1.Win.C1TrueDBGrid.Style()
            Style32.ForeColor = System.Drawing.Color.Black
            ' The only style with a fixed color instead of one read from a legend label, so no
            ' label on the form controls it.
            Style32.BackColor = Color.LimeGreen
            Me.C1TrueDBGrid1.Splits(0).DisplayColumns(2).AddRegexCellStyle(C1.Win.C1TrueDBGrid.CellStyleFlag.AllCells, Style32, "PATRON TIPOCAMBIO")

        Catch ex As Exception
            ' Styles added before the failing step stay attached to the column, and the styles
            ' after it are not added.
            MessageBox.Show(ex.Message)
        End Try
    End Function
End Class
