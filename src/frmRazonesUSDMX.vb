' A Windows Forms editor for the rows of CAT_RAZONCUENTAMXN. On load it clears and disables the
' edit controls and fills GridMaster from that table. Add enables the fields for an insert;
' double-clicking a grid row copies its id, name and active flag into the fields and enables Edit,
' which opens them for an update. Ok validates the name, builds an INSERT or UPDATE statement from
' the fields and passes it to clsComplejo.sbGuardaModifica, then clears the fields and reloads the
' grid. The handlers share state through the opcion flag and the idName field.
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing
Imports ADODB
Public Class frmRazonesUSDMX
    ''' <summary>
    ''' True makes the next save an INSERT, False an UPDATE of the row in idName; only the Add
    ''' handler sets it True.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the grid row last loaded by double-click; the UPDATE uses whichever id it last held, 0
    ''' before any double-click.
    ''' </summary>
    Dim idName As Integer
#Region "Load"
    Private Sub frmRazonesUSDMX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Set after the Try block, so Iniciar returns True even when an exception was caught.
        Iniciar = True
    End Function

    Private Function Limpiar() As Boolean
        Try
            ' Ok stays disabled until Add or Edit re-enables it, and opcion is reset so an earlier
            ' insert mode does not carry over.
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim cls As New ClassCatalogos
            GridMaster.AllowUpdate = False
            cls.LlenaGrid("select * from CAT_RAZONCUENTAMXN", GridMaster)
            ' llenarDatos reads columns 0, 1 and 2 as id, name and active flag, so the query's
            ' column order must match.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function
#End Region
#Region "BUTTONS"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        ' Limpiar sets opcion to False, so opcion = True must come after this call.
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' CInt or CBool throw on a DBNull cell; idName is assigned only after all three
            ' conversions succeed, so a failure leaves it unchanged.
            Dim nuevoId As Integer = CInt(GridMaster.Columns(0).Value)
            Dim nombre As String = CStr(GridMaster.Columns(1).Value)
            Dim activo As Boolean = CBool(GridMaster.Columns(2).Value)
            idName = nuevoId
            txtNombre.Text = nombre
            chkActivo.Checked = activo
            ' Edit becomes available only once a row is loaded, so idName matches the name shown.
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Guardar = False
        Dim nuevo As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim query As String
                ' Doubling single quotes keeps the text inside the SQL literal, e.g. Rock'n
                ' becomes 'Rock''n'.
                Dim rtxt1 As String = txtNombre.Text.Trim.Replace("'", "''")
                ' The CheckState enum is written straight into ACTIVO: Unchecked gives 0, Checked
                ' gives 1.
                Dim rchk As Integer = chkActivo.CheckState
                If opcion Then
                    query = "INSERT INTO CAT_RAZONCUENTAMXN(RAZONCUENTAMXN,ACTIVO) "
                    query += " VALUES ('" & rtxt1 & "', " & CStr(rchk) & ")"
                Else
                    query = "UPDATE CAT_RAZONCUENTAMXN SET RAZONCUENTAMXN ='" & rtxt1 & "',"
                    query += "ACTIVO = " & CStr(rchk) & " WHERE IDRAZONCUENTAMXN =" & CStr(idName)
                End If
                nuevo.sbGuardaModifica(query)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears the fields and reloads the grid so the saved row shows with its current
                ' values.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Returns True as well when validation fails or the save throws.
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' Because of Trim, a name of only spaces is rejected, matching the trimmed text that
            ' Guardar saves.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
#End Region

End Class
