''' <summary>
''' Maintains the CAT_TIPOCUENTAUSD catalog table through a grid and an edit panel. On load the name
''' box and active check box are cleared and locked, and GridMaster is filled with every row of the
''' table. Add unlocks an empty panel for a new row. Double-clicking a row copies its id, name and
''' flag into idName and the panel, and Edit then unlocks it for changes. Ok validates the name,
''' runs an INSERT or an UPDATE depending on opcion, then clears the panel and reloads the grid.
''' </summary>
Public Class frmCuentasUSD
    ''' <summary>
    ''' True makes Guardar insert a new row, False makes it update the row in idName; only
    ''' BtnAgregar sets it True, while Limpiar, double-click and BtnEditar set it False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the row last loaded by llenarDatos. BtnEditar is enabled only there, so an edit always
    ''' follows a double-click that set this value.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmCuentasUSD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Dim ban As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ban = True
        Return ban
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
        Dim ban As Boolean = False
        Try
            Dim cla As New ClassCatalogos
            GridMaster.AllowUpdate = False
            cla.LlenaGrid("select * from CAT_TIPOCUENTAUSD", GridMaster)
            ' llenarDatos reads columns 0, 1 and 2 as id, name and active flag, so the table's
            ' column order must match.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ban = True
        Return ban
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAgregar.Click
        Me.Limpiar()
        Me.habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Must come after Limpiar, which resets opcion to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim ban As Boolean = False
        Try
            Me.txtNombre.Enabled = True
            Me.chkActivo.Enabled = True
            Me.BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ban = True
        Return ban
    End Function

    Private Sub GridMaster_DoubleClick(sender As Object, e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        Call llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim ban As Boolean = False
        Try
            ' Reads the grid's current row, the one just double-clicked.
            idName = CInt(GridMaster.Columns(0).Value)
            txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            chkActivo.Checked = CBool(GridMaster.Columns(2).Value)
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ban = True
        Return ban
    End Function

    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        Me.habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Me.Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Dim ban As Boolean = False
        Dim cls As New clsComplejo
        Dim strSQL As String
        Try
            If Me.ValidarDatos Then
                ' Single quotes are doubled so the name fits inside the quoted SQL literal, e.g.
                ' D'Leon is written as D''Leon.
                Dim nombre As String = txtNombre.Text.Trim.Replace("'", "''")
                ' CheckState converts to 1 when checked and 0 when unchecked, and that number is
                ' stored in ACTIVO.
                Dim estatus As Integer = chkActivo.CheckState
                If opcion Then
                    strSQL = "INSERT INTO CAT_TIPOCUENTAUSD(TIPOCUENTAUSD,ACTIVO) "
                    strSQL = strSQL + " VALUES ('" + nombre + "', " + CStr(estatus) + ")"
                Else
                    strSQL = "UPDATE CAT_TIPOCUENTAUSD SET TIPOCUENTAUSD ='" + nombre + "',"
                    strSQL = strSQL + "ACTIVO = " + CStr(estatus) + " WHERE IDTIPOCUENTAUSD =" + CStr(idName)
                End If
                cls.sbGuardaModifica(strSQL)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing resets opcion and locks the panel again; reloading the grid shows the
                ' saved row.
                Call Limpiar()
                Call llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ban = True
        Return ban
    End Function

    Private Function ValidarDatos() As Boolean
        Dim ban As Boolean = False
        Try
            ' A name of only spaces trims to empty and is rejected. ban stays False, so Guardar
            ' skips the save.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ban = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return ban
    End Function
End Class
