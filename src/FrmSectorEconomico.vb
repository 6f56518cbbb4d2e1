''' <summary>
''' Maintains the CAT_SECTORECONOMICO table. GridMaster lists its rows, and the form lets the user
''' add a row or edit one picked by double-click, then saves with an INSERT or an UPDATE. The field
''' opcion carries the mode between handlers: it is True after BtnAgregar and False after a
''' double-click or BtnEditar. The field idName holds the key used by the UPDATE. After a save, the
''' inputs are cleared and locked and the grid is reloaded.
''' </summary>
Public Class frmSectorEconomico
    ''' <summary>
    ''' True means the next save inserts a new row, and False means it updates the row keyed by
    ''' idName. Limpiar resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Set from grid column 0 by llenarDatos, or from txtId just before an INSERT. The UPDATE's
    ''' WHERE clause uses it.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmSectorEconomico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Iniciar()
            ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the inputs, loads the grid and copies the form caption into DesHeader.
    ''' </summary>
    Private Function Iniciar() As Boolean

        Iniciar = False

        Try
            Limpiar()
            llenarGrid()

            DesHeader.Text = Me.Text


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Iniciar = True

    End Function


    ''' <summary>
    ''' Locks every input and disables both BtnOk and BtnEditar, so nothing can be saved until the
    ''' user chooses to add or picks a row.
    ''' </summary>
    Private Function Limpiar() As Boolean
        Try
            txtNombre.Enabled = False
            txtNombre.Text = ""
            txtId.Text = ""
            txtId.Enabled = False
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
        llenarGrid = False
        Try
            Dim obj As New ClassCatalogos
            GridMaster.AllowUpdate = False
            obj.LlenaGrid("select * from CAT_SECTORECONOMICO", GridMaster)
            ' The first three columns are read by llenarDatos as id, name and active flag, so the
            ' query's column order matters.
            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
            GridMaster.Splits(0).DisplayColumns(2).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarGrid = True
    End Function


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()
        habilitar()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
        ' This is set after Limpiar because Limpiar puts opcion back to False.
        opcion = True
    End Sub


    Private Function habilitar() As Boolean
        habilitar = False
        Try
            txtNombre.Enabled = True
            chkActivo.Enabled = True
            BtnOk.Enabled = True
            ' The id can be typed only when adding; BtnEditar disables it again so an edit cannot
            ' change the key.
            txtId.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        habilitar = True
    End Function

    Private Sub GridMaster_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridMaster.DoubleClick
        opcion = False
        llenarDatos()
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            idName = GridMaster.Columns(0).Value
            txtId.Text = idName

            txtNombre.Text = GridMaster.Columns(1).Value
            ' Column 2 is converted to Boolean to set the checkbox.
            chkActivo.Checked = GridMaster.Columns(2).Value

            ' BtnEditar is enabled only here, so editing requires a row to be double-clicked
            ' first.
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        llenarDatos = True
    End Function


    Private Sub BtnEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        Call habilitar()
        txtId.Enabled = False
        ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub

    Private Function Guardar() As Boolean
        Guardar = False
        Dim obj As New clsComplejo
        Dim strsql As String
        Dim strRazonSocial As String
        Dim intIDStatus As Integer
        Dim objCte As New clsComplejo

        Try
            If ValidarDatos() Then
                strRazonSocial = txtNombre.Text.Trim
                ' The CheckState value is stored in ACTIVO, where Checked is 1 and Unchecked is 0.
                intIDStatus = chkActivo.CheckState

                If opcion Then
                    ' An empty txtId makes CInt throw. The Catch below shows the message and
                    ' nothing is saved.
                    If (objCte.BuscaDatos("SELECT * FROM CAT_SECTORECONOMICO where IDSECTORECONOMICO = " & CInt(txtId.Text)) = True) Then
                        MessageBox.Show("Este id del sector económico ya existe en el catalogo ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Clears the lookup result before leaving, so it is not kept in objCte's
                        ' dataset.
                        objCte.ds.Clear()
                        Exit Function
                    End If

                    ' Doubling quotes keeps names inside the SQL literal: Agro's becomes
                    ' 'Agro''s'.
                    If (objCte.BuscaDatos("SELECT * FROM CAT_SECTORECONOMICO where SECTORECONOMICO = '" & strRazonSocial.Replace("'", "''") & "'") = True) Then
                        MessageBox.Show("Este nombre del sector económico ya existe en el catalogo ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        objCte.ds.Clear()
                        Exit Function
                    End If

                    idName = CInt(txtId.Text)
                    strsql = "INSERT INTO CAT_SECTORECONOMICO(IDSECTORECONOMICO,SECTORECONOMICO,ACTIVO) "
                    strsql = strsql & " VALUES (" & idName & ",'" & strRazonSocial.Replace("'", "''") & "', " & intIDStatus & ")"

                Else 'Editar 

                    strsql = "UPDATE CAT_SECTORECONOMICO SET SECTORECONOMICO ='" & strRazonSocial.Replace("'", "''") & "',"
                    ' The key comes from idName, set by the last double-click, not from txtId.
                    strsql = strsql & "ACTIVO = " & intIDStatus & " WHERE IDSECTORECONOMICO =" & idName

                End If

                obj.sbGuardaModifica(strsql)
                MessageBox.Show("Operacion Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Resets the mode and locks the form, so another save needs a fresh add or pick.
                Limpiar()
                llenarGrid()
                ClassCatalogos.CambiaColorbloque2(BtnEditar, BtnEditar, BtnOk, Button1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Guardar = True
    End Function

    Private Function ValidarDatos() As Boolean
        ValidarDatos = False
        Try
            ' Only the name is checked here. The id is limited to digits by txtId_KeyPress and
            ' converted by CInt in Guardar.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If
            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Sub txtId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtId.KeyPress
        ' Lets Backspace (8) through and blocks every key outside 48 to 57, the characters '0' to
        ' '9'.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
