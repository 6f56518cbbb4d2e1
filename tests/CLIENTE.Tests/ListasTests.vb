' The list-only forms (FrmMasterCatalogo and its inheritors), opened from the main window's menu.
Public Class ListasTests

    ' The [M] items of the main menu whose form only lists records (but those the main window hides).
    Private ReadOnly Items As String() = {"UsuarioMenu", "AuditoriaMenu", "ConfiguracionClavesToolStripMenuItem",
        "mnuControlAcceso", "ParametrosDeGrupoMenu", "AsignacionDeGruposMenu", "RazonesMenu", "mnuParamsMR",
        "PersonasBoletinadasMenu", "ClientesBoletinadosMenu", "PaisesToolStripMenuItem", "mnuListaSPID",
        "ActividadEconomicaMenu", "TipoOperacionMenu", "InstitucionFinancieraMenu", "InstrumentoMonetarioToolStripMenuItem",
        "MonedaToolStripMenuItem", "PaisToolStripMenuItem", "EstadoToolStripMenuItem", "OrganismosInternacionalesToolStripMenuItem",
        "ProductosMenu", "SubProductosMenu", "CanalesToolStripMenuItem", "mnuDestinoRecurso",
        "mnuProcedenciaRecurso", "mnuSucursales", "mnuPatrones", "TransaccionesMenuT", "RelevantesToolStripMenuItem",
        "PerfilTransaccionalToolStripMenuItem", "UmbralesToolStripMenuItem",
        "IngresosDepositosToolStripMenuItem", "AcumuladoMensualToolStripMenuItem",
        "TransferenciaInternacionalToolStripMenuItem", "ReporteUSDEfectivoToolStripMenuItem", "ChequesDeCajaToolStripMenuItem",
        "Rep6ToolStripMenuItem", "mnuProcesoHit", "mnuAvisos", "mnuAsesorias", "mnuIntercambioDeInformación",
        "mnuReporteJ13", "mnuReporteJ14"}

    ''' <summary>
    ''' Reads the form's private Consulta field by reflection and keeps its last space-separated
    ''' word as the table name, so the query must end with the table name: "SELECT * FROM Moneda"
    ''' gives "Moneda".
    ''' </summary>
    Private Shared Function Tabla(f As FrmMasterCatalogo) As String
        Dim c = GetType(FrmMasterCatalogo).GetField("Consulta", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return CStr(c.GetValue(f)).Split(" "c).Last()
    End Function

    ' A row of its own in the table a list reads: a marker in its text columns, fresh numbers elsewhere.
    Private Shared Function InsertaFila(tabla As String, marca As String, azar As Random) As String
        ' Column metadata comes back in declared order, and IFNULL turns the length of non-text
        ' columns into 0, so c(2) always converts to an integer.
        Dim cols = Bd.Tabla("SELECT COLUMN_NAME, DATA_TYPE, IFNULL(CHARACTER_MAXIMUM_LENGTH, 0), EXTRA FROM information_schema.COLUMNS " &
                            "WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0 ORDER BY ORDINAL_POSITION", tabla)
        Dim nombres As New List(Of String), valores As New List(Of Object)
        For Each c As DataRow In cols.Rows
            ' Auto-increment keys are left out so the database assigns them, and the INSERT names
            ' only the columns it fills.
            If CStr(c(3)).Contains("auto_increment") Then Continue For
            Dim tipo = CStr(c(1)).ToLower()
            nombres.Add("[" & CStr(c(0)) & "]")
            ' Text columns get the marker cut to the column's maximum length (marker "L143015123"
            ' into a varchar(5) gives "L1430"). Date and time types, including datetime and
            ' timestamp, get Now, tinyint gets 1, and every other type gets a random six-digit
            ' number.
            valores.Add(If(tipo.Contains("char") OrElse tipo.Contains("text"), CObj(Left(marca, CInt(c(2)))),
                        If(tipo.Contains("date") OrElse tipo.Contains("time"), CObj(Now),
                        If(tipo = "tinyint", CObj(1), CObj(azar.Next(100000, 999999))))))
        Next
        ' The placeholders @p0..@pN follow the same order as nombres and valores, so each value
        ' lands in its own column.
        Bd.Ejecuta("INSERT INTO " & tabla & " (" & String.Join(",", nombres) & ") VALUES (" &
                   String.Join(",", Enumerable.Range(0, nombres.Count).Select(Function(i) "@p" & i)) & ")", valores.ToArray())
        ' The key to look for later is the first value that is neither a date nor the tinyint 1,
        ' meaning the marker or a random number, whichever column comes first. Random values start
        ' at 100000, so they never equal 1.
        Return valores.First(Function(v) TypeOf v IsNot Date AndAlso Not v.Equals(1)).ToString()
    End Function

    <Fact>
    Public Sub CadaListaMuestraSusRegistros()
        ' Building the marker from the clock down to milliseconds (e.g. "L143015123") keeps it
        ' distinct across runs on the same day, and the leading letter keeps it text.
        Dim marca = "L" & DateTime.Now.ToString("HHmmssfff")
        Dim azar As New Random
        ' The alarm histories are views over TransaccionReporte: one alarm each for them.
        For Each pt In {({1, 2}), ({7, 2}), ({11, 2}), ({1, 1})}
            ' pt(0) fills IdProducto and pt(1) fills IdTipoAlarma, while the marker goes into Nota
            ' so the views show it.
            Bd.Ejecuta("INSERT INTO TransaccionReporte (IdTransaccion, IdProducto, IdSubProducto, IdTipoAlarma, IdPatron, IdEstatusAlarma, Fecha, Razon, Nota, FechaDeteccion, b24H) " &
                       "VALUES (@p0, @p1, 0, @p2, 1, 1, NOW(), '', @p3, NOW(), 0)", azar.Next(100000, 999999), pt(0), pt(1), marca)
        Next
        ' The test host's command line stands for user and machine; the profile is the one the sign-in leaves.
        dmModulo.VarPerfil = 1
        Dim principal As New mdiForm
        principal.Show()
        ' Flattens every menu level into one dictionary keyed by item name, and ToDictionary
        ' throws if two items share a name.
        Dim menu = principal.MenuStrip1.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(i) Todos(i)).ToDictionary(Function(i) i.Name)
        For Each nombre In Items
            menu(nombre).PerformClick()
            ' Each list opens as the newest FrmMasterCatalogo, so the test takes the last one
            ' open.
            Dim f = Application.OpenForms.OfType(Of FrmMasterCatalogo)().LastOrDefault()
            Assert.True(f IsNot Nothing, nombre)
            Dim tabla = ListasTests.Tabla(f)
            ' ConfigPassw holds exactly one row, and two views list shipped rows.
            Dim propia = Not {"USUARIOPEFIL", "STATUSPATRONES", "CONFIGPASSW"}.Contains(tabla.ToUpper())
            Dim vista = CStr(Bd.Valor("SELECT TABLE_TYPE FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0", tabla)) = "VIEW"
            ' Only real tables outside the three exceptions get a row of their own, and views and
            ' exceptions keep the marker as the key.
            Dim clave = If(propia AndAlso Not vista, InsertaFila(tabla, marca, azar), marca)
            ' Closing and reopening the form makes it read the table again after the insert.
            f.Close()
            menu(nombre).PerformClick()
            f = Application.OpenForms.OfType(Of FrmMasterCatalogo)().Last()
            Dim grid = f.Controls.OfType(Of C1.Win.C1TrueDBGrid.C1TrueDBGrid)().Single()
            Dim filas = CType(grid.DataSource, DataSet).Tables(0).Rows.Cast(Of DataRow)()
            ' The grid must hold exactly as many rows as the table, so nothing else may write to
            ' that table while the test runs.
            Assert.True(filas.Count = CInt(Bd.Valor("SELECT COUNT(*) FROM " & tabla)), nombre)
            ' A cell matches when the key starts with its text and the text is longer than 3. That
            ' accepts the full key or a truncated marker ("L1430" for "L143015123") and rejects
            ' short values such as "1" or "", which prefix anything.
            Assert.True(Not propia OrElse filas.Any(Function(r) r.ItemArray.Any(Function(v) clave.StartsWith(v.ToString()) AndAlso v.ToString().Length > 3)), nombre)
            f.Close()
        Next
        principal.Dispose()
    End Sub

    ''' <summary>
    ''' Depth-first and parent before children, so nested submenus are reached too.
    ''' </summary>
    Private Shared Function Todos(i As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        Return {i}.Concat(i.DropDownItems.OfType(Of ToolStripMenuItem)().SelectMany(Function(s) Todos(s)))
    End Function
End Class
