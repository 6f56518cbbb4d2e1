' Login form that checks a user name and encrypted password against the database, then loads that
' user's profile and opens the main form. The Accept handler opens the shared dmModulo connection
' and runs spcbExisteUsuario. On a match, ConectarBD fills das1, Enlazar copies the profile into
' shared fields, the password's age is checked, the access and an audit entry are recorded, and
' mdiForm is shown. Each failed lookup raises contador, and the third records a 'B' access and
' ends the application. The Accept button is enabled only while both boxes hold text.
Imports System.Reflection.Assembly
Imports System.Security.Cryptography
Imports System.Security
Imports System.Net.NetworkInformation
Imports System.Data.SqlClient
Imports System.Data.Odbc
Public Class Login
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Starts True and is set False after a failed lookup. Later clicks then skip reopening the
  ''' connection and proceed only if dmModulo.Conexion is still True.
  ''' </summary>
  Public Usuario As Boolean = True
#Region "Declaraciones"
  'Declaraciones de variables de conexion
  Dim strConnection As String
  Dim dap1 As New SqlClient.SqlDataAdapter
  Dim cnn1 As SqlClient.SqlConnection
  Dim cmd1 As SqlClient.SqlCommand
  Dim das1 As DataSet
  'Declaraciones de variables de enlace a datos
  Dim Cadena As String

  'variables para datos de usuario
  Public Shared IdPerfil As String
  ''' <summary>
  ''' Shared fields filled by Enlazar after a successful login, so other code can read them without
  ''' a Login instance.
  ''' </summary>
  Public Shared NombreUsuario As String
  Public Shared NombreCompleto As String
  Public Shared NombrePerfil As String
  ''' <summary>
  ''' Counts failed lookups for this form instance. It is never reset on success.
  ''' </summary>
  Dim contador As Integer
#End Region

#Region "Instancia de clases"
  Dim clCmp As New clsComplejo

#End Region
#Region " Controles Windows Forms Generated Code "


#End Region

  Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    ' Ends the whole application, not just this form.
    Application.Exit()
  End Sub

  Private Sub ConectarBD()
    ' cnn1 must exist before Cadenas_Select, because the command is bound to it. If the fill
    ' fails, das1 can stay Nothing, and the Rows(0) read in the Accept handler then throws into
    ' its outer Catch.
    cnn1 = New SqlClient.SqlConnection(dmModulo.strConnection)
    Cadenas_Select()
    Try
      cnn1.Open()
      Call Llenar_Dataset()
    Catch ex As Exception
      MessageBox.Show("Error en el metodo ConectarBD. " & ex.Message)
    Finally
      cnn1.Close()

    End Try
  End Sub

  ''' <summary>
  ''' Rebuilds dmModulo.strConnection from five values stored under MIndsAgro/Conexion, clearing the
  ''' previous state first.
  ''' </summary>
  Private Sub LeeRegEdit()
    dmModulo.Conexion = False
    strConnection = ""
    dmModulo.strConnection = ""
    CadenaConexion(GetSetting("MIndsAgro", "Conexion", "TipoServidorMD", "25"), GetSetting("MIndsAgro", "Conexion", "Servidor", "25"), GetSetting("MIndsAgro", "Conexion", "BaseDatos", "25"), GetSetting("MIndsAgro", "Conexion", "Usuario", "25"), GetSetting("MIndsAgro", "Conexion", "Password", "25"))
    strConnection = dmModulo.strConnection

    Try
      ' A failed open leaves dmModulo.Conexion False, which makes the Accept handler skip the user
      ' lookup.
      dmModulo.SqlConnection.ConnectionString = strConnection
      dmModulo.SqlConnection.Open()
      dmModulo.Conexion = True
    Catch ex As Exception
      MessageBox.Show("No se ha podido conectar a la base de datos. Verifique con el administrador del sistema." & vbCr & "Detalles : " & vbCr & ex.Message, "Mensaje de sistema", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    Finally

    End Try


  End Sub


  Private Sub CambiaApariencia(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles btnAceptar.MouseMove, btnCancelar.MouseMove
    Try

      ' The empty Catch swallows any failure, such as a sender that is not a Button.
      Dim b1 As Button = Sender
      b1.BackColor = Color.Blue
      b1.Font = New Font("Tahoma", 10.5, FontStyle.Bold Or FontStyle.Underline)

    Catch ex As Exception
    End Try

  End Sub

  ''' <summary>
  ''' Restores the colour and font set by CambiaApariencia when the pointer leaves either button.
  ''' </summary>
  Private Sub RegresaApariencia(ByVal Sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.MouseLeave, btnCancelar.MouseLeave
    Try
      Dim b1 As Button = Sender
      b1.BackColor = Color.MidnightBlue
      b1.Font = New Font("Tahoma", 8, FontStyle.Bold)

    Catch ex As Exception
    End Try


  End Sub

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    Dim strEncryptedPwd As String
    Dim o1 As New LeeEditorRegistro
    Dim Result As Long
    Dim ahora As String = Now
    Dim ClComnplejo As New clsComplejo
    Dim loSQLConexion As New System.Data.Odbc.OdbcConnection
    ' The lookup receives the encrypted form of the password, never the typed text.
    strEncryptedPwd = Registro.Encripta(Me.txtClave.Text)
    If Usuario = True Then
      Try
        o1.LEE(clsVaribles.Conexion.ConnectionString)

        ' dmModulo.strConnection must already hold a connection string by this point.
        dmModulo.SqlConnection.ConnectionString = dmModulo.strConnection
        dmModulo.SqlConnection.Open()
        dmModulo.Conexion = True
      Catch ex As Exception
        MessageBox.Show("No se ha podido conectar a la base de datos. Verifique con el administrador del sistema." & vbCr & "Detalles : " & vbCr & ex.Message, "Mensaje de sistema", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
      End Try

    End If


    If dmModulo.Conexion = True Then
      Dim splash As New splash
      Dim loComandoquery As New Command
      'Aqui espara comprobar....

      Try
        With loComandoquery
          ' Single quotes are doubled, so a name such as O'Neil is sent as O''Neil inside the
          ' quoted argument.
          .spsql = "spcbExisteUsuario '" & Replace(Trim(Me.txtUsuario.Text), "'", "''") & "', '" & Replace(strEncryptedPwd, "'", "''") & "'"
          .Count(.spsql)
          ' Any positive Datos value takes the success path. Zero or less counts as a failed
          ' attempt.
          If .Datos > 0 Then 'Usuario=True
            'SI EXISTE ASI QUE SIMU Y MUCHO GUSTO.
            Usuario = True
            Me.Visible = False
            Me.Hide()
            ' The splash is shown and closed at once. DoEvents gives it a single chance to paint.
            splash.Show()
            Application.DoEvents()
            splash.Close()
            splash.Dispose()

            Call ConectarBD()
            Call Enlazar()

            ' Assumes the profile select returned at least one row. With none, Rows(0) throws and
            ' only the outer message box appears.
            Dim lodr_Row As DataRow = das1.Tables(0).Rows(0)
            Dim lcFechUC As String = lodr_Row("FCambioPassword")
            Dim lobjFechaUC As DateTime = CDate(lcFechUC)
            Static lnDif As Integer
            lnDif = DateDiff(DateInterval.Day, lobjFechaUC, Now)

            ' Password age in calendar days decides the case. Under 7 days nothing happens. From 7
            ' to 14 days the change is offered, e.g. 10 days gives 15 - 10 = 5 days left. At 15 or
            ' more the change dialog is forced.
            If lnDif >= 7 Then
              Dim lcDIncar As Integer = 15 - lnDif
              If lcDIncar <= 0 Then

                MessageBox.Show("Es necesario que cambies tu password", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim loEditaPaw As New CambioPassword
                loEditaPaw.ShowDialog()
              Else
                Dim ldResultado As DialogResult = MessageBox.Show("Tu password Caducará en " & lcDIncar & " dias ¿Deseas cambiarlo ahora?", "MINDS", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                If ldResultado = DialogResult.Yes Then
                  Dim loEditaPaw As New CambioPassword
                  loEditaPaw.ShowDialog()
                End If

              End If
            End If

            Dim lccadena As String = ""
            ' 'A' marks a successful access, while the lockout path records 'B' for the same user
            ' and date.
            lccadena = "spUltimoAcceso" & " ' " & ClComnplejo.ObtenFecha(ahora, "yyyymmdd") & "', " & " '" & Replace(txtUsuario.Text, "'", "''") & "', " & "'A'"
            clCmp.sbGuardaModifica(lccadena)

            ' The idusuario found for this name becomes clsVaribles.varUsuario and is passed to
            ' the audit call.
            clsVaribles.varUsuario = clCmp.BuscaValores("idusuario", "usuario", "usuario = '" & Replace(txtUsuario.Text, "'", "''") & "'")
            Dim lomyUT As New ClassMyUtils
            Dim ComplImp As New clsComplejo
            lomyUT.RT_Auditoria(clsVaribles.varUsuario, 1, 1, My.User.Name)
            LlamaPrincipal()
          Else
            Usuario = False
            contador = contador + 1

            MessageBox.Show("No existe su cuenta de usuario en el sistema o no es un usuario activo.", "Mensaje del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

          End If
          ' Runs after either branch, but contador only grows on failures. The third failure
          ' records the block and exits.
          If contador >= 3 Then
            Dim lccadena As String = ""
            lccadena = "spUltimoAcceso" & " ' " & ClComnplejo.ObtenFecha(ahora, "yyyymmdd") & "', " & " '" & Replace(txtUsuario.Text, "'", "''") & "', " & "'B'"
            clCmp.sbGuardaModifica(lccadena)
            MsgBox("tu cuenta ha sido bloqueada consulta al administrador del sistema")
            Application.Exit()
          End If
        End With
      Catch ex As Exception
        MessageBox.Show(ex.Message)
      Finally

      End Try
    End If
  End Sub


  Private Sub Enlazar()
    ' Binds each label to a column of the UsuarioPefil table filled by Llenar_Dataset. A second
    ' Text binding on the same label throws, so this can run only once per form.
    Me.lblIdPerfil.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.idPerfil"))
    Me.lblNombreUsuario.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.Usuario"))
    Me.lblNombrePerfil.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.NombrePerfil"))
    Me.lblNombreCompleto.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.Nombre"))
    Me.lblAP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.APaterno"))
    Me.lblAM.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.das1, "UsuarioPefil.AMaterno"))
    IdPerfil = lblIdPerfil.Text
    NombreUsuario = lblNombreUsuario.Text
    ' The full name joins Nombre, APaterno and AMaterno with spaces, e.g. Ana, Ruiz, Paz gives
    ' "Ana Ruiz Paz".
    NombreCompleto = Me.lblNombreCompleto.Text & " "
    NombreCompleto = NombreCompleto & lblAP.Text & " "
    NombreCompleto &= Me.lblAM.Text
    NombrePerfil = lblNombrePerfil.Text

  End Sub

  Private Sub txtUsuario_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.Enter
    txtUsuario.SelectAll()
  End Sub


  Private Sub txtClave_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClave.Enter
    txtClave.SelectAll()
  End Sub

  Private Sub Cadenas_Select()
    ' The user name is passed as a parameter, so it needs no quote doubling here.
    Cadena = "select * from UsuarioPefil WHERE Usuario = @Usuario"
    cmd1 = New SqlClient.SqlCommand(Cadena, cnn1)
    cmd1.Parameters.AddWithValue("@Usuario", Me.txtUsuario.Text)
    dap1.SelectCommand = cmd1
  End Sub

  Private Sub Llenar_Dataset()
    das1 = New DataSet
    ' Fills a fresh DataSet each call, under the table name the bindings in Enlazar expect.
    dap1.Fill(das1, "UsuarioPefil")

  End Sub
  Private Sub LlamaPrincipal()
    Try

      ' Uses the project's default instance of mdiForm, so the same main form object is shown each
      ' time.
      Dim mainForm As mdiForm = mdiForm

      mainForm.Show()
    Catch ex As Exception
      MessageBox.Show(ex.Message + " Error al cargar el formulario principal")
    End Try

  End Sub

  Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Enter triggers Accept and Esc triggers Cancel. validar_textbox runs once so Accept starts
    ' disabled while the boxes are empty.
    CancelButton = Me.btnCancelar
    AcceptButton = Me.btnAceptar
    Me.validar_textbox()

  End Sub

  Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    VisitLink()
  End Sub

  Public Sub VisitLink()
    ' Call the Process.Start method to open the default browser 
    ' with a URL:
    Try
      System.Diagnostics.Process.Start("http://ejemplo-software.example")
    Catch ex As Exception
      MessageBox.Show(ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub validar_textbox()
    ' Or evaluates both lengths, and either empty box disables Accept.
    If Me.txtUsuario.Text.Length = 0 Or Me.txtClave.Text.Length = 0 Then
      btnAceptar.Enabled = False

    Else
      If txtClave.Text.Length > 0 Then
        btnAceptar.Enabled = True
      End If

    End If
  End Sub

  ''' <summary>
  ''' Re-checks the button state after every change to the user name.
  ''' </summary>
  Private Sub TxtUsuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUsuario.TextChanged

    validar_textbox()
  End Sub

  ''' <summary>
  ''' Re-checks the button state after every change to the password.
  ''' </summary>
  Private Sub TxtClave_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClave.TextChanged

    validar_textbox()
  End Sub


End Class
