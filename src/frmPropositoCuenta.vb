''' <summary>
''' Maintains the rows of the CAT_PROPOSITOCUENTA table through a grid and a small edit panel. The
''' field opcion chooses between inserting a new row (set by Agregar) and updating the row whose id
''' sits in idName (set by double-clicking the grid, then Editar). Ok runs Guardar, which checks the
''' inputs, builds the SQL text from the panel and hands it to clsComplejo. After a save, the panel
''' is cleared and locked and the grid is reloaded.
''' </summary>
Public Class frmPropositoCuenta

    Private opcion As Boolean
    Private idName As Integer

    Private Sub frmPropositoCuenta_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Dim resultado As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' This is reached even after the catch has shown an error, so the function returns True
        ' either way.
        resultado = True
        Return resultado
    End Function

    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            txtRiesgo.Text = ""
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            ' Every clear drops back to update mode, so each caller that needs insert mode must
            ' set opcion after calling this.
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Function llenarGrid() As Boolean
        Dim resultado As Boolean = False
        Try
            Dim clase As New ClassCatalogos()
            ' The risk box stays locked after a reload until habilitar unlocks it again.
            txtRiesgo.Enabled = False
            ' The grid is read-only, so edits are made only through the text fields and Guardar.
            GridMaster.AllowUpdate = False
            ' The column order here (id, name, active, risk) is the positional order that
            ' llenarDatos reads.
            clase.LlenaGrid("SELECT IDPROPOSITOCUENTA 'IDTIPOSERVICIO',PROPOSITOCUENTA 'TIPO SERVICIO',ACTIVO,RIESGO FROM CAT_PROPOSITOCUENTA", GridMaster)
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        ' This is set after Limpiar, because Limpiar resets opcion to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim resultado As Boolean = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
            txtRiesgo.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub GridMaster_DoubleClick(sender As Object, e As System.EventArgs) Handles GridMaster.DoubleClick
        llenarDatos()
    End Sub

    Private Function llenarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            ' The values are read by position from the grid's current row, matching the SELECT
            ' order in llenarGrid.
            idName = CInt(GridMaster.Columns(0).Value)
            txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            chkActivo.Checked = CBool(GridMaster.Columns(2).Value)
            txtRiesgo.Text = CStr(GridMaster.Columns(3).Value)
            ' A later Ok will update the row with id idName rather than insert a new one.
            opcion = False
            BtnOk.Enabled = False
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Return resultado
    End Function

    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Guardar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function Guardar() As Boolean
        Dim resultado As Boolean = False
        Dim obj As New clsComplejo
        ' This check runs before ValidarDatos, so a blank risk is reported ahead of a blank name.
        If txtRiesgo.Text.Trim = "" Then
            MessageBox.Show("Es necesario capturar el riesgo ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Function
        End If
        Try
            If ValidarDatos() Then
                ' Single quotes are doubled so the name stays one SQL string literal, for example
                ' O'Brien becomes O''Brien.
                Dim Nombre As String = txtNombre.Text.Trim.Replace("'", "''")
                ' CheckState becomes its enum number, for example Checked gives 1 and Unchecked
                ' gives 0.
                Dim activo As Integer = chkActivo.CheckState
                Dim riesgo As Double
                ' The parse uses the invariant culture and does not allow thousands separators.
                ' "1.5" gives 1.5, while "1,5" fails and shows the error.
                If Not Double.TryParse(txtRiesgo.Text.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, riesgo) Then
                    MessageBox.Show("El riesgo debe ser numérico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                ' The number is written back in invariant form, so the SQL always gets a dot as
                ' the decimal separator, whatever the machine culture.
                Dim textoRiesgo As String = riesgo.ToString(Globalization.CultureInfo.InvariantCulture)
                Dim consulta As String
                If opcion Then
                    consulta = "INSERT INTO CAT_PROPOSITOCUENTA(PROPOSITOCUENTA,ACTIVO,RIESGO) "
                    consulta = consulta & " VALUES ('" & Nombre & "', " & activo & "," & textoRiesgo & ")"
                Else
                    consulta = "UPDATE CAT_PROPOSITOCUENTA SET PROPOSITOCUENTA ='" & Nombre & "',"
                    ' If no row was double-clicked since the form opened, idName is still its
                    ' default of 0.
                    consulta = consulta & "ACTIVO = " & activo & " ,RIESGO =" & textoRiesgo & "     WHERE IDPROPOSITOCUENTA =" & idName
                End If
                obj.sbGuardaModifica(consulta)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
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
            ' A blank name leaves resultado False, so Guardar skips the save after this message.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                resultado = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return resultado
    End Function

End Class
