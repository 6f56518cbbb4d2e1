''' <summary>
''' Maintains the rows of CAT_PARENTESCO, each a description and an active flag, through a read-only
''' grid and two input controls. Loading clears the inputs and fills the grid. Agregar switches to
''' insert mode, while double-clicking a row copies its values and key into the inputs and Editar
''' enables them for update. Ok validates the input, builds an INSERT or UPDATE according to opcion,
''' runs it, then clears the inputs and reloads the grid. The shared fields opcion and idName carry
''' the chosen mode and row between these handlers.
''' </summary>
Public Class frmParentesco
    ''' <summary>
    ''' True means the next save inserts a new row, and False means it updates the row keyed by
    ''' idName. Limpiar, llenarDatos and BtnEditar_Click all reset it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key of the row last double-clicked, read from grid column 0. It is used only in the UPDATE's
    ''' WHERE clause, and Limpiar does not reset it.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmParentesco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True even when an exception was caught and shown.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim Flag As Boolean = False
        Try
            Call Limpiar()
            call llenarGrid()
            DesHeader.Text = Me.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Flag = True
        Return Flag
    End Function
    ''' <summary>
    ''' Returns False, since Flag is never assigned.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Dim Flag As Boolean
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
        Return Flag
    End Function
    Private Function llenarGrid() As Boolean
        Dim Flag As Boolean = False
        Try
            Dim c As New ClassCatalogos
            ' Edits go through txtNombre and chkActivo rather than the grid cells.
            GridMaster.AllowUpdate = False
            c.LlenaGrid("select * from CAT_PARENTESCO", GridMaster)
            ' The query's first three columns are expected to be the key, the description and the
            ' active flag. If the table has fewer columns, the exception is shown by the Catch.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Flag = True
        Return Flag
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar because Limpiar resets opcion to False.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        Dim Flag As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Flag = True
        Return Flag
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        Dim Flag As Boolean = False
        Try
            ' Reads the grid's current row. The inputs stay disabled until BtnEditar is clicked.
            idName = CInt(GridMaster.Columns(0).Value)

            txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            chkActivo.Checked = CBool(GridMaster.Columns(2).Value)
            BtnEditar.Enabled = True
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Flag = True
        Return Flag
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Update mode relies on idName having been set by a prior double-click.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim Flag As Boolean = False
        Dim Clase As New clsComplejo
        Try
            If ValidarDatos() = True Then
                Dim SQL As String
                ' Doubling each single quote keeps the text inside the SQL string literal, so a'b
                ' becomes a''b.
                Dim NOMBRE As String = txtNombre.Text.Trim.Replace("'", "''")
                ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
                Dim LIMITE As Integer = CInt(chkActivo.CheckState)

                If opcion = True Then
                    SQL = "INSERT INTO CAT_PARENTESCO(DESCRIPCION,ACTIVO) "
                    SQL = SQL & " VALUES ('" & NOMBRE & "', " & CStr(LIMITE) & ")"


                Else
                    SQL = "UPDATE CAT_PARENTESCO SET DESCRIPCION ='" & NOMBRE & "',"
                    SQL = SQL & "ACTIVO = " & CStr(LIMITE) & " WHERE IDPARENTESCO =" & CStr(idName)

                End If

                ' If this call throws, control jumps to the Catch, so neither the success message
                ' nor the reset and reload run.
                Clase.sbGuardaModifica(SQL)
                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Flag = True
        Return Flag
    End Function
    Private Function ValidarDatos() As Boolean
        Dim Flag As Boolean = False
        Try
            ' A blank or whitespace-only name makes this return False, and Guardar then builds no
            ' SQL.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Flag
            End If
            Flag = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return Flag
    End Function
End Class
