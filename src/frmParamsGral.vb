''' <summary>
''' A form for listing and editing the rows of PARAMETROSGENERALES shown in GridMaster. On load the
''' inputs are cleared and disabled and the grid is filled. Agregar enables the inputs in insert
''' mode. Double-clicking a row copies it into the inputs and stores its id, and Editar then enables
''' them in update mode. Ok validates the inputs, builds an INSERT or an UPDATE according to opcion,
''' runs it through clsComplejo, then clears the form and reloads the grid. The shared fields opcion
''' and idName carry the mode and the target row between these clicks.
''' </summary>
Public Class frmParamsGral
    ''' <summary>
    ''' True makes the next save an INSERT; False makes it an UPDATE of the row in idName.
    ''' </summary>
    Private opcion As Boolean
    ''' <summary>
    ''' Set only on a grid double-click, so it keeps the last loaded row's id until another row is
    ''' loaded.
    ''' </summary>
    Private idName As Integer
    Private Sub frmParamsGral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Limpiar()
            llenarGrid()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function
    ''' <summary>
    ''' Also puts the form back in update mode and disables Editar until a row is loaded again.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            txtValor.Enabled = False
            txtValor.Text = ""
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            chkActivo.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim objCatalogo As New ClassCatalogos
            ' Read-only grid, so changes go only through the text boxes and Guardar.
            GridMaster.AllowUpdate = False
            objCatalogo.LlenaGrid("select * from PARAMETROSGENERALES", GridMaster)

            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            ' The fourth column is hidden; llenarDatos shows its value through chkActivo when a
            ' row is loaded.
            GridMaster.Splits(0).DisplayColumns(3).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As Object, e As EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ' Set after Limpiar, because Limpiar resets opcion to False.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            txtValor.Enabled = True
            BtnOk.Enabled = True
            chkActivo.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(sender As Object, e As EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
    End Sub
    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' Reads the grid's current row, expecting the column order id, name, value, active
            ' flag.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            txtValor.Text = GridMaster.Columns(2).Value
            chkActivo.Checked = GridMaster.Columns(3).Value
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(sender As Object, e As EventArgs) Handles BtnEditar.Click
        ' Update mode targets whatever idName holds from the last double-click.
        opcion = False
        habilitar()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Guardar = False
        Dim objComplejo As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim sql As String
                ' Doubling single quotes keeps the name inside its SQL literal, so O'Neil is sent
                ' as O''Neil.
                Dim name As String = txtNombre.Text.Trim.Replace("'", "''")
                ' CDbl parses with the current culture, and the "R" format with the invariant
                ' culture writes a dot as the decimal separator, so "1,5" typed under a
                ' comma-decimal culture is sent as 1.5.
                Dim  valor As String = CDbl(txtValor.Text.Trim).ToString("R", System.Globalization.CultureInfo.InvariantCulture)

                If opcion Then
                    sql = "INSERT INTO PARAMETROSGENERALES(DESCRIPCION,VALOR,ACTIVO) "
                    sql &= " VALUES ('" & name & "'," & valor & "," & chkActivo.CheckState & ")"
                Else
                    sql = "UPDATE PARAMETROSGENERALES Set DESCRIPCION ='" & name & "',"
                    sql &= "VALOR = " & valor & ", ACTIVO = " & chkActivo.CheckState & " WHERE IDPARAMETRO =" & idName

                End If

                objComplejo.sbGuardaModifica(sql)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Clearing and reloading shows the saved row and returns the inputs to their
                ' disabled state.
                Limpiar()
                llenarGrid()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    ''' <summary>
    ''' Returns True only when the name is non-blank and the value is numeric; each failed check
    ''' shows a message and returns False, so Guardar runs no SQL.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            If Not IsNumeric(txtValor.Text.Trim) Then
                MessageBox.Show("Es Necesario Introducir un Valor Numérico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
End Class
