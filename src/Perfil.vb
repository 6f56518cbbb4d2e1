Imports System.Data.SqlClient
Public Class Perfil
    ''' <summary>
    ''' Shared between IniciaCargaForm's two queries: the command assigned to its SelectCommand is
    ''' reused for both Fill calls.
    ''' </summary>
    Dim clCmp As New clsComplejo
    Dim desh As New clsDeshabilita
    Dim dap As New SqlDataAdapter
    Dim cmd As SqlCommand
    Dim das As DataSet
    Dim cnn As SqlConnection
    Private _Accion As String
    ''' <summary>
    ''' Holds the id of the row last selected in grdPerfil. It stays 0 until a selection happens,
    ''' which BtnAlta_Click treats as no selection.
    ''' </summary>
    Private idPerfil As Integer
    Private NombrePerfil As String
    Dim Fila As DataRow

    Dim Idperfilx As Integer
    ''' <summary>
    ''' Shared across all Perfil instances and reset to False whenever the form loads.
    ''' </summary>
    Public Shared NuevoPerfil As Boolean

    ''' <summary>
    ''' In demo mode nothing is loaded. Otherwise the profile data is queried first and then the
    ''' grid is filled.
    ''' </summary>
    Private Sub Perfiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If clsVaribles.lbDemo Then Exit Sub

        NuevoPerfil = False
        IniciaCargaForm()
        LlenarGrid()
        enlazar()

    End Sub
    Private Sub enlazar()
        If clsVaribles.lbDemo Then Exit Sub



    End Sub
    Private Sub IniciaCargaForm()
        Dim COnedorOdbcHfp As LeeEditorRegistro = New LeeEditorRegistro
        If clsVaribles.lbDemo Then Exit Sub
        'consulta los perfiles y su conteo
        Try

            Dim Linea As String = clsVaribles.Conexion.ConnectionString
            cnn = New SqlConnection(Linea)

            ' The procedure call with argument 1 is filled into table "Perfil". The same call text
            ' is what LlenarGrid sends for the grid.
            cmd = New SqlCommand("spConperfil 1", cnn)
            dap.SelectCommand = cmd

            das = New DataSet
            dap.Fill(das, "Perfil")


            ' Only the text changes. Because dap.SelectCommand still points to cmd, the next Fill
            ' runs the call with argument 2 into table "PerfilCount".
            cmd.CommandText = "spConperfil 2"

            dap.Fill(das, "PerfilCount")

        Catch ex As Exception
            MessageBox.Show("Error en el método 'IniciaCargaForm' del formulario 'Perfil'" + ex.Message)
        End Try

        Try

            Try
                ' The open attempt is always followed by Close in the Finally block, so the
                ' connection is never left open here.
                cnn.Open()


            Catch ex2OePre As SqlException
                MsgBox("Error al abrir la conexion, en el método 'IniciaCargaForm' en el formulario 'Perfil': " + ex2OePre.Message)
            End Try
        Finally
            cnn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Runs again after each Permiso dialog closes, so the grid shows changes made there.
    ''' </summary>
    Private Sub LlenarGrid()
        Dim cOc As New clOcultarColumna
        Dim st As String

        If clsVaribles.lbDemo Then Exit Sub

        Dim claseconsulta As New ClassCatalogos

        Try
            st = "spConperfil 1"

            claseconsulta.LlenaGrid(st, grdPerfil)


        Catch ex As Exception
            MsgBox("Error en el metodo 'LlenarGrid' del formulario 'Perfil': " & ex.Message)
        End Try

    End Sub
    Private Sub BntSalie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntSalie.Click
        Close()
    End Sub
    Private Sub BtnAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlta.Click

        ' For an Integer, Nothing equals 0, so this check catches a missing selection as well as
        ' an id of 0.
        If idPerfil = Nothing Then
            MsgBox("Favor de seleccionar un perfil ", MsgBoxStyle.Information, "MInds")
        Else


            Dim frmPermiso As New Permiso(idPerfil, NombrePerfil)
            frmPermiso.ShowDialog()
            ' The modal dialog has returned at this point, so disposing it is done before the grid
            ' reloads.
            frmPermiso.Dispose()
            LlenarGrid()
            If clsVaribles.lbDemo Then Exit Sub
        End If
    End Sub

    Private Sub BtnCambios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If clsVaribles.lbDemo Then Exit Sub
        NuevoPerfil = False
        ' CInt throws if the label text is not numeric.
        idPerfil = CInt(lblIdPerfil.Text)
        NombrePerfil = lblNombrePerfil.Text
        Dim frmPermiso As New Permiso()
        frmPermiso.ShowDialog()
        frmPermiso.Dispose()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevo.Click

        ' The id 0 and empty name passed to Permiso are the same values that BtnAlta_Click
        ' rejects.
        idPerfil = 0
        NombrePerfil = ""
        Dim frmPermiso As New Permiso(idPerfil, NombrePerfil)
        frmPermiso.ShowDialog()
        frmPermiso.Dispose()
        LlenarGrid()
        If clsVaribles.lbDemo Then Exit Sub

    End Sub

    Private Sub grdPerfil_SelChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles grdPerfil.SelChange
        Dim rowIndex As Integer
        Dim lDato As C1.Win.C1TrueDBGrid.C1TrueDBGrid
        lDato = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        lDato = CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        ' DestinationRow is the row the selection is moving to. Setting grdPerfil.Row makes the
        ' following Columns(...).Value reads come from that row.
        rowIndex = lDato.DestinationRow
        grdPerfil.Row = rowIndex
        idPerfil = CInt(grdPerfil.Columns("idperfil").Value)
        NombrePerfil = CStr(grdPerfil.Columns("perfil").Value)

    End Sub

    Private Sub BtnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImprimir.Click

        Exportar()
    End Sub

    Private Function Exportar() As Boolean
        Try
            ' With no rows, the user is prompted and the function returns without exporting.
            If grdPerfil.RowCount = 0 Then
                MessageBox.Show("Realiza una consulta ", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Function
            End If
            Dim ds As DataSet
            ' DataSource is late-bound and copied as a DataSet. The export receives a copy, while
            ' the form title becomes its title.
            ds = grdPerfil.DataSource.Copy
            Dim ax As New aExcel
            ax.Titulo = Me.Text
            ax.ExportDataset(ds)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function


End Class
