''' <summary>
''' Form that lists the risk groups stored in GRUPOSRIESGO and lets the user add a new group or
''' rename an existing one. The opcion field carries the mode between handlers: Agregar sets it True
''' for an insert, while a grid double-click or Editar leaves it False so that Guardar updates the
''' row whose id llenarDatos stored in idName. Guardar validates the name, runs the SQL and, for an
''' insert, also copies parameter rows into GRUPOPARAMETRO; it then clears the fields and reloads
''' the grid.
''' </summary>
Public Class frmGrupoRiesgo
    ''' <summary>
    ''' True makes the next save an INSERT and False an UPDATE; Limpiar resets it to False.
    ''' </summary>
    Dim opcion As Boolean
    ''' <summary>
    ''' Set only by llenarDatos, so an edit without a new double-click updates the group selected
    ''' earlier.
    ''' </summary>
    Dim idName As Integer
    Private Sub frmGrupoRiesgo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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
            llenarGrid()

            'Titulo de cabecera
            DesHeader.Text = Me.Text
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        ' Reached even after a caught exception, so the True result does not mean loading
        ' succeeded.
        Iniciar = True

    End Function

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
        llenarGrid = False
        Try
            Dim clscat As New ClassCatalogos
            'LLENAR LA CUADRICULA
            GridMaster.AllowUpdate = False
            ' Column 0 must stay the id and column 1 the description, because llenarDatos reads
            ' them by those positions.
            clscat.LlenaGrid("select IdGrupoRiesgo,Descripcion from GRUPOSRIESGO", GridMaster)

            GridMaster.Splits(0).DisplayColumns(0).AutoSize()
            GridMaster.Splits(0).DisplayColumns(1).AutoSize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        llenarGrid = True
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub BtnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAgregar.Click
        Limpiar()

        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
        ' Must come after Limpiar, which sets opcion back to False.
        opcion = True
    End Sub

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

    Private Sub GridMaster_DoubleClick(sender As Object, e As System.EventArgs) Handles GridMaster.DoubleClick

        ' Only loads the row and enables Editar; the text box and Ok stay disabled until Editar is
        ' clicked.
        opcion = False
        llenarDatos()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Function llenarDatos() As Boolean
        llenarDatos = False
        Try
            ' If the current row's value cannot be converted, the message is shown and BtnEditar
            ' stays disabled.
            idName = CInt(GridMaster.Columns(0).Value)
            txtNombre.Text = CStr(GridMaster.Columns(1).Value)
            BtnEditar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

        llenarDatos = True
    End Function

    Private Sub BtnEditar_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditar.Click
        opcion = False
        habilitar()
        Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        Guardar()
    End Sub


    Private Function Guardar() As Boolean
        Dim Sql As String
        Dim ObjComplejo As New clsComplejo
        Dim Nombre As String

        Guardar = False
        Try

            If ValidarDatos() Then

                ' Doubling quotes keeps a name such as O'Brien inside the SQL literal as O''Brien.
                Nombre = txtNombre.Text.Trim.Replace("'", "''")

                If opcion Then
                    Sql = "INSERT INTO GRUPOSRIESGO(Descripcion,EsDefault)"
                    Sql = Sql & "VALUES ('" + Nombre + "',0)"
                Else
                    Sql = "UPDATE GRUPOSRIESGO SET DESCRIPCION ='" + Nombre + "'"
                    ' Uses the id from the last double-click.
                    Sql = Sql & " WHERE IdGrupoRiesgo =" & idName

                End If

                ObjComplejo.sbGuardaModifica(Sql)
                ' Runs only for an insert, once the group row exists.
                If opcion Then
                    Sql = "INSERT INTO GRUPOPARAMETRO (IDGRUPORIESGO,IDPARAMETRO,VALOR) "
                    ' Copies parameter values to the newest group. MAX(G.IDGRUPORIESGO) over the
                    ' cross join gives the highest group id, taken as the row just inserted, so
                    ' this must run after the group INSERT. One row is added per IDPARAMETRO,
                    ' taking the lowest VALOR when existing groups differ.
                    Sql &= "SELECT MAX(G.IDGRUPORIESGO),A.IDPARAMETRO,MIN(A.VALOR) FROM GRUPOSRIESGO  G,GRUPOPARAMETRO A GROUP BY A.IDPARAMETRO"
                    ObjComplejo.sbGuardaModifica(Sql)
                End If

                MessageBox.Show("Operación Satisfactoria ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Runs only after a successful save; when validation fails, the typed text and
                ' mode are kept.
                Limpiar()
                llenarGrid()

                Call ClassCatalogos.CambiaColorbloque2(BtnAgregar, BtnEditar, BtnOk, Button1)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        ' Set whether or not validation or the save succeeded.
        Guardar = True

    End Function

    Private Function ValidarDatos() As Boolean

        ValidarDatos = False
        Try

            ' Trim makes a name of only spaces count as empty.
            If txtNombre.Text.Trim = "" Then
                MessageBox.Show("Es Necesario Introducir el Nombre ", "ZENLERIO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Function
            End If


            ValidarDatos = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Function

  
End Class
