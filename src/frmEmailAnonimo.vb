''' <summary>
''' Maintains a table of e-mail addresses, each with an active flag, through a read-only grid and a
''' small editor. Double-clicking a grid row loads it into the editor. Add or Edit unlocks the
''' editor, and OK turns the editor contents into an INSERT or an UPDATE. The choice depends on the
''' shared flag opcion, and an UPDATE targets idName, which only a double-click sets. After a save,
''' the form locks the editor again and reloads the grid.
''' </summary>
Public Class frmEmailAnonimo

    ''' <summary>
    ''' True means the next save inserts a new row; False means it updates the row idName. Only Add
    ''' sets it to True; Limpiar, double-click and Edit reset it.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the last row loaded by llenarDatos. It is used only in the UPDATE's WHERE clause, and
    ''' Limpiar does not reset it.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmEmailAnonimo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            Me.DesHeader.Text = Me.Text

            ' The same call with the same four buttons follows each state change: load, add, edit,
            ' double-click and save.
            ClassCatalogos.CambiaColorbloque2(Me.BtnAgregar, Me.BtnEditar, Me.BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Try

            ' Clearing first leaves the editor locked and Edit disabled until a row is chosen.
            Limpiar()
            llenarGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

    Private Function Limpiar() As Boolean

        Try
            Me.txtNombre.Enabled = False
            Me.txtNombre.Text = ""
            Me.chkActivo.Enabled = False
            Me.chkActivo.Checked = False
            Me.BtnOk.Enabled = False
            Me.BtnEditar.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim oClass As New ClassCatalogos
            ' Keeping the grid read-only means changes go only through the editor and Guardar.
            Me.GridMaster.AllowUpdate = False
            ' The column order Id, Email, Estatus is relied on by llenarDatos, which reads the
            ' columns by index 0, 1 and 2.
            oClass.LlenaGrid("select Id,EMail_RA as Email, Estatus from EMailReporteAnonimo", Me.GridMaster)
            Me.GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(2).AutoSize()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        Me.habilitar()
        ClassCatalogos.CambiaColorbloque2(Me.BtnAgregar, Me.BtnEditar, Me.BtnOk, Button1)
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        habilitar = False
        Try
            Me.txtNombre.Enabled = True
            Me.chkActivo.Enabled = True
            Me.BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(Me.BtnAgregar, Me.BtnEditar, Me.BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Values come from the grid's current row. A non-numeric or empty Id raises an
            ' exception that is shown in a message.
            idName = CInt(GridMaster.Columns(0).Value)
            Me.txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            ' Any nonzero Estatus gives a checked box.
            Me.chkActivo.Checked = CBool(GridMaster.Columns(2).Value)

            ' Edit becomes available only once a row is loaded, so an update always has an idName
            ' to target.
            Me.BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Editing keeps opcion False, so OK updates the loaded row instead of inserting.
        opcion = False
        Me.habilitar()
        ClassCatalogos.CambiaColorbloque2(Me.BtnAgregar, Me.BtnEditar, Me.BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Guardar = False
        Dim ocomplejo As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim strSql As String
                Dim vEmail As String = Me.txtNombre.Text.Trim.Replace("'", "''")
                ' The CheckState enum becomes 0 for unchecked and 1 for checked, and is written as
                ' estatus.
                Dim vActivo As Integer = Me.chkActivo.CheckState
                If opcion Then ''' opcion = true es para INSERT
                    strSql = "INSERT INTO EMailReporteAnonimo(email_ra,estatus) "
                    strSql = strSql & " VALUES ('" & vEmail & "', " & CStr(vActivo) & ")"
                Else ''' opcion = false es para UPDATE
                    strSql = "UPDATE EMailReporteAnonimo SET email_ra ='" & vEmail & "',"
                    strSql = strSql & "estatus = " & CStr(vActivo) & " WHERE id =" & CStr(idName)
                End If
                ocomplejo.sbGuardaModifica(strSql)


                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Resetting and reloading makes the grid show the saved row and forces a new
                ' selection before the next edit.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(Me.BtnAgregar, Me.BtnEditar, Me.BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' Only blank or whitespace input is rejected; the address format is not checked.
            If Me.txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es necesario introducir el E-mail ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

End Class
