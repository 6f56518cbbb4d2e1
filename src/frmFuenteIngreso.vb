' Keeps a catalog of income sources in a grid and an editor panel. Loading the form clears and
' locks the editor, fills the grid from CAT_FUENTEINGRESO left-joined to CAT_RIESGO, and loads the
' risk combo. Double-clicking a row copies it into the editor and keeps its id; Add or Edit
' unlocks the fields and sets whether OK will insert or update. OK validates, builds the SQL text,
' sends it through clsComplejo, then clears the editor and reloads the grid, with opcion and
' idName the only state shared between handlers.
Imports C1.Win.C1TrueDBGrid

Public Class frmFuenteIngreso

    ''' <summary>
    ''' True makes OK insert a new row; False makes it update the row whose id is idName. Limpiar
    ''' resets it to False.
    ''' </summary>
    Private opcion As Boolean
    ''' <summary>
    ''' Id of the last double-clicked grid row, used as the UPDATE key when editing.
    ''' </summary>
    Private idName As Integer

    Private Sub frmDestinoRecurso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Function Iniciar() As Boolean
        Iniciar = False
        Dim cls As New clsComplejo
        Try
            Limpiar()
            llenarGrid()
            DesHeader.Text = Me.Text

            cls.sbLlenaCombo("sp_ConsultaCatalogoRiesgo", CMBRiesgo)
            ' Start with no risk chosen until the user adds or loads a row.
            CMBRiesgo.SelectedIndex = -1
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Iniciar = True
    End Function

    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            chkActivo.Enabled = False
            chkActivo.Checked = False
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            txtRiesgo.Text = ""
            txtRiesgo.Enabled = False
            CMBRiesgo.SelectedValue = -1
            CMBRiesgo.Enabled = False
            opcion = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim mfg As New ClassCatalogos
            GridMaster.AllowUpdate = False
            ' llenarDatos reads these columns by position: 0 id, 1 name, 2 active flag, 3 RIESGO
            ' shown as Calificacion, 5 CALRIESGO. The LEFT JOIN keeps sources without a matching
            ' risk, leaving the joined Riesgo null.
            mfg.LlenaGrid("select IdFuentesIngreso,FuenteIngreso,Activo,CD.RIESGO Calificacion,cr.Riesgo Riesgo,cd.CALRIESGO from CAT_FUENTEINGRESO cd LEFT JOIN CAT_RIESGO  cr on cd.CALRIESGO = cr.IdRiesgo", GridMaster)
            Me.GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            Me.GridMaster.Splits(0).DisplayColumns(2).AutoSize()
            ' Column 5 is hidden but still read by llenarDatos to select the combo item.
            GridMaster.Splits(0).DisplayColumns(5).Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return True
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Set after Limpiar, since Limpiar puts opcion back to False.
        opcion = True
    End Sub
    Private Function habilitar() As Boolean
        Try
            txtNombre.Enabled = True
            txtRiesgo.Enabled = True
            chkActivo.Enabled = True
            CMBRiesgo.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        llenarDatos()
    End Sub

    Private Function llenarDatos() As Boolean
        Try
            ' Clearing first leaves the loaded row locked until Edit is pressed.
            Limpiar()
            idName = GridMaster.Columns(0).Value
            txtNombre.Text = GridMaster.Columns(1).Value
            chkActivo.Checked = GridMaster.Columns(2).Value
            txtRiesgo.Text = GridMaster.Columns(3).Value

            ' A null CALRIESGO selects value 0 in the combo instead of converting the null.
            If IsDBNull(GridMaster.Columns(5).Value) Then
                CMBRiesgo.SelectedValue = 0
            Else
                CMBRiesgo.SelectedValue = Convert.ToInt32(GridMaster.Columns(5).Value)
            End If
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return True
    End Function

    Private Sub BtnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        ' Update mode: the row written is the one last loaded by a double-click.
        opcion = False
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()

    End Sub
    Private Function Guardar() As Boolean
        Guardar = False
        Dim cl_comp As New clsComplejo

        Try
            Dim SqlStatement As String
            If ValidarDatos() = True Then
                ' Each single quote is doubled so the name stays one SQL string literal.
                Dim Nombre As String = txtNombre.Text.Trim().Replace("'", "''")
                ' CheckState gives 1 when checked and 0 when unchecked.
                Dim activo As Integer = chkActivo.CheckState
                ' Parsing and reformatting normalizes the text, so "007" becomes "7"; text that is
                ' not a whole number throws, the catch shows the message and nothing is saved.
                Dim riesgo As String = CLng(txtRiesgo.Text.Trim()).ToString()
                If opcion = True Then
                    SqlStatement = "INSERT INTO CAT_FUENTEINGRESO(FuenteIngreso,Activo,riesgo,CALRIESGO) "
                    SqlStatement = SqlStatement & " VALUES ('" & Nombre & "', " & activo & "," & riesgo & "," & CMBRiesgo.SelectedValue.ToString() & ")"
                Else
                    SqlStatement = "UPDATE CAT_FUENTEINGRESO Set FuenteIngreso ='" & Nombre & "',riesgo =" & riesgo & ",CALRIESGO =  " & CMBRiesgo.SelectedValue.ToString()
                    SqlStatement = SqlStatement & ",Activo = " & activo & " WHERE IdFuentesIngreso =" & idName
                End If
                ' The editor is only cleared and the grid reloaded after this call returns without
                ' throwing.
                cl_comp.sbGuardaModifica(SqlStatement)
                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Limpiar()
                ' Reloading makes the inserted or edited row appear with its joined risk
                ' description.
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return True
    End Function
    Private Function ValidarDatos() As Boolean
        Try
            ValidarDatos = False
            ' Checks run in order, so only the first missing field is reported and the function
            ' returns False.
            If txtNombre.Text.Trim() = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function


            ElseIf txtRiesgo.Text.Trim() = "" Then
                MessageBox.Show("Es Necesario Capturar el Riesgo ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function

            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function


    Private Sub panel2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panel2.Paint

    End Sub

    Private Sub txtRiesgo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRiesgo.KeyPress
        ' Setting Handled to True discards the key: "a" is neither numeric nor a control character
        ' and is dropped, while "5" and Backspace go through.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
    End Sub

End Class
