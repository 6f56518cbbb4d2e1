' The risk-based-approach evaluation (frmEBR, menu Reportes > EBR) and its catalogs (frmCatEBR,
' Catálogos > Catalogos EBR). Tests that edit the shipped catalogs put their rows back.
Imports System.Text.RegularExpressions

Public Class EBRTests
    ''' <summary>
    ''' Level names by index, so a level value v from 1 to 3 reads as Niv(v - 1), and Array.IndexOf
    ''' turns a level name back into its row.
    ''' </summary>
    Private Shared ReadOnly Niv As String() = {"Bajo", "Medio", "Alto"}

    ''' <summary>
    ''' Raises an event as user input would, by invoking Control's protected On... method by name;
    ''' the call reaches any override, e defaults to EventArgs.Empty, and DoEvents then lets queued
    ''' messages run.
    ''' </summary>
    Private Shared Sub Evento(c As Control, metodo As String, Optional e As EventArgs = Nothing)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    Private Shared Sub Clic(b As Button)
        b.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function Abre(Of T As {Form, New})() As T
        ' The connection is opened before the form is built, so whatever the form queries while
        ' being created and loaded finds it.
        Bd.Conecta()
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A catalog's rows as they are now, and the way to put them back.
    Private Shared Function Copia(tabla As String) As Action
        ' The snapshot is taken when Copia is called; the returned action wipes the table and
        ' reinserts every saved row, so it can run more than once and always restores the same
        ' rows.
        Dim t = Bd.Tabla("SELECT * FROM " & tabla)
        Return Sub()
                   Bd.Ejecuta("DELETE FROM " & tabla)
                   For Each r As DataRow In t.Rows
                       ' Each column gets a parameter named @p plus its ordinal, matching the
                       ' order of r.ItemArray; ids go back as they were.
                       Bd.Ejecuta("INSERT INTO " & tabla & " (" & String.Join(",", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & ") VALUES (" &
                                  String.Join(",", t.Columns.Cast(Of DataColumn).Select(Function(c) "@p" & c.Ordinal)) & ")", r.ItemArray)
                   Next
               End Sub
    End Function

    Private Shared Function Puntos(ch As DataVisualization.Charting.Chart) As Integer()
        ' The Y value of each point of the first series, in point order; for the level charts that
        ' is Bajo, Medio, Alto.
        Return ch.Series(0).Points.Select(Function(p) CInt(p.YValues(0))).ToArray()
    End Function

    Private Shared Function Numero(texto As String) As Integer
        ' The first run of digits, so "Total 12 de 30" gives 12; a text with no digits makes CInt
        ' fail.
        Return CInt(Regex.Match(texto, "\d+").Value)
    End Function

    ' frmCatEBR: double-click the row of the id, Editar, a value in the field, Guardar.
    Private Shared Sub Edita(f As frmCatEBR, g As C1.Win.C1TrueDBGrid.C1TrueDBGrid, id As Integer, caja As TextBox, valor As String)
        ' Selects the row whose first column equals id; with duplicates the last wins, and with
        ' none the grid keeps its current row.
        For i = 0 To g.RowCount - 1
            If CInt(g.Columns(0).CellValue(i)) = id Then g.Row = i
        Next
        Evento(g, "OnDoubleClick")
        Clic(f.BtnEditar)
        caja.Text = valor
        Clic(f.BtnOk)
    End Sub

    <Fact>
    Public Sub Catalogos_MuestraEditaYNoCierraConPesosMayoresA1()
        Dim pesos = Copia("EBR_CAT_IRSUBF")
        ' Counting before the form opens lets the test demand exactly one new audit entry.
        Dim entradas = "SELECT COUNT(*) FROM AUDITORIA WHERE IdSuceso = 86 AND CTxtAud = 'Entrando a los Catalogos de EBR'"
        Dim n = CInt(Bd.Valor(entradas))
        Dim f As frmCatEBR = Nothing
        Using d As New Dialogos()
            Try
                f = Abre(Of frmCatEBR)()
                Assert.Equal(n + 1, CInt(Bd.Valor(entradas)))
                ' Each grid's Tag names the table it shows, so its row count is checked against
                ' that table.
                Dim grids = {f.C1TrueDBGrid2, f.C1TrueDBGrid3, f.C1TrueDBGrid4, f.C1TrueDBGrid5, f.C1TrueDBGrid6, f.C1TrueDBGrid7, f.C1TrueDBGrid8, f.C1TrueDBGrid9, f.C1TrueDBGrid10, f.C1TrueDBGrid11}
                For Each g In grids
                    Assert.Equal(CInt(Bd.Valor("SELECT COUNT(*) FROM " & CStr(g.Tag))), g.RowCount)
                Next
                ' Double-click fills the tab's fields; Editar refuses an empty one.
                f.C1TrueDBGrid2.Row = 1
                ' Row 1 is the second row, expected to hold Tipo de Cliente with weight 0.10.
                Evento(f.C1TrueDBGrid2, "OnDoubleClick")
                Assert.Equal({"Tipo de Cliente", "0.10"}, {f.TextBox2.Text, f.TextBox1.Text})
                ' With the text field empty, Editar refuses with the first text expected below.
                f.TextBox2.Text = ""
                Clic(f.BtnEditar)
                ' Guardar updates the row; a sum above 1 is told and keeps the form open.
                Edita(f, f.C1TrueDBGrid2, 2, f.TextBox1, "0.15")
                ' Raising ID 2 from 0.10 to 0.15 is saved even though it pushes the inherent
                ' factors' sum above 1.
                Assert.Equal(0.15D, CDec(Bd.Valor("SELECT WEIGHT FROM EBR_CAT_IRSUBF WHERE ID = 2")))
                Assert.Equal({"Ingresar un valor al campo.", "Operacion Satisfactoria ", "La suma de los Factores Inherentes es mayor a 100"}, d.Textos)
                ' Cleared so the next check sees only what Close shows.
                d.Textos.Clear()
                f.Close()
                ' Close is refused while the sum is above 1: the form stays undisposed and the
                ' warning repeats.
                Assert.False(f.IsDisposed)
                Assert.Equal({"La suma de los Factores Inherentes es mayor a 100"}, d.Textos)
                ' The key filters: numbers take digits and the point, texts letters and digits.
                Dim tecla = Function(c As TextBox, k As Char)
                                Dim e As New KeyPressEventArgs(k)
                                Evento(c, "OnKeyPress", e)
                                Return e.Handled
                            End Function
                Assert.Equal({False, False, True, False, True}, {tecla(f.TextBox1, "5"c), tecla(f.TextBox1, "."c), tecla(f.TextBox1, "a"c), tecla(f.TextBox2, "a"c), tecla(f.TextBox2, " "c)})
                ' Restoring the weights brings the sum back, so this Close is allowed and disposes
                ' the form.
                pesos()
                f.Close()
                Assert.True(f.IsDisposed)
            Finally
                ' Runs even when an assertion failed; a second restore rebuilds the same snapshot.
                pesos()
                f?.Dispose()
            End Try
        End Using
    End Sub

    ' Criteria weights: below 1 asks first and is only told; control weights above 100 keep the form on their tab.
    <Fact>
    Public Sub Sumas_PesosMenoresA1PreguntanYControlesMayoresA100NoDejanCerrar()
        ' Both the criteria weights and the controls' effectiveness catalog are edited, so both
        ' are snapshotted.
        Dim pesos = Copia("EBR_CAT_IRSUBF"), controles = Copia("EBR_CAT_CE")
        Dim f As frmCatEBR = Nothing
        Using d As New Dialogos(DialogResult.No)
            Try
                f = Abre(Of frmCatEBR)()
                ' Lowering ID 3 from 0.05 to 0.01 drops the sum below 1; the form asks, the queued
                ' No refuses, and the stored weight stays 0.05.
                Edita(f, f.C1TrueDBGrid2, 3, f.TextBox1, "0.01")
                Assert.Contains("no llega al 100 %", d.Todo)
                Assert.Equal(0.05D, CDec(Bd.Valor("SELECT WEIGHT FROM EBR_CAT_IRSUBF WHERE ID = 3")))
                ' The fields still hold 0.01, so a second Guardar asks again and this Yes lets the
                ' save through.
                d.Respuestas.Enqueue(DialogResult.Yes)
                Clic(f.BtnOk)
                Assert.Equal(0.01D, CDec(Bd.Valor("SELECT WEIGHT FROM EBR_CAT_IRSUBF WHERE ID = 3")))
                f.TabControl1.SelectedTab = f.TabPage10
                Application.DoEvents()
                Assert.Contains("La suma de los Factores Inherentes es menor a 100", d.Todo)
                pesos()
                ' Control 1 set to 25 pushes the controls' effectiveness sum above 100.
                Edita(f, f.C1TrueDBGrid10, 1, f.TextBox17, "25")
                d.Textos.Clear()
                f.TabControl1.SelectedTab = f.TabPage2
                Application.DoEvents()
                ' Leaving for TabPage2 is undone, and the form stays on the controls tab.
                Assert.Same(f.TabPage10, f.TabControl1.SelectedTab)
                Assert.Equal({"La suma de la Efectividad de los controles es mayor a 100"}, d.Textos)
                f.Close()
                Assert.False(f.IsDisposed)
            Finally
                pesos()
                controles()
                f?.Dispose()
            End Try
        End Using
    End Sub

    ' Clients of its own, one per level in criterion I, linked to fresh catalog entries.
    <Fact>
    Public Sub Calcular_CuentaLosClientesPorNivelDeCadaCriterio()
        ' A marker unique to the run, from the time to the millisecond, names every new catalog
        ' entry and client, so the cleanup deletes only these rows.
        Dim m = "EBR" & Now.ToString("HHmmssfff")
        Dim f As frmEBR = Nothing
        Using d As New Dialogos()
            Try
                f = Abre(Of frmEBR)()
                Dim charts = {f.Chart1, f.Chart2, f.Chart3, f.Chart4, f.Chart5, f.Chart6, f.Chart8}
                Clic(f.BtnConsul)
                ' Counts are taken before inserting, so the checks are on increments and hold
                ' whatever clients already exist.
                Dim antes = charts.Select(AddressOf Puntos).ToArray()
                Dim domicilio = {Numero(f.Label47.Text), Numero(f.Label48.Text), Numero(f.Label101.Text)}
                ' Each new catalog entry carries a risk: type of person 2, PPE 3, nationality 3,
                ' city 2, channel 3.
                Bd.Ejecuta("INSERT INTO CAT_TIPOPERSONA (TIPOPERSONA, ALIAS, CALRIESGO, MORAL, ACTIVO) VALUES (@p0, @p0, 2, 0, 1)", m)
                Bd.Ejecuta("INSERT INTO CAT_RIESGOPPE (RiesgoPPE, Riesgo) VALUES (@p0, 3)", m)
                Bd.Ejecuta("INSERT INTO CAT_NACIONALIDAD (DESCRIPCION, RIESGO) VALUES (@p0, 3)", m)
                Bd.Ejecuta("INSERT INTO CAT_CIUDADOPERACION (CiudadOperacion, Riesgo, Activo) VALUES (@p0, 2, 1)", m)
                Bd.Ejecuta("INSERT INTO EBR_CAT_CANAL (DESCRIPCION, RIESGO) VALUES (@p0, 3)", m)
                ' One client is linked to all five entries by joining on the marker, with IDRIESGO
                ' 3 and service 2.
                Bd.Ejecuta("INSERT INTO CLIENTES (NOMBREORAZONS, IDTIPOPERSONA, IDRIESGO, IDRIESGOPPE, IDSERVICIOINV, IDESTADO, IDNACIONALIDAD, IDCIUDADOPERACION, IDCANALENVIO) " &
                           "SELECT @p0, t.IDTIPOPERSONA, 3, p.IdRiesgoPPE, 2, 33, n.IDNACIONALIDAD, o.IdCiudadOperacion, k.ID FROM CAT_TIPOPERSONA t, CAT_RIESGOPPE p, CAT_NACIONALIDAD n, CAT_CIUDADOPERACION o, EBR_CAT_CANAL k " &
                           "WHERE t.TIPOPERSONA = @p0 AND p.RiesgoPPE = @p0 AND n.DESCRIPCION = @p0 AND o.CiudadOperacion = @p0 AND k.DESCRIPCION = @p0", m)
                ' Two clients with only a risk and a state: risk 2 with no state, and risk 1 with
                ' state 1.
                Bd.Ejecuta("INSERT INTO CLIENTES (NOMBREORAZONS, IDRIESGO, IDESTADO) VALUES (@p0, 2, NULL), (@p0, 1, 1)", m)
                Clic(f.BtnConsul)
                ' New clients by criterion (Bajo, Medio, Alto): the unlinked ones count as Bajo.
                Dim nuevos = {({1, 1, 1}), ({2, 1, 0}), ({2, 0, 1}), ({2, 1, 0}), ({2, 0, 1}), ({2, 1, 0}), ({2, 0, 1})}
                For i = 0 To 6
                    Dim ahora = Puntos(charts(i))
                    ' Zip adds each expected increment to the old count of the same level.
                    Assert.Equal(antes(i).Zip(nuevos(i), Function(a, b) a + b), ahora)
                Next
                Dim c1 = Puntos(f.Chart1)
                Assert.Equal({c1(0), c1(1), c1(2), c1.Sum()}, {Numero(f.Label28.Text), Numero(f.Label34.Text), Numero(f.Label35.Text), Numero(f.Label96.Text)})
                ' Each of the three domicile labels gains one of the new clients.
                Assert.Equal({domicilio(0) + 1, domicilio(1) + 1, domicilio(2) + 1}, {Numero(f.Label47.Text), Numero(f.Label48.Text), Numero(f.Label101.Text)})
                Dim tots = {f.p1, f.p2, f.p3, f.p4, f.p5, f.p6, f.p7}
                ' The inherent risk is the sum of the seven weighted totals, shown with two
                ' decimals.
                Assert.Equal(Format(tots.Sum(Function(p) CDec(p.Text)), "0.00"), f.Riesgo.Text)
                Assert.Empty(d.Textos)
            Finally
                ' The form goes first, and clients are deleted before the catalog entries they
                ' point to.
                f?.Dispose()
                Bd.Ejecuta("DELETE FROM CLIENTES WHERE NOMBREORAZONS = @p0", m)
                Bd.Ejecuta("DELETE FROM CAT_TIPOPERSONA WHERE TIPOPERSONA = @p0", m)
                Bd.Ejecuta("DELETE FROM CAT_RIESGOPPE WHERE RiesgoPPE = @p0", m)
                Bd.Ejecuta("DELETE FROM CAT_NACIONALIDAD WHERE DESCRIPCION = @p0", m)
                Bd.Ejecuta("DELETE FROM CAT_CIUDADOPERACION WHERE CiudadOperacion = @p0", m)
                Bd.Ejecuta("DELETE FROM EBR_CAT_CANAL WHERE DESCRIPCION = @p0", m)
            End Try
        End Using
    End Sub

    ' % of clients at Alto >= PERCENTHIGH: 3; else % at Medio >= PERCENTMEDIUM: 2; else 1 (whatever the clients,
    ' with 0 and 100); total = weight x value; the sum's level is the last whose LOWER_LIMIT it reaches.
    <Fact>
    Public Sub Umbrales_DanElValorYLimites_ElNivelDeLaSuma()
        Dim tablas = {"EBR_CAT_TIRL_C_GRADO", "EBR_CAT_TIRL_C_TIPO", "EBR_CAT_TIRL_PAG_DOMICILIO", "EBR_CAT_TIRL_PAG_OPERACION", "EBR_CAT_TIRL_CANALES"}
        ' The five threshold tables plus PEP, services and the level limits, each restored in
        ' Finally.
        Dim copias = tablas.Concat({"EBR_CAT_TIRL_C_PEP", "EBR_CAT_TIRL_S_SERVICIOS", "EBR_CAT_IRS"}).Select(AddressOf Copia).ToList()
        Dim f As frmEBR = Nothing
        Dim d As New Dialogos()
        Try
            ' Pairs are (PERCENTHIGH, PERCENTMEDIUM) per table. By the rule above, {0,0} gives 3,
            ' {100,0} gives 2, {100,100} gives 1 and {0,100} gives 3. These are the values of
            ' criteria I, II, V, VI and VII below.
            Dim umbrales = {({0, 0}), ({100, 0}), ({100, 100}), ({0, 100}), ({100, 0})}
            For i = 0 To 4
                Bd.Ejecuta("UPDATE " & tablas(i) & " SET PERCENTHIGH = @p0, PERCENTMEDIUM = @p1", umbrales(i)(0), umbrales(i)(1))
            Next
            ' PEP gets only a high threshold (criterion III, value 1); services get only a zero
            ' medium one (criterion IV, value 2).
            Bd.Ejecuta("UPDATE EBR_CAT_TIRL_C_PEP SET PERCENTHIGH = 100")
            Bd.Ejecuta("UPDATE EBR_CAT_TIRL_S_SERVICIOS SET PERCENTMEDIUM = 0")
            ' Level 3's limit equals the expected sum: 0.4x3 + 0.1x2 + 0.05x1 + 0.1x2 + 0.1x1 +
            ' 0.15x3 + 0.1x2 = 2.40. Reaching it exactly must give Alto.
            Bd.Ejecuta("UPDATE EBR_CAT_IRS SET LOWER_LIMIT = 2.40 WHERE ID = 3")
            f = Abre(Of frmEBR)()
            Clic(f.BtnConsul)
            ' I, II, III (no medium threshold), IV (no high one), V, VI, VII
            Dim valores = {3, 2, 1, 2, 1, 3, 2}
            Dim pesos = {0.4D, 0.1D, 0.05D, 0.1D, 0.1D, 0.15D, 0.1D}
            Dim vals = {f.v1, f.v2, f.v3, f.v4, f.v5, f.v6, f.v7}, tots = {f.p1, f.p2, f.p3, f.p4, f.p5, f.p6, f.p7}, ries = {f.r1, f.r2, f.r3, f.r4, f.r5, f.r6, f.r7}
            For i = 0 To 6
                ' For criterion I: value 3, total 0.40 x 3 = 1.20, level Alto.
                Assert.Equal({CStr(valores(i)), Format(pesos(i) * valores(i), "0.00"), Niv(valores(i) - 1)}, {vals(i).Text, tots(i).Text, ries(i).Text})
            Next
            Assert.Equal({"2.40", "Alto"}, {f.Riesgo.Text, f.Riesgo2.Text})
            ' One hundredth above the sum, level 3 is no longer reached and the last level reached
            ' is Medio.
            Bd.Ejecuta("UPDATE EBR_CAT_IRS SET LOWER_LIMIT = 2.41 WHERE ID = 3")
            Clic(f.BtnConsul)
            Assert.Equal("Medio", f.Riesgo2.Text)
            Assert.Empty(d.Textos)
        Finally
            d.Dispose()
            f?.Dispose()
            copias.ForEach(Sub(c) c())
        End Try
    End Sub

    <Fact>
    Public Sub Guardar_CalificaLosControlesMarcaElResidualYLoGuarda()
        ' Highest existing evaluation id, or 0 on an empty table; rows above it are the ones this
        ' test adds.
        Dim ultimo = CInt(Bd.Valor("SELECT IFNULL(MAX(IDEVALUACION), 0) FROM EBR_EVALUACION"))
        Dim f As frmEBR = Nothing
        Using d As New Dialogos()
            Try
                f = Abre(Of frmEBR)()
                f.TabControl1.SelectedTab = f.TabPage3
                Application.DoEvents()
                Dim cb = {f.cmbAML, f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox5, f.ComboBox6, f.ComboBox4}
                Dim elegidos = {1, 2, 3, 1, 2, 1, 1}
                For i = 0 To 6
                    ' Ratings are 1-based, so each combo index is one less.
                    cb(i).SelectedIndex = elegidos(i) - 1
                Next
                f.CheckBox1.Checked = True
                Assert.True(f.TextBox7.Enabled AndAlso f.TextBox7.Bottom < f.GroupBox15.Height, "the adjustment field shows")
                f.TextBox7.Text = "0.3"
                ' Button3 rates the controls, fills the residual matrix and saves the evaluation.
                Clic(f.Button3)
                ' (15x1 + 15x2 + 15x3 + 15x1 + 15x2 + 15x1 + 10x1) / 100, then + 0.3: the nearest of the scale
                Assert.Equal({"1.60", "Mejora Mínima Necesaria", "1.90", "Mejora Mínima Necesaria"}, {f.Label58.Text, f.Label57.Text, f.Label95.Text, f.Label94.Text})
                ' Mejora Mínima Necesaria leaves the inherent level (Calcular ran on its own)
                Dim fila = Array.IndexOf(Niv, f.Riesgo2.Text)
                Assert.Equal({f.Riesgo2.Text, "Mejora Mínima Necesaria", f.Riesgo2.Text}, {f.Label91.Text, f.Label92.Text, f.Label93.Text})
                Dim celdas = {f.Label63, f.Label64, f.Label67, f.Label9, f.Label65, f.Label70, f.Label66, f.Label69, f.Label68}
                ' The nine cells run row by row, inherent level by rating; only the cell in row
                ' fila, column 1 (Mejora Mínima Necesaria), has Tag "1". With inherent Medio, fila
                ' is 1 and that is cell 4.
                Assert.Equal(Enumerable.Range(0, 9).Select(Function(k) If(k = fila * 3 + 1, "1", "0")), celdas.Select(Function(c) CStr(c.Tag)))
                ' Exactly one new row is expected; decimals are compared at two places, so the
                ' stored 0.3 reads "0.30".
                Dim r = Bd.Tabla("SELECT IDUSUARIO, RIESGOINHERENTE, NIVELINHERENTE, SUBTOTALCONTROLES, AJUSTE, TOTALCONTROLES, CALIFICACIONCONTROLES, RIESGORESIDUAL, NIVELRESIDUAL FROM EBR_EVALUACION WHERE IDEVALUACION > @p0", ultimo)
                Assert.Equal(1, r.Rows.Count)
                ' NIVELRESIDUAL holds the residual level as a number from 1 to 3.
                Assert.Equal({CStr(clsVaribles.varUsuario), f.Riesgo.Text, f.Riesgo2.Text, "1.60", "0.30", "1.90", "Mejora Mínima Necesaria", f.Riesgo2.Text, CStr(fila + 1)},
                             r.Rows(0).ItemArray.Select(Function(v) If(TypeOf v Is Decimal, Format(v, "0.00"), CStr(v))))
                Dim total = CInt(Bd.Valor("SELECT COUNT(*) FROM EBR_EVALUACION"))
                ' The grid and Chart7 hold one entry per evaluation, and the last point is the new
                ' evaluation's level number.
                Assert.Equal({total, total, fila + 1}, {f.C1TrueDBGrid1.RowCount, f.Chart7.Series(0).Points.Count, Puntos(f.Chart7).Last()})
                Assert.Equal({"Operacion Satisfactoria "}, d.Textos)
            Finally
                f?.Dispose()
                Bd.Ejecuta("DELETE FROM EBR_EVALUACION WHERE IDEVALUACION > @p0", ultimo)
            End Try
        End Using
    End Sub

    ' The residual matrix: inherent level (row) by the controls' rating (column); the adjustment counts only when checked.
    <Fact>
    Public Sub Residual_CruzaNivelYCalificacion_ElAjusteSoloMarcado()
        Dim irs = Copia("EBR_CAT_IRS")
        Dim ultimo = CInt(Bd.Valor("SELECT IFNULL(MAX(IDEVALUACION), 0) FROM EBR_EVALUACION"))
        Dim f As frmEBR = Nothing
        Using d As New Dialogos()
            Try
                f = Abre(Of frmEBR)()
                Dim cb = {f.cmbAML, f.ComboBox1, f.ComboBox2, f.ComboBox3, f.ComboBox5, f.ComboBox6, f.ComboBox4}
                ' Rows are the inherent level Bajo, Medio, Alto; columns are the rating index
                ' given to every combo.
                Dim matriz = {({"Bajo", "Bajo", "Medio"}), ({"Bajo", "Medio", "Alto"}), ({"Medio", "Alto", "Alto"})}
                For n = 1 To 3
                    ' Every sum falls in level n.
                    Bd.Ejecuta("UPDATE EBR_CAT_IRS SET LOWER_LIMIT = CASE WHEN ID <= @p0 THEN 0 ELSE 9 END", n)
                    f.TabControl1.SelectedTab = f.TabPage1
                    ' Consulting again makes the inherent level follow the new limits.
                    Clic(f.BtnConsul)
                    f.TabControl1.SelectedTab = f.TabPage3
                    For c = 0 To 2
                        For Each x In cb
                            ' Every control gets the same rating. The weights add to 100 (six of
                            ' 15, one of 10), so the subtotal is exactly c + 1.
                            x.SelectedIndex = c
                        Next
                        Clic(f.Button3)
                        Assert.Equal(matriz(n - 1)(c), f.Label93.Text)
                    Next
                Next
                ' After the loop the inherent level is Alto, and index 0 everywhere gives a
                ' subtotal of 1.00.
                For Each x In cb
                    x.SelectedIndex = 0
                Next
                Dim ajuste = Function(marcado As Boolean, texto As String)
                                 f.CheckBox1.Checked = marcado
                                 f.TextBox7.Text = texto
                                 Clic(f.Button3)
                                 Return String.Join(" ", f.Label95.Text, f.Label94.Text, f.Label93.Text)
                             End Function
                ' Inherent Alto, every component Satisfactorio (1.00); a tie goes to the better rating.
                Assert.Equal("1.00 Satisfactorio Medio", ajuste(False, "0.6"))
                ' With the box checked, 1.00 + 0.6 = 1.60 rates Mejora Mínima Necesaria, whose
                ' Alto row gives Alto.
                Assert.Equal("1.60 Mejora Mínima Necesaria Alto", ajuste(True, "0.6"))
                Assert.Equal("1.50 Satisfactorio Medio", ajuste(True, "0.5"))
            Finally
                f?.Dispose()
                irs()
                ' Every Button3 click saved an evaluation, so all rows above ultimo are removed.
                Bd.Ejecuta("DELETE FROM EBR_EVALUACION WHERE IDEVALUACION > @p0", ultimo)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Exportar_EscribeLaEvaluacionYCerrarCierra()
        Using d As New Dialogos()
            Dim f = Abre(Of frmEBR)()
            Try
                Clic(f.BtnConsul)
                ' Console output is captured around the click, since the export writes the file's
                ' path there.
                Dim salida As New IO.StringWriter, consola = Console.Out
                Console.SetOut(salida)
                Try
                    Clic(f.Button2)
                Finally
                    ' Restored even when the click throws, so later tests keep the real console.
                    Console.SetOut(consola)
                End Try
                Assert.Contains("Exportación completa", d.Todo)
                Dim hoja = IO.File.ReadAllText(salida.ToString().Trim().Split(ControlChars.Lf).Last().Trim())
                Assert.Contains(f.Label1.Text, hoja)
                Assert.Contains(String.Join(vbTab, "Grado de Riesgo", "40%", f.v1.Text, f.p1.Text, f.r1.Text), hoja)
                ' The summary row leaves two columns empty before the inherent risk and its level.
                Assert.Contains(String.Join(vbTab, f.Label88.Text, "", "", f.Riesgo.Text, f.Riesgo2.Text), hoja)
                Clic(f.Button1)
                Assert.True(f.IsDisposed)
            Finally
                ' Disposing a form that is already disposed does nothing, so this covers both
                ' outcomes.
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Chart5 (domicile) steps through its levels, national by state, abroad by nationality, without state;
    ' Label42 (the service criterion's title) swaps Chart4 between levels and clients by service.
    <Fact>
    Public Sub Chart5YLabel42_MuestranElDetalleDelCriterio()
        Using d As New Dialogos()
            Dim f = Abre(Of frmEBR)()
            Try
                Clic(f.BtnConsul)
                Dim niveles = Puntos(f.Chart5)
                Dim vistas As New List(Of Integer)
                For i = 1 To 3
                    ' Each click moves to the next detail view; each view's sum must match its
                    ' label.
                    Evento(f.Chart5, "OnClick")
                    vistas.Add(Puntos(f.Chart5).Sum())
                Next
                Assert.Equal({Numero(f.Label47.Text), Numero(f.Label48.Text), Numero(f.Label101.Text)}, vistas)
                ' The three detail views together count the same clients as the level view.
                Assert.Equal(niveles.Sum(), vistas.Sum())
                Assert.Equal("SIN DOMICILIO", f.Chart5.Series(0).Points(0).AxisLabel)
                ' A fourth click returns to the level view.
                Evento(f.Chart5, "OnClick")
                Assert.Equal(niveles, Puntos(f.Chart5))
                Dim porNivel = Puntos(f.Chart4)
                ' The title click switches Chart4 to one point per service, in id order, counting
                ' active clients; through the LEFT JOIN, services with none still show 0.
                Evento(f.Label42, "OnClick")
                Dim servicios = Bd.Tabla("SELECT v.DESCRIPCION, COUNT(c.IDCLIENTE) FROM EBR_CAT_SERVICIO v LEFT JOIN CLIENTES c ON c.IDSERVICIOINV = v.ID AND c.ACTIVO = 1 GROUP BY v.ID, v.DESCRIPCION ORDER BY v.ID")
                Assert.Equal(servicios.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)) & "=" & CStr(r(1))), f.Chart4.Series(0).Points.Select(Function(p) p.AxisLabel & "=" & p.YValues(0)))
                Evento(f.Label42, "OnClick")
                Assert.Equal(porNivel, Puntos(f.Chart4))
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub
End Class
