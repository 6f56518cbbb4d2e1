' Signs the current Windows user in to MINDS. On load it opens the shared connection in dmModulo
' and asks a stored procedure whether the Windows user exists. For a known user it reads their
' UsuarioPefil row into das1 and binds it to labels. It then copies those values into shared
' fields, records the access and an audit entry, and opens the main MDI form. ConectarBD must fill
' das1 before Enlazar reads it. An unknown user leaves the form visible with a message in
' Chklista.
Imports MINDS_INTERFACES
Imports System.Data.SqlClient

Public Class frmLoginWindows
    Dim strConnection As String
    Dim dap1 As New SqlDataAdapter
    Dim cnn1 As SqlConnection
    Dim cmd1 As SqlCommand
    ''' <summary>
    ''' Filled once by Enlazar and read from other forms without needing a form instance.
    ''' </summary>
    Public Shared IdPerfil As String
    Public Shared NombreUsuario As String
    Public Shared NombreCompleto As String
    Public Shared NombrePerfil As String
    Dim das1 As DataSet
    Dim Cadena As String
    Dim contador As Integer
    Dim clCmp As New clsComplejo
    ''' <summary>
    ''' Set to False when the Windows user is not found; contador counts those failed attempts on
    ''' this instance.
    ''' </summary>
    Public Usuario As Boolean = True

    Private Sub frmLoginWindows_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' After a successful login, keeps this form hidden whenever it is reactivated.
        If VarProcesoOK = True Then
            Me.Visible = False
            Me.Hide()
        End If
    End Sub

    Private Sub frmLoginWindows_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Key As New LeeEditorRegistro
        Dim dtFechahoy As String = Now
        Dim clComplejo As New clsComplejo
        Me.Visible = True


        Key.LEE(clsVaribles.Conexion.ConnectionString)
        dmModulo.SqlConnection.ConnectionString = dmModulo.strConnection
        Try
            ' If Open fails, Load stops here, so no authentication is tried and the main form is
            ' not shown.
            dmModulo.SqlConnection.Open()
        Catch ex As Exception
            Chklista.Items.Add("Couldn't Connect to MINDS.Please Contact Your Administrator (Windows Authentication)")
            Exit Sub
        End Try
        dmModulo.Conexion = True
        ' Lets Chklista repaint its progress messages before the database calls that follow.
        My.Application.DoEvents()
        If dmModulo.Conexion = True Then
            Chklista.Items.Add("Connecting to MINDS Database...")
        Else
            Chklista.Items.Add("Couldn't Connect to MINDS.Please Contact Your Administrator")
        End If
        If dmModulo.Conexion = True Then
            Dim cmdppal As New Command
            Try
                Chklista.Items.Add("Authenticating User in MINDS...")
                cmdppal.spsql = "spcbExisteUsuarioWindows '" & Replace(Trim(My.User.Name), "'", "''") & "'"
                cmdppal.Count(cmdppal.spsql)
                If cmdppal.Datos > 0 Then
                    Me.Visible = False
                    Me.Hide()
                    Application.DoEvents()
                    ConectarBD()
                    Enlazar()
                    ' Assumes ConectarBD filled das1 with at least one row. If it did not, this
                    ' line throws and the Catch below shows the message.
                    Dim foFilaCambioClave As DataRow = das1.Tables(0).Rows(0)
                    Dim strCambioClave As String = foFilaCambioClave("FCambioPassword")
                    Dim FcCambio As Date = CDate(strCambioClave)
                    Static DiasTranscurridos As Integer

                    ' Whole days since the last password change, e.g. a change date 30 days before
                    ' now gives 30.
                    DiasTranscurridos = DateDiff(DateInterval.Day, FcCambio, Now)


                    Dim Cadenasql As String = ""
                    Cadenasql = "spUltimoAcceso ' " & clComplejo.ObtenFecha(CDate(dtFechahoy), "yyyymmdd") & "',  '" & Replace(My.User.Name, "'", "''") & "', 'A'"

                    clCmp.sbGuardaModifica(Cadenasql)

                    Chklista.Items.Add("Accessing Aplication...")
                    VarProcesoOK = True

                    'agrego el log de acceso
                    Dim lolog As New ClassMyUtils
                    Dim Iduser As Long
                    Dim clCmppp As New clsComplejo


                    ' Looks up the numeric id for the same Windows name. CLng throws if no value
                    ' comes back, which lands in the Catch below.
                    Iduser = CLng(clCmppp.BuscaValores("IdUsuario", "usuario", "usuario = '" & Replace(My.User.Name, "'", "''") & "'"))
                    varUsuario = Iduser

                    lolog.RT_Auditoria(varUsuario, 1, 1, My.User.Name)

                Else
                    Usuario = False
                    contador = contador + 1
                    Chklista.Items.Add("Couldn't Authenticate to MINDS.Please Contact Your Administrator")
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally

            End Try
        End If
        ' Also reached after a failed authentication; the main form opens only when VarProcesoOK
        ' was set.
        If VarProcesoOK = True Then
            Me.Visible = False
            Me.Hide()
            LlamaPrincipal()
        End If
    End Sub

    ''' <summary>
    ''' Uses its own connection cnn1, separate from dmModulo.SqlConnection. Cadenas_Select runs
    ''' before Open because it attaches cmd1 to cnn1. The Finally closes cnn1 even when Fill fails.
    ''' </summary>
    Private Sub ConectarBD()

        cnn1 = New SqlConnection(dmModulo.strConnection)

        Cadenas_Select()
        Try
            cnn1.Open()
            Llenar_Dataset()
        Catch ex As Exception
            MessageBox.Show("Error en el metodo ConectarBD. " & ex.Message)
        Finally
            cnn1.Close()
        End Try

    End Sub

    Private Sub Enlazar()


        ' Adding a second binding for the same Text property throws, so Enlazar must run only once
        ' per form. The paths depend on the table name that Llenar_Dataset gives to Fill.
        lblidperfil.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.idPerfil"))
        lblNombreUsuario.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.Usuario"))
        lblNombrePerfil.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.NombrePerfil"))
        lblNombreCompleto.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.Nombre"))
        LblAP.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.APaterno"))
        lblAM.DataBindings.Add(New Binding("Text", das1, "UsuarioPefil.AMaterno"))
        ' Right after binding, each label's Text holds the first row's value, so these reads pick
        ' up that row.
        IdPerfil = Me.lblidperfil.Text

        NombreUsuario = Me.lblNombreUsuario.Text
        ' Joins the name parts with spaces, e.g. Nombre "Ana", APaterno "Ruiz", AMaterno "Gil"
        ' gives "Ana Ruiz Gil".
        NombreCompleto = Me.lblNombreCompleto.Text & " "
        NombreCompleto = NombreCompleto & LblAP.Text & " "
        NombreCompleto = NombreCompleto & lblAM.Text
        NombrePerfil = Me.lblNombrePerfil.Text

        VarPerfil = das1.Tables(0).Rows(0)("idperfil")
    End Sub
    Private Sub LlamaPrincipal()

        Try
            ' Uses the default instance of mdiForm, so repeated calls show the same form.
            Dim Principal As mdiForm = mdiForm
            Principal.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message & " Error al cargar el formulario principal")
        End Try

    End Sub

    Private Sub Cadenas_Select()
        ' The user name goes in as a parameter, not concatenated, so quotes in it need no
        ' escaping.
        Cadena = "select * from UsuarioPefil WHERE Usuario = @Usuario"
        cmd1 = New SqlCommand(Cadena, cnn1)
        cmd1.Parameters.AddWithValue("@Usuario", My.User.Name)
        dap1.SelectCommand = cmd1
    End Sub
    Private Sub Llenar_Dataset()
        das1 = New DataSet
        dap1.Fill(das1, "UsuarioPefil")
    End Sub

    ''' <summary>
    ''' Opens the main form without checking VarProcesoOK.
    ''' </summary>
    Private Sub BTAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAceptar.Click
        Me.Visible = False
        Me.Hide()
        LlamaPrincipal()
    End Sub

End Class
