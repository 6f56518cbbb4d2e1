''' <summary>
''' Lets a user browse and edit rows of several catalog tables, one tab per table, each shown in a
''' grid filled by a single stored-procedure call. Double-clicking a grid row loads its id into
''' idName and its values into that tab's text boxes. BtnEditar then walks the selected tab with
''' sizeColumns in edit mode, which enables the boxes, copies the grid's Tag into tabla and builds a
''' SET list in update. BtnOk rebuilds that list, and Guardar turns tabla, update and idName into an
''' UPDATE statement and then reloads the grids. Validaciones checks catalog totals on tab change
''' and on closing, and can move the user to another tab or keep the form open.
''' </summary>
Public Class frmCatEBR
    ''' <summary>
    ''' True after BtnAgregar; False after Limpiar or BtnEditar.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Id of the row last double-clicked, read from column 0 of that grid; Guardar uses it in the
    ''' UPDATE's WHERE clause and, for EBR_CAT_IRSUBF, to leave that row out of the weight sum.
    ''' </summary>
    Dim idName As Integer
    ''' <summary>
    ''' Table to update, copied from a grid's Tag by sizeColumns in edit mode and set to an empty
    ''' string by any pass with edit False, so Limpiar clears it.
    ''' </summary>
    Dim tabla As String
    ''' <summary>
    ''' Comma-terminated SET list such as A='0.3',B='x', built by sizeColumns in edit mode; callers
    ''' empty it first because sizeColumns only appends.
    ''' </summary>
    Dim update As String


    ''' <summary>
    ''' An exception escaping Iniciar is shown in a message box rather than stopping the load.
    ''' </summary>
    Private Sub frmCatEBR_Load(byval sender As System.Object, byval e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Function Iniciar() As Boolean
        Iniciar = False
        Try
            ' Limpiar runs before llenarGrid, and both end with sizeColumns(Me, False), so
            ' afterwards every text box is empty and disabled and tabla is empty.
            Limpiar()
            llenarGrid()
            DesHeader.Text = Text
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
            Dim Aud As New ClassMyUtils
            Aud.RT_Auditoria(clsVaribles.varUsuario, 86, 1, "Entrando a los Catalogos de EBR")
            TabControl1.TabPages.Remove(TabPage1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached even after a caught exception, so Iniciar returns True whenever it returns
        ' normally.
        Iniciar = True
    End Function


    ''' <summary>
    ''' Puts the form back in browse state: Ok and Editar disabled, every text box emptied and
    ''' disabled, tabla emptied. It leaves update untouched. It has no Return, so it yields False.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            BtnOk.Enabled = False
            BtnEditar.Enabled = False
            sizeColumns(Me, False)
            opcion = False
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Walks MainParent's controls depth-first. With edit False it auto-sizes each grid, clears and
    ''' disables each text box and empties tabla. With edit True it copies each grid's Tag into
    ''' tabla and enables each box, appending Tag='text', to update for it. It stops with False at
    ''' the first empty box, after focusing it. Returns True when the walk completes; a MainParent
    ''' without children yields False, so Ok and Editar on an empty tab save nothing.
    ''' </summary>
    Function sizeColumns(ByRef MainParent As Control, ByVal edit As Boolean) As Boolean
        Dim cn As New clsComplejo
        If MainParent.HasChildren Then
            'Search all children
            For Each child As Control In MainParent.Controls
                'Recursive calls
                If child.HasChildren Then
                    ' A False from a nested container stops the whole walk, so the caller skips
                    ' auditing or saving.
                    If Not sizeColumns(child, edit) Then Return False
                End If
                'Size columns for all C1TrueDBGrid Controls found
                Select Case True
                    Case TypeOf child Is C1.Win.C1TrueDBGrid.C1TrueDBGrid
                        cn.ColsGridAutosize(child)
                        ' IIf evaluates both arguments, so every grid reached needs a non-null Tag
                        ' even when edit is False; if a tab holds several grids, the last one
                        ' visited sets tabla.
                        tabla = IIf(edit, child.Tag.ToString(), "")
                    Case TypeOf child Is TextBox
                        If edit = True Then
                            ' Only an exactly empty string fails; a box holding just spaces
                            ' passes.
                            If child.Text = ""  Then
                                MessageBox.Show("Ingresar un valor al campo.","MINDS")
                                child.Focus()
                                Return False
                            End If
                            child.Text = child.Text
                        Else
                            child.Text = ""
                        End If
                        child.Enabled = edit
                        ' Single quotes are doubled to stay inside the SQL literal, so it's is
                        ' stored as 'it''s'. Boxes are appended in control-collection order: tags
                        ' A then B holding 0.3 and x give A='0.3',B='x',.
                        update += IIf(edit, child.Tag & "='" & child.Text.Replace("'", "''") & "',", "")
                End Select
            Next
            Return True
        Else
            'If MainParent has no children, exit the function 
            Exit Function
        End If
    End Function


    ''' <summary>
    ''' Runs SP_S_EBR_CATS once and binds result tables 1 to 10 to C1TrueDBGrid2 to C1TrueDBGrid11
    ''' in order, so grid n gets table n-1. Id columns are hidden only in the display; the
    ''' double-click handlers still read them through Columns(0). Returns True even after a caught
    ''' exception.
    ''' </summary>
    Private Function llenarGrid() As Boolean
        llenarGrid = False
        Try
            Dim cn As New clsComplejo
            Dim ds As New DataSet
            ' Every grid binding below depends on the order of the procedure's result sets;
            ' inserting or moving one shifts all the grids.
            ds = cn.fdtDataSet("SP_S_EBR_CATS")
            C1TrueDBGrid2.DataSource = ds.Tables(1)
            C1TrueDBGrid2.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid2.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid3.DataSource = ds.Tables(2)
            C1TrueDBGrid3.Splits(0).DisplayColumns(0).Visible = False

            C1TrueDBGrid4.DataSource = ds.Tables(3)
            C1TrueDBGrid4.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid4.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid5.DataSource = ds.Tables(4)
            C1TrueDBGrid5.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid5.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid6.DataSource = ds.Tables(5)
            C1TrueDBGrid6.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid6.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid7.DataSource = ds.Tables(6)
            C1TrueDBGrid7.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid7.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid8.DataSource = ds.Tables(7)
            C1TrueDBGrid8.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid8.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid9.DataSource = ds.Tables(8)
            C1TrueDBGrid9.Splits(0).DisplayColumns(0).Visible = False
            C1TrueDBGrid9.Splits(0).DisplayColumns(1).Visible = False

            C1TrueDBGrid10.DataSource = ds.Tables(9)
            C1TrueDBGrid10.Splits(0).DisplayColumns(0).Visible = False

            C1TrueDBGrid11.DataSource = ds.Tables(10)
            C1TrueDBGrid11.Splits(0).DisplayColumns(0).Visible = False
            ' Drops any pending SET list, then clears the text boxes and fits the columns to the
            ' newly bound data.
            update = ""
            sizeColumns(Me, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function

    Private Sub Button1_Click(byval sender As System.Object, byval e As System.EventArgs) Handles Button1.Click
        ' Closing still passes through frmCatEBR_FormClosing, which cancels it when Validaciones
        ' returns False.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the form and then enables only txtNombre and BtnOk; Ok then follows the same
    ''' BtnOk_Click path as an edit.
    ''' </summary>
    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        opcion = True
    End Sub

    ''' <summary>
    ''' Returns True even when an exception was caught and shown.
    ''' </summary>
    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            BtnOk.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    ''' <summary>
    ''' Copies column 0 into idName and column 1 into txtNombre. Limpiar runs first, so the boxes
    ''' stay disabled and tabla empty until BtnEditar.
    ''' </summary>
    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid1.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid1.Columns(0).Value
            txtNombre.Text = C1TrueDBGrid1.Columns(1).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Switches the selected tab into edit mode: sizeColumns enables its boxes, sets tabla and
    ''' builds update, which is used here only for the audit text with quotes removed. If a box is
    ''' empty nothing is logged, although BtnOk is already enabled.
    ''' </summary>
    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        BtnOk.Enabled = True
        update = ""
        If sizeColumns(TabControl1.SelectedTab, True) Then
            Dim Aud As New ClassMyUtils
            Aud.RT_Auditoria(clsVaribles.varUsuario, 86, 1, "Edicion al Catalogo EBR: " + tabla + " Valores: " + update.Replace("'", ""))
        End If
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    ''' <summary>
    ''' update is emptied and rebuilt from the boxes as they are now, so changes made after
    ''' BtnEditar are saved without duplicating clauses; an empty box stops before Guardar.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        update = ""
        If sizeColumns(TabControl1.SelectedTab, True) Then
            Guardar()
        End If
    End Sub

    ''' <summary>
    ''' For EBR_CAT_IRSUBF it first totals WEIGHT over the other rows plus TextBox1. Other rows at
    ''' 0.7 and TextBox1 at 0.2 give 0.9, below 1, so the user is asked, and No exits without
    ''' saving, returning False. It then runs the UPDATE, audits it and reloads the grids. For any
    ''' other table Val stays 0, so neither weight check applies.
    ''' </summary>
    Private Function Guardar() As Boolean
        Guardar = False
        Dim cn As New clsComplejo
        Try
            Dim sql As String
            Dim Val As Single
            If tabla.ToUpper = "EBR_CAT_IRSUBF" Then
                ' An empty TextBox1 counts as 0; Str writes the number with a period as decimal
                ' separator, as SQL expects.
                sql = "Select COALESCE(SUM(WEIGHT), 0) + " & IIf(TextBox1.Text = "", 0, Str(Conversion.Val(TextBox1.Text))) & "   from EBR_CAT_IRSUBF WHERE ID <> " & idName
                cn.fdtDataSetTabla(sql)
                If cn.ds.Tables(0).Rows.Count > 0 Then
                    ' The first cell is converted through its text to Single; COALESCE makes it 0
                    ' rather than null when no other rows exist.
                    Val = cn.ds.Tables(0).Rows(0).Item(0).ToString
                End If
                If (Val < 1) Then
                    If MsgBox("El valor capturado sumado con los otros valores, no llega al 100 %, ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        Exit Function
                    End If
                End If
            End If

            ' Drops the trailing comma, so A='0.3',B='x', with idName 5 becomes UPDATE tabla SET
            ' A='0.3',B='x' WHERE ID = 5. Both tabla and update must come from an edit-mode
            ' sizeColumns pass before this runs.
            sql = "UPDATE " & tabla & " SET " & update.Substring(0, update.Length - 1) & " WHERE ID = " & idName
            cn.sbGuardaModifica(sql)
            Dim Aud As New ClassMyUtils
            Aud.RT_Auditoria(clsVaribles.varUsuario, 86, 1, "Modificación al Catalogo EBR: " + tabla + " Valores: " + update.Replace("'", ""))
            MessageBox.Show("Operacion Satisfactoria ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' A total above 1, for example 0.7 plus 0.5, runs Validaciones after the success
            ' message; a total of exactly 1 triggers neither check.
            If Val > 1 Then
                Validaciones()
            End If

            ' Back to browse state: boxes cleared and disabled, tabla emptied, grids reloaded with
            ' the saved values.
            sizeColumns(Me, False)
            llenarGrid()
            BtnOk.Enabled = False
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function
    ''' <summary>
    ''' Reads two totals from EBR_SUMACATS. If the first cell of table 0 is above 1, it returns
    ''' False after showing a message on TabPage2 or moving there. If that cell is below 1, it warns
    ''' and returns True without the second check. At exactly 1, table 1's first cell above 100
    ''' moves to TabPage10 and returns False. A caught exception yields True.
    ''' </summary>
    Private Function Validaciones() As Boolean
        Dim cn As New clsComplejo
        Try
            Dim sql As String = "EBR_SUMACATS"
            Dim ds = cn.fdtDataSet(sql)
            If ds.Tables(0).Rows(0).Item(0) > 1 Then
                If TabControl1.SelectedTab Is TabPage2 Then
                    MessageBox.Show("La suma de los Factores Inherentes es mayor a 100", "MINDS")
                    Return False
                Else
                    ' Changing the tab raises TabControl1_Selected, which calls Validaciones
                    ' again; on that pass TabPage2 is selected, so the message appears after the
                    ' move.
                    TabControl1.SelectedTab = TabPage2
                    Return False
                End If


            ElseIf ds.Tables(0).Rows(0).Item(0) < 1 Then
                MessageBox.Show("La suma de los Factores Inherentes es menor a 100", "MINDS")
                Return True
            End If
            If ds.Tables(1).Rows(0).Item(0) > 100 Then
                If TabControl1.SelectedTab Is TabPage10 Then
                    MessageBox.Show("La suma de la Efectividad de los controles es mayor a 100", "MINDS")
                End If
                ' When TabPage10 is already selected the message shows and this assignment changes
                ' nothing; otherwise the move re-enters Validaciones through TabControl1_Selected,
                ' which shows the message.
                TabControl1.SelectedTab = TabPage10
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' True only when txtNombre holds text other than whitespace.
    ''' </summary>
    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If

            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Column 0 goes to idName, and columns 3 and 4 to TextBox2 and TextBox1; TextBox1 is the value
    ''' Guardar adds to the WEIGHT total for EBR_CAT_IRSUBF.
    ''' </summary>
    Private Sub C1TrueDBGrid2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid2.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid2.Columns(0).Value
            TextBox2.Text = C1TrueDBGrid2.Columns(3).Value
            TextBox1.Text = C1TrueDBGrid2.Columns(4).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the other grid handlers: Limpiar, id from column 0, columns 1 to 3 into this
    ''' tab's boxes, then BtnEditar enabled.
    ''' </summary>
    Private Sub C1TrueDBGrid3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid3.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid3.Columns(0).Value
            TextBox4.Text = C1TrueDBGrid3.Columns(1).Value
            TextBox3.Text = C1TrueDBGrid3.Columns(2).Value
            TextBox21.Text = C1TrueDBGrid3.Columns(3).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Columns 0 and 1 are hidden; the id comes from column 0 and the values from columns 2 to 4.
    ''' </summary>
    Private Sub C1TrueDBGrid4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid4.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid4.Columns(0).Value
            TextBox6.Text = C1TrueDBGrid4.Columns(2).Value
            TextBox5.Text = C1TrueDBGrid4.Columns(3).Value
            TextBox22.Text = C1TrueDBGrid4.Columns(4).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Id from column 0; columns 2 to 4 fill this tab's three boxes.
    ''' </summary>
    Private Sub C1TrueDBGrid5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid5.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid5.Columns(0).Value
            TextBox8.Text = C1TrueDBGrid5.Columns(2).Value
            TextBox7.Text = C1TrueDBGrid5.Columns(3).Value
            TextBox23.Text = C1TrueDBGrid5.Columns(4).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Id from column 0; only columns 2 and 3 are copied.
    ''' </summary>
    Private Sub C1TrueDBGrid6_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid6.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid6.Columns(0).Value
            TextBox10.Text = C1TrueDBGrid6.Columns(2).Value
            TextBox24.Text = C1TrueDBGrid6.Columns(3).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Id from column 0; columns 2 and 3 fill TextBox12 and TextBox11.
    ''' </summary>
    Private Sub C1TrueDBGrid7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid7.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid7.Columns(0).Value
            TextBox12.Text = C1TrueDBGrid7.Columns(2).Value
            TextBox11.Text = C1TrueDBGrid7.Columns(3).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Id from column 0; columns 2 to 4 fill TextBox14, TextBox9 and TextBox13.
    ''' </summary>
    Private Sub C1TrueDBGrid8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid8.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid8.Columns(0).Value
            TextBox14.Text = C1TrueDBGrid8.Columns(2).Value
            TextBox9.Text = C1TrueDBGrid8.Columns(3).Value
            TextBox13.Text = C1TrueDBGrid8.Columns(4).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Id from column 0; columns 2 to 4 fill this tab's three boxes.
    ''' </summary>
    Private Sub C1TrueDBGrid9_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid9.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid9.Columns(0).Value
            TextBox16.Text = C1TrueDBGrid9.Columns(2).Value
            TextBox15.Text = C1TrueDBGrid9.Columns(3).Value
            TextBox25.Text = C1TrueDBGrid9.Columns(4).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only column 0 is hidden here, so the values start at column 1.
    ''' </summary>
    Private Sub C1TrueDBGrid10_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid10.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid10.Columns(0).Value
            TextBox18.Text = C1TrueDBGrid10.Columns(1).Value
            TextBox17.Text = C1TrueDBGrid10.Columns(2).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' As for C1TrueDBGrid10: id from column 0, values from columns 1 and 2.
    ''' </summary>
    Private Sub C1TrueDBGrid11_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1TrueDBGrid11.DoubleClick
        Try
            Limpiar()
            idName = C1TrueDBGrid11.Columns(0).Value
            TextBox20.Text = C1TrueDBGrid11.Columns(1).Value
            TextBox19.Text = C1TrueDBGrid11.Columns(2).Value
            BtnEditar.Enabled = True
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every tab change clears all boxes and tabla, dropping an edit in progress, then runs
    ''' Validaciones, which may switch tabs again and re-enter this handler.
    ''' </summary>
    Private Sub TabControl1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected
        Limpiar()
        Validaciones()
        sizeColumns(Me, False)
    End Sub
    ''' <summary>
    ''' Writes the exit audit record once the close has not been cancelled.
    ''' </summary>
    Private Sub frmCatEBR_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim Aud As New ClassMyUtils
        Aud.RT_Auditoria(clsVaribles.varUsuario, 86, 1, "Cerrando Catalogos de EBR")

    End Sub



    ''' <summary>
    ''' Only backspace (8), ASCII letters and digits get through; any other key is replaced by a
    ''' null character and marked handled, so it is not typed.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox4.KeyPress, TextBox6.KeyPress, TextBox8.KeyPress, TextBox10.KeyPress, TextBox12.KeyPress, TextBox14.KeyPress, TextBox16.KeyPress, TextBox18.KeyPress, TextBox20.KeyPress

        If Not (Asc(e.KeyChar) = 8) Then
            If Not ((Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Or (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The form stays open while Validaciones returns False, that is while the first total is above
    ''' 1, or it is exactly 1 and the second is above 100; the user is first moved to the tab to
    ''' correct.
    ''' </summary>
    Private Sub frmCatEBR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Validaciones() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Numeric boxes accept backspace, digits and the period (46) only, matching the period decimal
    ''' separator that Val and Str expect in Guardar.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox3.KeyPress, TextBox5.KeyPress, TextBox7.KeyPress, TextBox9.KeyPress, TextBox11.KeyPress, TextBox13.KeyPress, TextBox15.KeyPress, TextBox17.KeyPress, TextBox19.KeyPress, TextBox21.KeyPress, TextBox23.KeyPress, TextBox25.KeyPress, TextBox22.KeyPress, TextBox24.KeyPress
        If Not (Asc(e.KeyChar) = 8) Then
            If Not ((Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) = 46)) Then
                e.KeyChar = ChrW(0)
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub
End Class
