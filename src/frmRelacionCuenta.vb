''' <summary>
''' Maintains the CAT_RELACION catalog through a grid, a name box and an active check box. Loading
''' clears the inputs and fills the grid. Add enables the inputs and marks the next save as an
''' insert. Double-clicking a row copies its id, name and active flag into the fields, and Edit
''' enables them for an update. OK validates the name, runs an INSERT or UPDATE chosen by opcion,
''' then clears the inputs and reloads the grid. An update uses idName, so a row must be
''' double-clicked before Edit and OK.
''' </summary>
Public Class frmRelacionCuenta
    ''' <summary>
    ''' True makes Guardar insert and False makes it update; Limpiar resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the row last loaded by double-click; it starts at 0 and Limpiar does not reset it.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmRelacionCuenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Dim resultado As Boolean = False
        Try
            Me.Limpiar()
            Me.llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' This is set after the Try, so True is returned even when an exception was caught and
        ' shown.
        resultado = True
        Return resultado
    End Function
    Private Function Limpiar() As Boolean
        Try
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
        Dim resultado As Boolean = False
        Try

            Dim obj As New ClassCatalogos
            GridMaster.AllowUpdate = False
            obj.LlenaGrid("select * from CAT_RELACION", GridMaster)
            ' llenarDatos reads the id, name and active flag from columns 0, 1 and 2, so the
            ' column order returned by select * must keep that layout.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' This is set after Limpiar because Limpiar sets opcion back to False.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        Dim resultado As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function
    Private Sub GridMaster_DoubleClick(sender As Object, e As EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Me.llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            ' Values come from the grid's current row, the one just double-clicked.
            Me.idName = CInt(GridMaster.Columns(0).Value)
            Me.txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            Me.chkActivo.Checked = CBool(GridMaster.Columns(2).Value)
            Me.BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function
    Private Sub BtnEditar_Click(sender As Object, e As EventArgs) Handles BtnEditar.Click
        ' The update reuses idName from the last double-clicked row.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click

        Me.Guardar()

    End Sub
    Private Function Guardar() As Boolean
        Dim resultado As Boolean = False
        Dim obj As New clsComplejo
        Try
            If (Me.ValidarDatos = True) Then
                Dim sQuey As String
                ' Single quotes are doubled so the name fits inside the SQL literal; for example,
                ' O'Neil becomes O''Neil.
                Dim Name As String = Me.txtNombre.Text.Trim.Replace("'", "''")
                ' The CheckState enum gives 0 for unchecked and 1 for checked.
                Dim Activo As Integer = chkActivo.CheckState
                If opcion = True Then
                    sQuey = "INSERT INTO CAT_RELACION(RELACION,ACTIVO) "
                    sQuey &= " VALUES ('" & Name & "', " & Activo & ")"
                Else
                    sQuey = "UPDATE CAT_RELACION SET RELACION =" & "'" & Name & "',"
                    sQuey &= "ACTIVO = " & Activo & " WHERE IDRELACION =" & idName
                End If
                obj.sbGuardaModifica(sQuey)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing the inputs also returns opcion to False, and reloading the grid shows
                ' the saved row.
                Me.Limpiar()
                Me.llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function
    Private Function ValidarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            ' A name of only spaces counts as empty. Exit Function leaves resultado False, so
            ' Guardar saves nothing.
            If (Me.txtNombre.Text.Trim = "") Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            resultado = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return resultado
    End Function
End Class
