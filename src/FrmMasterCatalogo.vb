''' <summary>
''' Read-only list of the records of one table or view. Opened as "Países"; the other list forms
''' inherit it (FormasLista.vb) and name only their query in Consulta.
''' </summary>
Public Class FrmMasterCatalogo
    Protected Consulta As String = "SELECT * FROM CAT_PAIS"

    Public Sub New()
        InitializeComponent()
        ' Each inheritor keeps its own class name, which estaAbieta and OpenForms look up.
        Me.Name = Me.GetType().Name
    End Sub

    Private Sub FrmMasterCatalogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim o As New ClassCatalogos
            o.LlenaGrid(Consulta, GridMaster)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
