' Sign-in (Login, frmLoginWindows), the main window's permissions and exit. Paths that end the
' program or read its command line run CLIENTE.exe as its own process on the test's display, typed
' into with xdotool, and are checked by what they leave (rows, output).
Public Class SesionTests

    Private Shared ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory

    ' xdotool steps: espera waits for a visible window whose title matches (ventana gives it); otra
    ' for one other than Login ($L), whose message boxes share its title; clave clicks into Login's
    ' password box (focus stays lost after a message box closes, there being no window manager).
    Private Const Pasos As String = "ve() { local i; for i in $(seq 600); do xdotool search --onlyvisible --name ""$1"" 2>/dev/null | grep -qvx ""$2"" && { sleep 1; return 0; }; sleep 0.2; done; return 1; }" & vbLf &
        "espera() { ve ""$1"" x; }" & vbLf & "otra() { ve ""$1"" ""$L""; }" & vbLf &
        "clave() { xdotool mousemove --window $L 235 75 click 1; sleep 0.5; }" & vbLf &
        "ventana() { local i; for i in $(seq 50); do w=$(xdotool search --onlyvisible --name ""$1"" 2>/dev/null | head -1); [ -n ""$w"" ] && break; sleep 0.2; done; echo $w; }" & vbLf &
        "entra() { espera '^MINDS$'; L=$(ventana '^MINDS$'); xdotool type ""$1""; xdotool key Tab; xdotool type ""$2""; xdotool key Return; }" & vbLf

    ' The processes get a display of their own, where no window left by the in-process tests takes
    ' their clicks and keys.
    Private Shared ReadOnly Pantalla As String = ":" & (500 + Process.GetCurrentProcess().Id Mod 400)
    Shared Sub New()
        IniciaPantalla()
    End Sub

    Private Shared Sub IniciaPantalla()
        Dim x = Process.Start(New ProcessStartInfo("Xvfb", Pantalla & " -screen 0 1280x900x24 -nolisten tcp") With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() x.Kill()
        Threading.Thread.Sleep(1500)
    End Sub

    Private Shared Function Bash(guion As String) As Integer
        Dim inicio As New ProcessStartInfo("bash", "-s") With {.UseShellExecute = False, .RedirectStandardInput = True}
        inicio.EnvironmentVariables("DISPLAY") = Pantalla
        Using p = Process.Start(inicio)
            p.StandardInput.Write(Pasos & guion)
            p.StandardInput.Close()
            p.WaitForExit(300000)
            Return p.ExitCode
        End Using
    End Function

    ' CLIENTE.exe <user> <machine> as its launcher starts it.
    Private Shared Function Arranca(carpetaExe As String, ParamArray args As String()) As Process
        Dim inicio As New ProcessStartInfo("mono", "CLIENTE.exe " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .WorkingDirectory = carpetaExe, .UseShellExecute = False, .RedirectStandardOutput = True}
        inicio.EnvironmentVariables("MONO_IOMAP") = "all"
        inicio.EnvironmentVariables("DISPLAY") = Pantalla
        Return Process.Start(inicio)
    End Function

    ' A user of its own (Login takes up to 15 characters) whose password changed some days ago.
    Private Shared Function NuevoUsuario(perfil As Integer, clave As String, dias As Integer) As String
        Dim nombre = "S" & DateTime.Now.ToString("yyMMddHHmmssff")
        Bd.Ejecuta("INSERT INTO Usuario (Usuario, Password, IdPerfil, Nombre, APaterno, AMaterno, FCambioPassword, Activo, Bloqueado) " &
                   "VALUES (@p0, @p1, @p2, 'Prueba', 'Sesion', '', @p3, 1, 0)", nombre, Registro.Encripta(clave), perfil, Now.AddDays(-dias))
        Return nombre
    End Function

    Private Shared Function Fila(usuario As String) As DataRow
        Return Bd.Tabla("SELECT IdUsuario, Password, FCambioPassword, FUltimoAcceso, Bloqueado FROM Usuario WHERE Usuario = @p0", usuario).Rows(0)
    End Function

    ' The entry audited twice, by the sign-in and by the main window.
    Private Shared Function Entradas(id As Object) As Integer
        Return CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdUsuario = @p0 AND IdSuceso = 1", id))
    End Function

    <Fact>
    Public Sub Entrada_ConClaveMalaYLuegoBuenaAbreLaVentanaPrincipal()
        Dim u = NuevoUsuario(1, "clave1", 10)
        Using p = Arranca(Carpeta, u, "PC01")
            Try
                ' A wrong password, then the right one; the offer to change it (5 days left) answered No.
                Assert.Equal(0, Bash($"entra {u} clave1x; espera 'Mensaje del sistema' && xdotool key Return; sleep 1; clave; xdotool key BackSpace Return
                    otra '^MINDS$' && xdotool key Tab Return; espera 'Principal'"))
            Finally
                p.Kill()
            End Try
        End Using
        Dim r = Fila(u)
        Assert.Equal(Registro.Encripta("clave1"), r("Password"))
        Assert.Equal(Today, CDate(r("FUltimoAcceso")).Date)
        Assert.Equal(2, Entradas(r("IdUsuario")))
    End Sub

    <Fact>
    Public Sub Entrada_ConClaveVencidaObligaACambiarla()
        Dim u = NuevoUsuario(1, "clave1", 20)
        Using p = Arranca(Carpeta, u, "PC01")
            Try
                Assert.Equal(0, Bash($"entra {u} clave1; otra '^MINDS$' && xdotool key Return
                    espera 'Cambio de Contrase' && xdotool type clave1 && xdotool key Tab && xdotool type nueva2 && xdotool key Tab && xdotool type nueva2 && xdotool key Return
                    sleep 2; xdotool key Return; espera 'Principal'"))
            Finally
                p.Kill()
            End Try
        End Using
        Dim r = Fila(u)
        Assert.Equal(Registro.Encripta("nueva2"), r("Password"))
        Assert.Equal(Today, CDate(r("FCambioPassword")).Date)
    End Sub

    ' Cancelar, a main window started without user and machine, and the third failed attempt
    ' (which blocks the user) each end the program.
    <Fact>
    Public Sub Login_TerminaAlCancelarSinParametrosYAlTercerFallo()
        Using p = Arranca(Carpeta, "x", "PC01")
            Bash("espera '^MINDS$' && xdotool key Escape")
            Assert.True(p.WaitForExit(30000))
        End Using
        Dim u = NuevoUsuario(1, "clave1", 0)
        Using p = Arranca(Carpeta)
            Bash($"entra {u} clave1; otra '^MINDS' && xdotool key Return; sleep 2; xdotool key Return")
            Assert.True(p.WaitForExit(30000))
        End Using
        Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdUsuario = @p0 AND CTxtAud = 'Entrada a Minds Cliente'", Fila(u)("IdUsuario"))))
        Using p = Arranca(Carpeta, u, "PC01")
            Bash($"entra {u} mala; for i in 1 2 3; do espera 'Mensaje del sistema' && xdotool key Return; sleep 1; [ $i = 3 ] || {{ clave; xdotool key Return; }}; done
                espera '^CLIENTE$' && xdotool key Return")
            Assert.True(p.WaitForExit(30000))
        End Using
        Assert.True(CBool(Fila(u)("Bloqueado")))
    End Sub

    ' spcbExisteUsuario lets in only an active, unblocked user with its password; Aceptar waits for both fields.
    <Fact>
    Public Sub Login_AceptarPideAmbosCamposYRechazaClaveMalaInactivoYBloqueado()
        Dim l As New Login
        l.Show()
        Assert.False(l.btnAceptar.Enabled)
        l.txtUsuario.Text = "alguien"
        Assert.False(l.btnAceptar.Enabled)
        l.txtClave.Text = "x"
        Assert.True(l.btnAceptar.Enabled)
        l.txtUsuario.Text = ""
        Assert.False(l.btnAceptar.Enabled)
        l.Dispose()
        Dim activo = NuevoUsuario(1, "clave1", 0)
        Threading.Thread.Sleep(20)
        Dim inactivo = NuevoUsuario(1, "clave1", 0)
        Bd.Ejecuta("UPDATE Usuario SET Activo = 0 WHERE Usuario = @p0", inactivo)
        Threading.Thread.Sleep(20)
        Dim bloqueado = NuevoUsuario(1, "clave1", 0)
        Bd.Ejecuta("UPDATE Usuario SET Bloqueado = 1 WHERE Usuario = @p0", bloqueado)
        ' A server that does not answer is reported, and the next attempt reads the settings again.
        Dim servidor = GetSetting("MIndsAgro", "Conexion", "Servidor")
        dmModulo.SqlConnection.Close()
        dmModulo.Conexion = False
        Using s As New Login, d As New Dialogos()
            s.Show()
            s.txtUsuario.Text = activo
            s.txtClave.Text = "clave2"
            SaveSetting("MIndsAgro", "Conexion", "Servidor", "127.0.0.1,1")
            Try
                s.btnAceptar.PerformClick()
            Finally
                SaveSetting("MIndsAgro", "Conexion", "Servidor", servidor)
                dmModulo.LEE()
            End Try
            s.btnAceptar.PerformClick()
            Assert.StartsWith("No se ha podido conectar a la base de datos.", d.Textos(0))
            Assert.Equal("No existe su cuenta de usuario en el sistema o no es un usuario activo.", d.Textos(1))
        End Using
        For Each intento In {({activo, "clave2"}), ({inactivo, "clave1"}), ({bloqueado, "clave1"})}
            dmModulo.SqlConnection.Close()
            Dim f As New Login
            f.Show()
            f.txtUsuario.Text = intento(0)
            f.txtClave.Text = intento(1)
            Using d As New Dialogos()
                f.btnAceptar.PerformClick()
                Assert.Equal("No existe su cuenta de usuario en el sistema o no es un usuario activo.", d.Todo)
            End Using
            Assert.True(IsDBNull(Fila(intento(0))("FUltimoAcceso")))
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub EntradaWindows_ConLaCuentaDeLaMaquinaAbreLaVentanaPrincipal()
        ' The program built with the README's property, in a copy so the shared output stays as it is.
        Dim raiz = IO.Path.GetFullPath(IO.Path.Combine(Carpeta, "..", "..", "..", "..", ".."))
        Dim copia = IO.Path.Combine(IO.Path.GetTempPath(), "cliente-lw-" & Guid.NewGuid().ToString("N"))
        Try
            Assert.Equal(0, Bash($"mkdir -p {copia} && cp -r '{raiz}/src' '{raiz}/stubs' {copia}/ && find {copia} -type d \( -name bin -o -name obj \) -prune -exec rm -rf {{}} + &&
                dotnet build {copia}/src/CLIENTE.vbproj -p:LoginWindows=true -v q -nologo >/dev/null"))
            ' The machine's account as My.User.Name gives it under Mono (host\user).
            Dim cuenta = Environment.MachineName & "\" & Environment.UserName
            Bd.Ejecuta("DELETE FROM Usuario WHERE Usuario = @p0", cuenta)
            Bd.Ejecuta("INSERT INTO Usuario (Usuario, Password, IdPerfil, Nombre, FCambioPassword) VALUES (@p0, '', 1, 'Cuenta', NOW())", cuenta)
            Using p = Arranca(IO.Path.Combine(copia, "src", "bin", "Debug", "net48"), cuenta, "PC01")
                Try
                    Assert.Equal(0, Bash("espera 'Principal'"))
                Finally
                    p.Kill()
                End Try
            End Using
            Dim r = Fila(cuenta)
            Assert.Equal(Today, CDate(r("FUltimoAcceso")).Date)
            Assert.Equal(2, Entradas(r("IdUsuario")))
        Finally
            IO.Directory.Delete(copia, True)
        End Try
    End Sub

    ' spConPerfil 4 returns the ETIQUETA (menu item Name) of the profile's active permissions. The
    ' test host's command line stands for user and machine (no such user), so the profile is the
    ' one the sign-in leaves.
    <Fact>
    Public Sub VentanaPrincipal_HabilitaSoloLoQueConcedeElPerfil()
        Dim nombre = "Parcial " & DateTime.Now.ToString("HHmmssfff")
        Bd.Ejecuta("INSERT INTO Perfil (Perfil) VALUES (@p0)", nombre)
        Dim perfil = CInt(Bd.Valor("SELECT IdPerfil FROM Perfil WHERE Perfil = @p0", nombre))
        ' Seguridad with Usuarios but Perfiles inactive; Reportes with Cuentas Dormidas.
        For Each pc In {({29, 1}), ({30, 1}), ({31, 0}), ({75, 1}), ({8, 1})}
            Bd.Ejecuta("INSERT INTO PerfilPermiso (IdPerfil, IdModulo, IdControl, Activo) VALUES (@p0, 1, @p1, @p2)", perfil, pc(0), pc(1))
        Next
        Assert.Equal({"AcercaDeToolStripMenuItem", "DorminaToolStripMenuItem", "Rep6ToolStripMenuItem", "ReportesMenu",
                      "SalirToolStripMenuItem", "ToolStripMenuItem1", "ToolStripMenuItem6", "UmbralesToolStripMenuItem", "UsuarioMenu"},
                     Habilitados(perfil, Nothing).Select(Function(i) i.Name).OrderBy(Function(n) n, StringComparer.Ordinal))
        ' Administrador holds every permission: every item shown is enabled. A second click opens
        ' no second copy (estaAbieta); Acerca de shows the version.
        Habilitados(1, Sub(principal, items)
                           Assert.True(items.All(Function(i) i.Enabled), String.Join(",", items.Where(Function(i) Not i.Enabled).Select(Function(i) i.Name)))
                           Dim menu = items.ToDictionary(Function(i) i.Name)
                           menu("TipoCambioMenu").PerformClick()
                           menu("TipoCambioMenu").PerformClick()
                           Assert.Equal(1, Application.OpenForms.OfType(Of ActTipoCambio)().Count())
                           menu("AcercaDeToolStripMenuItem").PerformClick()
                           Dim acerca = Application.OpenForms.OfType(Of FrmAboutBox)().Single()
                           Assert.Equal("Versión " & GetType(Login).Assembly.GetName().Version.ToString(), acerca.lblVersion.Text)
                           acerca.Dispose()
                       End Sub)
    End Sub

    ' The main window loaded with a profile: its shown items (and, given, what to do with them).
    Private Shared Function Habilitados(perfil As Integer, conVentana As Action(Of mdiForm, List(Of ToolStripMenuItem))) As List(Of ToolStripMenuItem)
        dmModulo.VarPerfil = perfil
        Dim principal As New mdiForm
        principal.Show()
        Dim items = principal.MenuStrip1.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(i) Todos(i)).Where(Function(i) i.Available).ToList()
        Dim activos = items.Where(Function(i) i.Enabled).ToList()
        conVentana?.Invoke(principal, items)
        principal.Dispose()
        Return activos
    End Function

    Private Shared Function Todos(i As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        Return {i}.Concat(i.DropDownItems.OfType(Of ToolStripMenuItem)().SelectMany(Function(s) Todos(s)))
    End Function

    <Fact>
    Public Sub Salida_PreguntaCierraLaSesionAuditaYArrancaPrjLogin()
        Dim u = NuevoUsuario(1, "clave1", 0)
        Dim id = Fila(u)("IdUsuario")
        Bd.Ejecuta("INSERT INTO AccesoControl (IdUsuario, IdAplicacion, FechaEntrada, Activo) VALUES (@p0, 1, NOW(), 1)", id)
        Using p = Arranca(Carpeta, u, "PC01")
            ' Salir (the last item of the menu bar), answered No and then Yes.
            Bash($"entra {u} clave1; espera 'Principal'; W=$(ventana Principal)
                xdotool mousemove --window $W 893 14 click 1; otra '^MINDS$' && xdotool key Tab Return; sleep 1
                xdotool mousemove --window $W 893 14 click 1; otra '^MINDS$' && xdotool key Return")
            Assert.True(p.WaitForExit(30000))
            Assert.Contains("PrjLogin " & Environment.MachineName & "," & u & ",op", p.StandardOutput.ReadToEnd())
        End Using
        Assert.Equal(1, CInt(Bd.Valor("SELECT COUNT(*) FROM AUDITORIA WHERE IdUsuario = @p0 AND IdSuceso = 6 AND CTxtAud = 'Salida de Minds Cliente'", id)))
        Assert.Equal(0, CInt(Bd.Valor("SELECT COUNT(*) FROM AccesoControl WHERE IdUsuario = @p0 AND (Activo = 1 OR FechaSalida IS NULL)", id)))
    End Sub

End Class
