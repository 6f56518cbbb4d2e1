' Keeps a one-column catalog of transfer types, shown in GridMaster, and lets the user add a new
' description or rename an existing one. On load the inputs are cleared and the grid is filled
' from CAT_TIPOTRANSFERENCIA. The shared flag opcion picks the save path. Agregar sets it True for
' an INSERT, while a grid double-click or Editar sets it False for an UPDATE of the row whose key
' is in idName. After a save the form is cleared and the grid is reloaded.
Imports CLIENTE.ClassCatalogos

Public Class frmTipoTransferencia

    ''' <summary>
    ''' True means the next save inserts a row; False means it updates the row whose key is held in
    ''' idName.
    ''' </summary>
    Private opcion As Boolean
    ''' <summary>
    ''' Key of the row last double-clicked in the grid; Limpiar does not reset it, so only the next
    ''' double-click changes it.
    ''' </summary>
    Private idName As Integer
   

    Private Sub TipoTransferencia_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk,Button1)
        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Dim bok As Boolean = False
        Try
            Limpiar()
            llenarGrid()
            Me.DesHeader.Text = Me.Text
    
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        bok = True
        Return bok
    End Function
    ''' <summary>
    ''' Puts the form back in its idle state: text box locked and empty, save and edit disabled,
    ''' mode set to update.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""

            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    Private Function llenarGrid() As Boolean
        Dim bok As Boolean = False
        Try

            Dim objFunc As New ClassCatalogos
            ' The grid is read-only, so changes go only through txtNombre and Guardar.
            GridMaster.AllowUpdate = False
            objFunc.LlenaGrid("select * from CAT_TIPOTRANSFERENCIA", GridMaster)
            ' Column 0 holds the key and column 1 the description, the same positions llenarDatos
            ' reads.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bok = True
        Return bok
    End Function
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar because Limpiar resets opcion to False.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        Dim bok As Boolean = False
        Try
            txtNombre.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bok = True
        Return bok
    End Function

    Private Sub GridMaster_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridMaster.DoubleClick

        llenarDatos()
        CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub
    Private Function llenarDatos() As Boolean
        Dim bok As Boolean = False
        Try

            ' Takes the key from the grid's current row; Guardar appends it to the UPDATE's WHERE
            ' clause.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            BtnEditar.Enabled = True
            ' A double-click always switches to update mode, even if Agregar was pressed before
            ' it.
            opcion = False
           
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bok = True
        Return bok
    End Function
    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditar.Click
        ' Editar is only enabled once llenarDatos has run, so idName already holds the selected
        ' row's key.
        opcion = False
        habilitar()
        CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub
    Private Function Guardar() As Boolean
        Dim bok As Boolean = False
        Dim objCnn As New clsComplejo
        Try
            If ValidarDatos() Then
                Dim strSql As String
                ' Doubling single quotes keeps the text inside the SQL string literal, e.g. O'Neil
                ' becomes O''Neil.
                Dim cNombre As String = txtNombre.Text.Trim.Replace("'", "''")
               
                If opcion Then
                    strSql = "INSERT INTO CAT_TIPOTRANSFERENCIA(DESCRIPCION)"
                    strSql += "VALUES ('" & cNombre & "')"
                Else
                    strSql = "UPDATE CAT_TIPOTRANSFERENCIA SET DESCRIPCION ='" & cNombre & "'"
                    strSql += " WHERE IDTIPOTRANSFERENCIA =" & idName
                End If

                objCnn.sbGuardaModifica(strSql)
                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing disables save and edit again, so another save first needs Agregar,
                ' Editar or a new double-click.
                Limpiar()
                llenarGrid()
                CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        bok = True
        Return bok
    End Function

    Private Function ValidarDatos() As Boolean
        Dim bok As Boolean = False
        Try
            ' Whitespace-only names are rejected, matching the trim Guardar applies before saving.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                bok = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
          
        End Try
        Return bok
    End Function
End Class
