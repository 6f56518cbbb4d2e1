' Runs the main MDI window's lifecycle. On load it checks the start parameters and reads
' connection settings. It then looks up the user by name to set the global user and profile ids,
' builds menus from that profile, reads the client timeout and writes an entry audit. The Salir
' menu and FormClosing ask the user to confirm, then deactivate access control, write an exit
' audit and call SalirdeMinds. The report menu handlers reuse any open form with the same name and
' set the shared lnInusual value for the report variant.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Windows.Forms.MdiClient
Partial Public Class mdiForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares Forma with the Name of each open form using a case-sensitive equality check. It
    ''' scans the whole list without stopping early and returns False when no forms are open. For
    ''' example, "FRMFraccionadas" returns True while that report is open anywhere in the
    ''' application.
    ''' </summary>
    Public Function estaAbieta(ByVal Forma As String) As Boolean
        Dim bndEstaAbierto As Boolean = False
        For i = 0 To Application.OpenForms.Count - 1
            If Forma.Equals(Application.OpenForms(i).Name) Then bndEstaAbierto = True
        Next
        Return bndEstaAbierto
    End Function


    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        ' Cleanup and the exit audit happen only when the user answers Yes.
        If Salir() = True Then
            Dim Util1 As New ClassMyUtils
            Util1.DesactivarControlAcceso(varUsuario)
            'Auditoria de eventos
            Util1.RT_Auditoria(varUsuario, 6, 1, "Salida de Minds Cliente")

            SalirdeMinds()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the form has closed, so it repeats access-control deactivation, the exit audit
    ''' and SalirdeMinds without asking the user.
    ''' </summary>
    Private Sub mdiForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Util1 As New ClassMyUtils
        Util1.DesactivarControlAcceso(varUsuario)

        'Auditoria de eventos
        Util1.RT_Auditoria(varUsuario, 6, 1, "Salida de Minds Cliente")
        SalirdeMinds()
    End Sub

    Private Sub RecuperaLogin()
        Dim ruta As String = Application.StartupPath
        ' Builds one argument of comma-separated values: machine name, user name and the literal
        ' op. For example, machine PC01 and user u1 give "...\PrjLogin.exe PC01,u1,op". Shell does
        ' not wait for the new process to finish.
        Dim Llamada As String = ruta + "\PrjLogin.exe " & My.Computer.Name & "," & gblUsuario & "," & "op"
        Shell(Llamada, AppWinStyle.NormalFocus, False)
    End Sub
    Private Sub mdiForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Util1 As New ClassMyUtils
        Dim miConn As New clsComplejo
        'valida que pregunte si va a salir con el msg en salir() 
        If Salir() = False Then
            ' Cancelling keeps the MDI window and its child forms open when the user answers No.
            e.Cancel = True
        Else
            Util1.DesactivarControlAcceso(varUsuario)
            'Auditoria de eventos
            Util1.RT_Auditoria(varUsuario, 6, 1, "Salida de Minds Cliente")

            SalirdeMinds()

        End If

    End Sub


    ''' <summary>
    ''' Returns True only for Yes; closing the dialog any other way counts as No.
    ''' </summary>
    Private Function Salir() As Boolean
        If MessageBox.Show("¿Desea Salir?", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then


            Return True
        Else
            Return False
        End If
    End Function

    Private Sub AcercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        Dim frmAcerca As New FrmAboutBox
        frmAcerca.Show()

    End Sub


    Private Sub mdiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String
        Dim cmiConn As SqlCommand
        Dim cnConexion As SqlConnection
        Dim Conexion As SqlConnection
        Dim da As New SqlDataAdapter
        Dim ds As DataSet
        Dim intId As Integer
        Dim miUs As New clsComplejo
        Dim Procesos As System.Diagnostics.Process() = _
                        System.Diagnostics.Process.GetProcessesByName("MINDS CLIENTE")

        Dim miVersion As String = System.Reflection.Assembly.GetExecutingAssembly().Location
        Dim version As String
        version = "Version:" + System.Diagnostics.FileVersionInfo.GetVersionInfo(miVersion).FileMajorPart.ToString & "." + System.Diagnostics.FileVersionInfo.GetVersionInfo(miVersion).FileMinorPart.ToString & "." + System.Diagnostics.FileVersionInfo.GetVersionInfo(miVersion).FileBuildPart.ToString + "." + System.Diagnostics.FileVersionInfo.GetVersionInfo(miVersion).FilePrivatePart.ToString
        Dim cString As String = ""
        ' If the start parameters are not valid, the program shows a message and End stops the
        ' whole process immediately.
        If (ValidaParametros()) Then
            Try

                strConnection = ""

                strConnection = ""
                ' strConnection is cleared before LEE runs, and the code below reads strCon and
                ' strConnection, so it relies on the values in place after LEE returns.
                LEE()
                Conexion = New SqlClient.SqlConnection(strCon)
                strConnection = strConnection
                '*****************************************************************************
                cString = Conexion.ConnectionString.ToString
                ToolStripStatusLabel2.Size = MaximumSize
                Dim db() As String

                ' Splits the connection string on semicolons and shows segments by position, so
                ' the label depends on the order of the keywords. A string with fewer segments
                ' than the highest index used throws, and the Catch below then ends the program.
                db = Split(Conexion.ConnectionString.ToString, ";")
                ' The check uses strConnection, but the segments come from the connection built on
                ' strCon.
                If InStr(1, strConnection, "Integrated") = 0 Then

                    ToolStripStatusLabel2.Text = db(0) & " " & db(1) & " " & db(3)

                Else
                    ToolStripStatusLabel2.Text = db(0) & " " & db(1)


                End If

                cnConexion = New SqlConnection(strConnection)
                cnConexion.Open()
                '*****************************************************************************
                '*****************************************************************************
                strSql = "select * from Usuario WHERE Usuario = @Usuario"
                cmiConn = New SqlCommand(strSql, cnConexion)
                ' The trimmed name is passed as a parameter instead of being joined into the SQL
                ' text.
                cmiConn.Parameters.AddWithValue("@Usuario", gblUsuario.Trim)
                da.SelectCommand = cmiConn
                ds = New DataSet
                da.Fill(ds, "UsuarioPerfil")
                ' When no user row matches, varUsuario, gblIdUsuario and the profile ids keep
                ' whatever values they held before.
                If (ds.Tables(0).Rows.Count <> 0) Then
                    intId = ds.Tables(0).Rows(0).Item("IdUsuario")
                    varUsuario = intId
                    gblIdUsuario = intId
                    VarPerfil = ds.Tables(0).Rows(0).Item("Idperfil")
                    gblIdPerfilUsuario = ds.Tables(0).Rows(0).Item("Idperfil")


                End If
                ds.Dispose()
                da.Dispose()
                cmiConn.Dispose()

                cnConexion.Close()
                RecorrerNivelesAltosAp()
                ' The profile id is joined into the stored-procedure call text, and the resulting
                ' dataset drives RecorrerNivelesAltos.
                strSql = "spConPerfil 4," & VarPerfil
                miUs = New clsComplejo
                miUs.fdtDataSet(strSql)
                RecorrerNivelesAltos(miUs.ds)

                AcercaDeToolStripMenuItem.Enabled = True
                SalirToolStripMenuItem.Enabled = True


                Dim dt As DataTable
                dt = New DataTable
                strSql = "SELECT TimeoutCliente FROM ConfigPassw"
                miUs.ds = Nothing
                dt = miUs.fdtDataTable(strSql)
                ' iTimeout changes only when ConfigPassw returns exactly one row; zero or several
                ' rows leave it as it was.
                If dt.Rows.Count = 1 Then
                    iTimeout = dt.Rows.Item(0).Item("TimeoutCliente")
                End If
            Catch ex As Exception
                ' Any failure during start-up shows the message and then ends the process.
                MsgBox("excepcion de error:" + ex.Message)
                End
            End Try
        Else
            MsgBox("No le llegaron los parametros correctos:" + gblUsuario + "," + gblMaquina + vbLf + ", por lo que termina el programa validar con sistemas")
                End
        End If

        Dim Util1 As New ClassMyUtils
        ' The entry audit uses different code arguments from the exit audits, which pass 6 and 1.
        Util1.RT_Auditoria(varUsuario, 1, 1, "Entrada a Minds Cliente")
        ExcedentesToolStripMenuItem.Enabled = True
        ' Finds the MDI client area by trying a cast on each control and paints it white. Every
        ' other control throws InvalidCastException, and that exception is ignored.
        For Each ctl As Control In Me.Controls
            Try
                Dim aux1 As MdiClient
                aux1 = DirectCast(ctl, MdiClient)
                aux1.BackColor = Color.White
            Catch ex As InvalidCastException

            End Try
        Next
    End Sub


    ''' <summary>
    ''' Unlike the other reports, this form gets no MdiParent, so it opens as a separate top-level
    ''' window. lnInusual is set only after Show.
    ''' </summary>
    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActividadEconomicaMenu.Click
        If Not estaAbieta("FRMyActividad") Then
            Dim Frm6 As New FRMyActividad
            Frm6.Text = "Reporte Actividad Economica"
            Frm6.Show()
            lnInusual = 1
        Else
            Application.OpenForms("FRMyActividad").Activate()
        End If

    End Sub

    ''' <summary>
    ''' The four Fraccionadas handlers share one form name, so only one of them can be open at a
    ''' time. For example, opening Vida sets lnInusual to 5. Clicking Autos afterwards just
    ''' activates that same window, and lnInusual stays 5.
    ''' </summary>
    Private Sub VidaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not estaAbieta("FRMFraccionadas") Then
            Dim Frm7 As New FRMFraccionadas
            Frm7.MdiParent = Me
            Frm7.Text = "Reporte Inusuales Fraccionadas Vida"
            Frm7.Show()
            lnInusual = 5
        Else
            Application.OpenForms("FRMFraccionadas").Activate()
        End If
    End Sub

    Private Sub AutosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not estaAbieta("FRMFraccionadas") Then
            Dim Frm7 As New FRMFraccionadas
            Frm7.MdiParent = Me
            Frm7.Text = "Reporte Inusuales Fraccionadas Autos"
            Frm7.Show()
            lnInusual = 6
        Else
            Application.OpenForms("FRMFraccionadas").Activate()
        End If
    End Sub

    Private Sub DañosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not estaAbieta("FRMFraccionadas") Then
            Dim Frm7 As New FRMFraccionadas
            Frm7.MdiParent = Me
            Frm7.Text = "Reporte Inusuales Fraccionadas Daños"
            Frm7.Show()
            lnInusual = 7
        Else
            Application.OpenForms("FRMFraccionadas").Activate()
        End If
    End Sub

    Private Sub SaludToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not estaAbieta("FRMFraccionadas") Then
            Dim Frm7 As New FRMFraccionadas
            Frm7.MdiParent = Me
            Frm7.Text = "Reporte Inusuales Fraccionadas Salud"
            Frm7.Show()
            lnInusual = 8
        Else
            Application.OpenForms("FRMFraccionadas").Activate()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same open-or-activate pattern with ReporteOperPreo and sets lnInusual to 13 only
    ''' when it creates a new form.
    ''' </summary>
    Private Sub VidaToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not estaAbieta("ReporteOperPreo") Then
            Dim Frm8 As New ReporteOperPreo
            Frm8.MdiParent = Me
            Frm8.Text = "Reporte Preocupantes Vida"
            Frm8.Show()
            lnInusual = 13
        Else
            Application.OpenForms("ReporteOperPreo").Activate()
        End If
    End Sub

End Class
