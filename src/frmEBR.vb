Imports System.Data.SqlClient
Imports CLIENTE.Funciones
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEBR
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox52 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox53 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox54 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox55 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox56 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox57 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox58 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox61 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox62 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox63 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' p1 to p7, r1 to r7 and v1 to v7 are seven labels each, while rg1 to rg6 are only six, so
    ''' code that walks these groups in step must not assume the same count; p1 is declared further
    ''' down, and field order has no effect on layout or tab order.
    ''' </summary>
    Friend WithEvents p2 As System.Windows.Forms.Label
    Friend WithEvents p3 As System.Windows.Forms.Label
    Friend WithEvents p4 As System.Windows.Forms.Label
    Friend WithEvents p5 As System.Windows.Forms.Label
    Friend WithEvents p6 As System.Windows.Forms.Label
    Friend WithEvents p7 As System.Windows.Forms.Label
    Friend WithEvents r1 As System.Windows.Forms.Label
    Friend WithEvents r2 As System.Windows.Forms.Label
    Friend WithEvents r3 As System.Windows.Forms.Label
    Friend WithEvents r4 As System.Windows.Forms.Label
    Friend WithEvents r5 As System.Windows.Forms.Label
    Friend WithEvents r6 As System.Windows.Forms.Label
    Friend WithEvents r7 As System.Windows.Forms.Label
    Friend WithEvents v1 As System.Windows.Forms.Label
    Friend WithEvents v2 As System.Windows.Forms.Label
    Friend WithEvents v3 As System.Windows.Forms.Label
    Friend WithEvents v4 As System.Windows.Forms.Label
    Friend WithEvents v5 As System.Windows.Forms.Label
    Friend WithEvents v6 As System.Windows.Forms.Label
    Friend WithEvents v7 As System.Windows.Forms.Label
    Friend WithEvents p1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents rg1 As System.Windows.Forms.Label
    Friend WithEvents rg2 As System.Windows.Forms.Label
    Friend WithEvents rg3 As System.Windows.Forms.Label
    Friend WithEvents rg4 As System.Windows.Forms.Label
    Friend WithEvents rg5 As System.Windows.Forms.Label
    Friend WithEvents rg6 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox64 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Chart8 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents GroupBox65 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox67 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox66 As System.Windows.Forms.GroupBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button4 is declared as a PictureBox, not a Button: it raises Click but has no PerformClick
    ''' or DialogResult and cannot serve as the form's AcceptButton or CancelButton, so code written
    ''' for a Button will not compile against it.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox68 As System.Windows.Forms.GroupBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private, so only this form can reach these tables, and all three take
    ''' the DataTable type from the single As clause; each is Nothing until assigned, so any member
    ''' that reads one must run after it is filled or check for Nothing first.
    ''' </summary>
    Dim dtN, dtE, dtO As DataTable 'INICIALIZACION DE TABLAS

    ''' <summary>
    ''' Maps a level number to its name: level 1 is index 0, so callers subtract one, and the
    ''' residual level is saved as Array.IndexOf(niv, text) + 1, which gives 0 for any text that is
    ''' not one of these three names.
    ''' </summary>
    Dim niv() As String = {"Bajo", "Medio", "Alto"}
    ''' <summary>
    ''' dist stays Nothing until the first consultation, which is why the chart click handlers
    ''' return early while it is unset; cats is reloaded on every consultation.
    ''' </summary>
    Dim cats, dist As DataSet 'SP_S_EBR_CATS y SP_S_EBR_DISTRIBUCION
    Dim riesgoInh As Decimal
    ''' <summary>
    ''' nivelInh is 0 until a consultation succeeds, and Button3_Click uses that 0 to run the
    ''' consultation first; vista5 holds which of Chart5's four views is showing, from 0 to 3.
    ''' </summary>
    Dim nivelInh, vista5 As Integer
    ''' <summary>
    ''' vista4 is True while Chart4 shows clients by service, and False while it shows clients by
    ''' level.
    ''' </summary>
    Dim vista4 As Boolean
    ''' <summary>
    ''' Each of these arrays holds seven labels, and index i matches row i of dist.Tables(0) and of
    ''' the criteria list exported by Button2_Click.
    ''' </summary>
    Dim pond(), vals(), tots(), ries() As Label

    Private Sub frmEBR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays are built at Load so that they hold the label instances the form has created;
        ' later handlers index them 0 to 6.
        pond = {Label21, Label22, Label23, Label24, Label25, Label26, Label27}
        vals = {v1, v2, v3, v4, v5, v6, v7}
        tots = {p1, p2, p3, p4, p5, p6, p7}
        ries = {r1, r2, r3, r4, r5, r6, r7}
        Try
            cats = New clsComplejo().fdtDataSet("SP_S_EBR_CATS")
            For Each c As ComboBox In Combos()
                c.DisplayMember = "DESCRIPCION"
                c.ValueMember = "VALUE"
                ' Each combo gets its own Copy of the catalogue table, because combos bound to the
                ' same DataTable share one binding position, and choosing in one would change all
                ' the others.
                c.DataSource = cats.Tables(10).Copy()
            Next
            ' Historico only runs if the catalogue loaded; any failure before it skips the history
            ' and only shows the message.
            Historico()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Los componentes en el orden de EBR_CAT_CE (ID 1 a 7)
    Private Function Combos() As ComboBox()
        ' The order is not the numeric order of the names, and Button3_Click and Button2_Click
        ' pair entry i with row i of cats.Tables(9), so reordering these combos changes which
        ' weight each selection is multiplied by.
        Return New ComboBox() {cmbAML, ComboBox1, ComboBox2, ComboBox3, ComboBox5, ComboBox6, ComboBox4}
    End Function

    'Por criterio: clientes por nivel, valor por umbrales (TIRL), total = peso x valor; suma y nivel (EBR_CAT_IRS)
    Private Sub BtnConsul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsul.Click
        Try
            cats = New clsComplejo().fdtDataSet("SP_S_EBR_CATS")
            dist = New clsComplejo().fdtDataSet("SP_S_EBR_DISTRIBUCION")
            dtN = dist.Tables(1) : dtE = dist.Tables(2) : dtO = dist.Tables(3)
            ' Index 6 is drawn on Chart8, because Chart7 is used by Historico for the history.
            Dim charts() As System.Windows.Forms.DataVisualization.Charting.Chart = {Chart1, Chart2, Chart3, Chart4, Chart5, Chart6, Chart8}
            ' The seventh criterion has no rg label, so Label77 takes its place.
            Dim rg() As Label = {rg1, rg2, rg3, rg4, rg5, rg6, Label77}
            ' Criteria 5 and 6 have empty arrays and get no count labels; only criterion IV has a
            ' fifth label, so only it shows the medium-risk percentage from textos.
            Dim cuentas()() As Label = {New Label() {Label28, Label34, Label35, Label96}, New Label() {Label31, Label37, Label38, Label97}, New Label() {Label40, Label102, Label106, Label100}, New Label() {Label32, Label41, Label43, Label44, Label45}, New Label() {}, New Label() {}, New Label() {Label103, Label104, Label105, Label49}}
            ' Reset before the loop, because the sum is accumulated and a second consultation
            ' would otherwise add to the first.
            riesgoInh = 0
            For i = 0 To 6
                Dim c As DataRow = dist.Tables(0).Rows(i)
                ' A zero TOTAL gives 0% instead of a division by zero; for example ALTO 12 of
                ' TOTAL 40 gives pA = 30.
                Dim pA As Decimal = If(c("TOTAL") = 0, 0, c("ALTO") * 100 / c("TOTAL"))
                Dim pM As Decimal = If(c("TOTAL") = 0, 0, c("MEDIO") * 100 / c("TOTAL"))
                ' The high threshold is tested first, so with PERCENTHIGH 25 and pA 30 the value
                ' is 3 whatever the medium share; with pA 10, PERCENTMEDIUM 20 and pM 25 it is 2;
                ' a null threshold skips that level, and otherwise the value is 1.
                Dim valor As Integer = If(Not IsDBNull(c("PERCENTHIGH")) AndAlso pA >= c("PERCENTHIGH"), 3, If(Not IsDBNull(c("PERCENTMEDIUM")) AndAlso pM >= c("PERCENTMEDIUM"), 2, 1))
                Dim w As Decimal = c("WEIGHT")
                ' WEIGHT here is a fraction, shown as a percentage, so 0.15 displays as 15%.
                pond(i).Text = Format(w * 100, "0.##") & "%"
                vals(i).Text = valor
                ' The criterion total is weight times value, for example 0.15 × 3 = 0.45; these
                ' totals add up to riesgoInh.
                tots(i).Text = Format(w * valor, "0.00")
                ries(i).Text = niv(valor - 1)
                rg(i).Text = "Riesgo " & niv(valor - 1)
                riesgoInh += w * valor
                PorNivel(charts(i), c)
                Dim textos() As String = {"Riesgo Bajo: " & c("BAJO"), "Riesgo Medio: " & c("MEDIO"), "Riesgo Alto: " & c("ALTO"), "Total: " & c("TOTAL"), "% Riesgo Medio: " & Format(pM, "0.##")}
                ' The loop is bounded by the label array, not by textos, so criteria with empty
                ' arrays write nothing and none can exceed the five texts.
                For k = 0 To cuentas(i).Length - 1
                    cuentas(i)(k).Text = textos(k)
                Next
            Next
            ' Compute returns DBNull on an empty table; appending an empty string turns it into
            ' text, and Val then gives 0.
            Label47.Text = "Nacional: " & Val(dtN.Compute("SUM(CLIENTES)", "") & "")
            Label48.Text = "Extranjero: " & Val(dtE.Compute("SUM(CLIENTES)", "") & "")
            ' Row 4 is the domicile criterion, the same row that Chart5 draws by level; dtO must
            ' have at least one row.
            Label101.Text = "Sin domicilio: " & dtO.Rows(0)("CLIENTES") & vbCrLf & "Total: " & dist.Tables(0).Rows(4)("TOTAL")
            Label33.Text = "Total: " & dist.Tables(0).Rows(5)("TOTAL")
            Riesgo.Text = Format(riesgoInh, "0.00")
            Dim irs As DataRowCollection = cats.Tables(2).Rows
            nivelInh = 1
            ' The loop starts at 1, so row 0 is the default level whatever its limit, and the last
            ' row whose LOWER_LIMIT is at or below the score wins; for example, limits 0, 1.5 and
            ' 2.3 with a score of 1.8 give nivelInh 2 and row 1's description.
            For k = 1 To irs.Count - 1
                If riesgoInh >= irs(k)("LOWER_LIMIT") Then nivelInh = k + 1
            Next
            Riesgo2.Text = irs(nivelInh - 1)("DESCRIPCION")
            ' The view states are reset to match the by-level charts just drawn, so the next click
            ' on Chart5 or Label42 moves to the first alternate view.
            vista4 = False : vista5 = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Plots columns 5, 6 and 7 of the criterion row, by position, as Bajo, Medio and Alto, so the
    ''' column order returned by SP_S_EBR_DISTRIBUCION must keep those three counts in that place;
    ''' the points are cleared first so that redraws do not stack.
    ''' </summary>
    Private Sub PorNivel(ByVal ch As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal c As DataRow)
        ch.Series(0).Points.Clear()
        For k = 0 To 2
            ch.Series(0).Points.AddXY(niv(k), c(5 + k))
        Next
    End Sub

    ''' <summary>
    ''' Uses the first column of each row as the label and CLIENTES as the value, so any table
    ''' passed here needs a CLIENTES column.
    ''' </summary>
    Private Sub Grafica(ByVal ch As System.Windows.Forms.DataVisualization.Charting.Chart, ByVal t As DataTable)
        ch.Series(0).Points.Clear()
        For Each f As DataRow In t.Rows
            ch.Series(0).Points.AddXY(f(0), f("CLIENTES"))
        Next
    End Sub

    'Domicilio: cada clic muestra la vista siguiente: por nivel, nacionales por estado (dtN), extranjeros por nacionalidad (dtE), sin estado (dtO)
    Private Sub Chart5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart5.Click
        If dist Is Nothing Then Exit Sub
        ' The view cycles 1, 2, 3, 0; Choose is 1-based, so 1 shows dtN, 2 dtE and 3 dtO, and 0
        ' returns to the level view of row 4.
        vista5 = (vista5 + 1) Mod 4
        If vista5 = 0 Then PorNivel(Chart5, dist.Tables(0).Rows(4)) Else Grafica(Chart5, Choose(vista5, dtN, dtE, dtO))
    End Sub

    'El titulo del criterio IV nombra sus dos servicios: el clic alterna su grafica entre clientes por servicio y por nivel
    Private Sub Label42_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label42.Click
        If dist Is Nothing Then Exit Sub
        vista4 = Not vista4
        ' dist.Tables(4) holds clients by service, and row 3 is criterion IV's level counts.
        If vista4 Then Grafica(Chart4, dist.Tables(4)) Else PorNivel(Chart4, dist.Tables(0).Rows(3))
    End Sub

    'Ajustes: TextBox7 queda bajo el borde de su grupo; marcado, el grupo crece hasta mostrarlo y lo que sigue baja
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox7.Enabled = CheckBox1.Checked
        ' TextBox7's coordinates are inside GroupBox15, so when checked the target height is 6
        ' pixels past its bottom, and when unchecked 2 pixels above its top; for example, Top 80,
        ' Bottom 100 and height 78 give d = 28 when checked, then −28 when unchecked. The change
        ' is measured from the current height, so a repeated call with the same state moves
        ' nothing.
        Dim d As Integer = If(CheckBox1.Checked, TextBox7.Bottom + 6, TextBox7.Top - 2) - GroupBox15.Height
        For Each c As Control In TabPage3.Controls
            ' The group's Top is not greater than itself, so the group stays put while every
            ' control starting below its top moves by d, which keeps the gap after the group
            ' unchanged.
            If c.Top > GroupBox15.Top Then c.Top += d
        Next
        GroupBox15.Height += d
    End Sub

    'La escala cuyo VALUE es el mas cercano (en empate la primera); col: su lugar por VALUE, columna de la matriz
    Private Function Califica(ByVal t As Decimal, ByRef col As Integer) As String
        Dim m As DataRow = Nothing
        For Each s As DataRow In cats.Tables(10).Rows
            ' The strict < keeps the first row on a tie, so with VALUEs 0, 50 and 100 a score of
            ' 25 picks 0.
            If m Is Nothing OrElse Math.Abs(CDec(s("VALUE")) - t) < Math.Abs(CDec(m("VALUE")) - t) Then m = s
        Next
        col = 1
        ' col is 1 plus the number of rows with a smaller VALUE, so equal VALUEs share a column;
        ' with VALUEs 0, 50 and 100 and a pick of 50, col is 2, and the cap keeps it within the
        ' matrix's three columns.
        For Each s As DataRow In cats.Tables(10).Rows
            If s("VALUE") < m("VALUE") Then col += 1
        Next
        col = Math.Min(col, 3)
        Return m("DESCRIPCION")
    End Function

    'Controles: subtotal = suma(peso x valor) / 100, total = subtotal + ajuste; riesgo residual (la celda conserva su color) y guardado
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' Running the consultation first makes sure cats, riesgoInh and nivelInh are set
            ' before they are used below.
            If nivelInh = 0 Then BtnConsul_Click(sender, e)
            Dim cb() As ComboBox = Combos()
            Dim subtotal As Decimal = 0
            For i = 0 To 6
                ' WEIGHT in Tables(9) is a percentage, so a weight of 20 with a selected VALUE of
                ' 3 adds 0.6; row i must be the component of combo i.
                subtotal += cats.Tables(9).Rows(i)("WEIGHT") * CDec(cb(i).SelectedValue) / 100
            Next
            ' The adjustment only counts while the box is checked, and Val turns text that is not
            ' a number into 0.
            Dim ajuste As Decimal = If(CheckBox1.Checked, CDec(Val(TextBox7.Text)), 0D)
            Dim total As Decimal = subtotal + ajuste, col As Integer
            Label58.Text = Format(subtotal, "0.00") : Label57.Text = Califica(subtotal, col)
            ' Both calls write col, and this second call overwrites it, so the matrix column comes
            ' from the adjusted total, not from the subtotal.
            Label95.Text = Format(total, "0.00") : Label94.Text = Califica(total, col)
            Dim celdas(,) As Label = {{Label63, Label64, Label67}, {Label9, Label65, Label70}, {Label66, Label69, Label68}}
            ' The matrix row is the inherent level, capped at 3 in case cats.Tables(2) has more
            ' than three levels.
            Dim fila As Integer = Math.Min(nivelInh, 3) - 1
            For f = 0 To 2
                For k = 0 To 2
                    Dim sel As Boolean = f = fila And k = col - 1
                    Dim pnl As Panel = celdas(f, k).Parent
                    ' The panel's designed colour is kept in its Tag on the first run only, so
                    ' later runs can restore it after the panel has been painted Silver.
                    If pnl.Tag Is Nothing Then pnl.Tag = pnl.BackColor
                    celdas(f, k).Tag = If(sel, "1", "0")
                    pnl.BackColor = If(sel, pnl.Tag, Color.Silver)
                    pnl.BorderStyle = If(sel, BorderStyle.Fixed3D, BorderStyle.None)
                Next
            Next
            ' The residual level is the text of the chosen matrix cell, and Label91 to Label93
            ' repeat the three results for display.
            Label91.Text = Riesgo2.Text : Label92.Text = Label94.Text : Label93.Text = celdas(fila, col - 1).Text
            Using cnx As New SqlClient.SqlConnection(dmModulo.strConnection)
                Dim cmd As New SqlClient.SqlCommand("INSERT INTO EBR_EVALUACION (IDUSUARIO, RIESGOINHERENTE, NIVELINHERENTE, SUBTOTALCONTROLES, AJUSTE, TOTALCONTROLES, CALIFICACIONCONTROLES, RIESGORESIDUAL, NIVELRESIDUAL) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", cnx)
                ' The values are in the same order as @p0 to @p8 in the INSERT, and the loop below
                ' names each parameter by its index, so any column added must go in both places in
                ' step.
                Dim vs() As Object = {clsVaribles.varUsuario, riesgoInh, Riesgo2.Text, subtotal, ajuste, total, Label94.Text, Label93.Text, Array.IndexOf(niv, Label93.Text) + 1}
                For i = 0 To vs.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, vs(i))
                Next
                cnx.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The history is refreshed after the insert so that the new evaluation appears in the
            ' grid and the chart.
            Historico()
            MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Historico: las evaluaciones guardadas; la grafica, su nivel residual (1 Bajo a 3 Alto)
    Private Sub Historico()
        Dim cc As New ClassCatalogos
        ' The chart reads the DataSet on the same ClassCatalogos instance after LlenaGrid, so this
        ' call must come first.
        cc.LlenaGrid("SP_S_EBR_EVALUACION", C1TrueDBGrid1)
        Chart7.Series(0).Points.Clear()
        For Each f As DataRow In cc.Classcom.ds.Tables(0).Rows
            ' The date is formatted as the X label, and the Y value is the saved residual level,
            ' from 1 Bajo to 3 Alto (0 if the level text was not a known name).
            Chart7.Series(0).Points.AddXY(Format(f("FECHA"), "dd/MM/yyyy HH:mm"), f("NIVELRESIDUAL"))
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The export reads the labels as they are shown, so it reflects the last consultation
            ' and the last evaluation, and before those it holds the labels' designed text.
            Dim t As New DataTable("EBR")
            For Each c As String In {"Concepto", "Ponderación", "Valor", "Total", "Riesgo"}
                t.Columns.Add(c)
            Next
            ' The criterion titles are paired with pond, vals, tots and ries by index 0 to 6.
            Dim crit() As Label = {Label12, Label13, Label14, Label15, Label16, Label17, Label18}
            For i = 0 To 6
                t.Rows.Add(crit(i).Text, pond(i).Text, vals(i).Text, tots(i).Text, ries(i).Text)
            Next
            t.Rows.Add(Label88.Text, "", "", Riesgo.Text, Riesgo2.Text)
            Dim comp() As Label = {lblAML, Label36, Label51, Label52, Label55, Label56, Label54}
            For i = 0 To 6
                ' Here WEIGHT is already a percentage and is only formatted; Combos()(i).Text is
                ' the shown DESCRIPCION, not the VALUE used in the calculation.
                t.Rows.Add(comp(i).Text.Trim, Format(cats.Tables(9).Rows(i)("WEIGHT"), "0.##") & "%", Combos()(i).Text, "", "")
            Next
            t.Rows.Add(Label98.Text, "", "", Label58.Text, Label57.Text)
            ' The adjustment text is exported as typed, and only while the box is checked,
            ' matching how Button3_Click counts it.
            t.Rows.Add(Label62.Text.Trim, "", "", If(CheckBox1.Checked, TextBox7.Text, ""), "")
            t.Rows.Add(Label99.Text, "", "", Label95.Text, Label94.Text)
            t.Rows.Add(Label90.Text, "", "", "", Label93.Text)
            Dim ds As New DataSet
            ds.Tables.Add(t)
            Dim xl As New aExcel
            xl.Titulo = Label1.Text
            ' Label1's text becomes the title, and the whole table goes out as a one-table
            ' DataSet.
            xl.ExportDataset(ds)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
