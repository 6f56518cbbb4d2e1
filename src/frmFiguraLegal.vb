Imports System.Data.SqlClient
Public Class frmFiguraLegal
    ''' <summary>
    ''' opcion selects what BtnOk does: True inserts a new row and False updates the row keyed by
    ''' idName. Limpiar, llenarDatos and BtnEditar_Click set it to False, and only BtnAgregar_Click
    ''' sets it to True.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Key of the row last double-clicked in the grid, read from column 0 and used in the UPDATE's
    ''' WHERE clause.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmFiguraLegal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True even when an exception was caught and shown, so callers cannot use the result
    ''' to tell success.
    ''' </summary>
    Private Function Iniciar() As Boolean
        Dim bln As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text

        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
        bln = True
        Return bln
    End Function

    ''' <summary>
    ''' Puts the form back in its idle state: both text boxes are emptied and disabled, Ok and Edit
    ''' are disabled, and the mode goes back to update.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            txtTraducion.Enabled = False
            txtTraducion.Text = ""
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            opcion = False
        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reloads every row of CAT_TIPOFIGURALEGAL through ClassCatalogos.LlenaGrid. The grid stays
    ''' read-only, so changes are made only through the text boxes.
    ''' </summary>
    Private Function llenarGrid() As Boolean
        Dim bln As Boolean = False
        Try
            Dim clase As New ClassCatalogos
            GridMaster.AllowUpdate = False
            clase.LlenaGrid("select * from CAT_TIPOFIGURALEGAL", GridMaster)

            ' Sizes the first three columns, which llenarDatos reads as key, name and translation.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
        bln = True
        Return bln
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        ' Limpiar must run before opcion is set, because Limpiar resets opcion to False.
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        opcion = True

    End Sub

    Private Function habilitar() As Boolean
        Dim bln As Boolean = False
        Try
            txtNombre.Enabled = True
            txtTraducion.Enabled = True
            BtnOk.Enabled = True
        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
        bln = True
        Return bln
    End Function

    ''' <summary>
    ''' Copies the current row into the text boxes but leaves them disabled until Edit is clicked.
    ''' </summary>
    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        Dim bln As Boolean = False
        Try
            opcion = False
            ' This value becomes the key in Guardar's UPDATE statement.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            txtTraducion.Text = GridMaster.Columns(2).Value
            BtnEditar.Enabled = True
        Catch mierror As Exception
            MessageBox.Show(mierror.Message)
        End Try
        bln = True
        Return bln
    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Stays in update mode and enables the text boxes and Ok for the row that llenarDatos
        ' loaded.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Builds one SQL statement from the text boxes and runs it with clsComplejo.sbGuardaModifica.
    ''' After it succeeds, the form is reset and the grid is reloaded so the new or changed row
    ''' appears. If validation fails, nothing runs and the form keeps its state.
    ''' </summary>
    Private Function Guardar() As Boolean
        Dim bln As Boolean = False
        Dim catalogo As New clsComplejo
        Try
            If ValidarDatos() = True Then
                Dim consulta As String
                ' Doubling each single quote keeps the text inside the quoted SQL literal. For
                ' example, O'Neil becomes O''Neil.
                Dim nombre As String = txtNombre.Text.Trim.Replace("'", "''")
                Dim traduccion As String = txtTraducion.Text.Trim.Replace("'", "''")
                If opcion = True Then
                    consulta = "INSERT INTO CAT_TIPOFIGURALEGAL(TIPOFIGURALEGAL,TRANSLATION) "
                    consulta = consulta & " VALUES ('" & nombre & "', '" & traduccion & "')"
                Else
                    consulta = "UPDATE CAT_TIPOFIGURALEGAL SET TIPOFIGURALEGAL ='" & nombre & "',"
                    ' idName is joined as an unquoted number. For example, 7 gives WHERE
                    ' IDTIPOFIGURALEGAL =7.
                    consulta = consulta & "TRANSLATION = '" & traduccion & "' WHERE IDTIPOFIGURALEGAL =" & idName
                End If
                catalogo.sbGuardaModifica(consulta)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch mierror As Exception

            MessageBox.Show(mierror.Message)
        End Try
        bln = True
        Return bln
    End Function

    ''' <summary>
    ''' Only the name is required. A blank or whitespace-only name shows an error and returns False,
    ''' and the translation may be empty.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        Dim bln As Boolean = False
        Try
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return bln
            End If

            bln = True

        Catch mierror As Exception

            MessageBox.Show(mierror.Message)
        End Try
        Return bln
    End Function
End Class
