' Maintains a catalog of PPE risk entries. The grid lists the existing entries. Double-clicking a
' row copies its id, name and risk value into the form, and Edit or Add unlocks the inputs. Save
' validates them, builds a stored-procedure command string and hands it to clsComplejo, then
' clears the form and reloads the grid. Two fields carry state between these handlers: opcion
' records whether Add or Edit was chosen, and id holds the key of the last row loaded.
Imports System.Data.Sql
Imports System.Math
Imports Microsoft.Office.Interop.Excel
Public Class frmRiesgoPPE

    ''' <summary>
    ''' Set True only by Add. Limpiar, a grid double-click and Edit all set it back to False, and
    ''' Guardar branches on it.
    ''' </summary>
    Private opcion As Boolean
    ''' <summary>
    ''' Key read from hidden grid column 0 by llenarDatos. Limpiar does not reset it, so it keeps
    ''' the last loaded row's value.
    ''' </summary>
    Dim id As Integer
    Private Sub frmRiesgoPPE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Iniciar()
            ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True even when an exception was caught and shown, so callers cannot tell if the grid
    ''' loaded.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim resultado As Boolean = False


        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Iniciar = resultado
    End Function

    ''' <summary>
    ''' Locks every input and the Save and Edit buttons, and resets opcion. It runs on load, before
    ''' Add and after each save.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Dim resultado As Boolean
        Try
            txtCiudadOperacion.Enabled = False
            txtCiudadOperacion.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            btnGuardar.Enabled = False
            btnEditar.Enabled = False
            txtRiesgo.Text = ""
            txtRiesgo.Enabled = False
            opcion = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return resultado

    End Function

    ''' <summary>
    ''' Loads the rows by passing the command SPMOSTRARPPE to ClassCatalogos.LlenaGrid and makes the
    ''' grid read-only. Column 0 stays hidden because it holds the key that llenarDatos reads.
    ''' </summary>
    Private Function llenarGrid() As Boolean

        Dim resultado As Boolean = False

        Try

            Dim objLlenaGrid As New ClassCatalogos
            GridMaster.AllowUpdate = False
            objLlenaGrid.LlenaGrid("SPMOSTRARPPE ", GridMaster)


            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            GridMaster.Splits(0).DisplayColumns(0).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        llenarGrid = resultado
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
        ' This must come after Limpiar, because Limpiar sets opcion back to False.
        opcion = True
    End Sub

    Private Function habilitar() As Boolean
        Dim resultado As Boolean = False

        Try
            txtCiudadOperacion.Enabled = True
            chkActivo.Enabled = True
            btnGuardar.Enabled = True
            txtRiesgo.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        habilitar = resultado
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub
    ''' <summary>
    ''' Copies columns 0 to 2 of the current grid row into id and the text boxes. Edit is enabled
    ''' only here, so a row must be loaded before it can be edited.
    ''' </summary>
    Private Function llenarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            id = GridMaster.Columns(0).Value
            txtCiudadOperacion.Text = GridMaster.Columns(1).Value
            txtRiesgo.Text = GridMaster.Columns(2).Value
            btnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        llenarDatos = resultado
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Dim resultado As Boolean = False
        Dim obj As New clsComplejo
        Dim Instruccion As String

        Try
            If ValidarDatos() Then

                Dim riesgoPPE As String = txtCiudadOperacion.Text.Trim

                ' CheckState becomes 0 for Unchecked, 1 for Checked or 2 for Indeterminate.
                Dim activo As Integer = chkActivo.CheckState
                ' The implicit String-to-Integer conversion rounds, so "2.7" becomes 3.
                ' ValidarDatos has already rejected text that is not numeric.
                Dim riesgo As Integer = txtRiesgo.Text.Trim

                If opcion = True Then

                Else

                    ' Doubling the quotes keeps the name a single SQL literal. For example, id 7,
                    ' name O'Neil and risk 3 give SPINSERTUPDATERIESGOPPE 7,'O''Neil',3.
                    Instruccion = "SPINSERTUPDATERIESGOPPE " & id & ",'" & riesgoPPE.Replace("'", "''") & "'," & riesgo

                End If
                obj.sbGuardaModifica(Instruccion)
                MessageBox.Show("Operación Realizada Correctamente ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(btnAgregar, btnEditar, btnGuardar, btnCerrar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        resultado = True
        Guardar = resultado

    End Function


    ''' <summary>
    ''' Checks run in order, and only the first failure is reported. The length limit counts
    ''' untrimmed characters, so "12.5" passes and "12345" is rejected.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        Dim resultado As Boolean = False
        Try
            If txtCiudadOperacion.Text.Trim = "" Then

                MessageBox.Show("Es necesario introducir el riesgo PPE", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function

            ElseIf txtRiesgo.Text.Trim = "" Then

                MessageBox.Show("Es ecesario introducir el Riesgo ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf Not IsNumeric(txtRiesgo.Text) Then
                MessageBox.Show("El riesgo debe ser númerico ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            ElseIf txtRiesgo.TextLength > 4 Then
                MessageBox.Show("Riesgo no valido ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            resultado = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return resultado
    End Function

    Private Sub txtRiesgo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRiesgo.KeyPress
        ' Lets through Enter (13), the period (46), Backspace (8) and digits, and swallows every
        ' other key.
        If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Or Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' Rejects a second period once the text already contains one.
        If InStr(txtRiesgo.Text, ".") <> 0 And Asc(e.KeyChar) = 46 Then
            e.Handled = True
        End If
    End Sub
End Class
