' Maintains the CAT_TIPOCUENTA table through a form. The grid lists its rows, and double-clicking
' a row loads it into the text box and check box. Agregar or Editar unlocks those inputs for
' entry. The opcion field carries the chosen mode to Guardar: True builds an INSERT, and False
' builds an UPDATE keyed by idName, which the last double-clicked row set. After a save the inputs
' are reset and locked and the grid is reloaded, while errors at each step are shown in a message
' box rather than raised.
Imports Validaciones
Imports Generales

Public Class frmTipoCuenta
    ''' <summary>
    ''' True means the next save inserts a new row; Limpiar, the grid double-click and Editar all
    ''' set it back to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the row last loaded from the grid; updates are keyed on it, so Editar depends on an
    ''' earlier double-click.
    ''' </summary>
    Dim idName As Integer

    Private Sub frmTipoCuenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Iniciar()
            Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            Limpiar()
            Me.llenarGrid()
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

    ''' <summary>
    ''' Locks and empties the inputs and disables Ok and Editar, so nothing can be saved until
    ''' Agregar or a row load enables them again.
    ''' </summary>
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
        Dim sql As String
        llenarGrid = False

        Try


            Dim clase As New ClassCatalogos
            GridMaster.AllowUpdate = False
            sql = "select * from CAT_TIPOCUENTA"
            Call clase.LlenaGrid(sql, GridMaster)
            ' Sizes the first three grid columns to their content; llenarDatos reads these same
            ' three positions as id, name and active flag.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click

        Call Limpiar()
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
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

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick

        opcion = False
        Call llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False

        Try
            ' Reads the current grid row by position: column 0 must hold the id, 1 the name and 2
            ' a value convertible to Boolean.
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(2).Value
            BtnEditar.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True


    End Function

    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click

        ' The loaded id and text stay as they are, so saving updates the row from the last
        ' double-click.
        opcion = False
        Call habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        Call Guardar()

    End Sub

    Private Function Guardar() As Boolean
        Dim queryString As String


        Dim clas As New clsComplejo
        Guardar = False


        Try


            If ValidarDatos() Then


                ' Doubling single quotes keeps them inside the SQL string literal, so Cuenta 'A'
                ' becomes Cuenta ''A''.
                Dim TipoCuenta As String = CStr(txtNombre.Text.Trim).Replace("'", "''")
                ' CheckState gives 1 when checked and 0 when unchecked, and that number is stored
                ' as ACTIVO.
                Dim activo As Integer = CInt(chkActivo.CheckState)

                If opcion = True Then
                    queryString = "INSERT INTO CAT_TIPOCUENTA(TIPOCUENTA,ACTIVO) "

                    queryString = queryString + " VALUES ('" + TipoCuenta + "', " + CStr(activo) + ")"

                Else
                    queryString = "UPDATE CAT_TIPOCUENTA SET TIPOCUENTA ='" + TipoCuenta + "',"
                    ' Example: name Ahorro, checked, idName 5 gives UPDATE CAT_TIPOCUENTA SET
                    ' TIPOCUENTA ='Ahorro',ACTIVO = 1 WHERE IDTIPOCUENTA =5.
                    queryString = queryString + "ACTIVO = " + CStr(activo) + " WHERE IDTIPOCUENTA =" + CStr(idName)

                End If

                Call clas.sbGuardaModifica(queryString)
                MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)


                ' Returns the form to its locked state and reloads the grid so it shows the stored
                ' change.
                Call Limpiar()
                Call llenarGrid()
                Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Guardar = True

    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try

            ' Only a blank or all-space name is rejected; the message is shown here, so Guardar
            ' simply skips the save.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

End Class
