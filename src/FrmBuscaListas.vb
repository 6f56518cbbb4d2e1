''' <summary>
''' Clients whose name matches the filter (a LIKE pattern such as "GARC%"). Text is "0" when none
''' matches. The chosen client's key goes to lsClienteNombre and its name to lsClienteNombreT.
''' </summary>
Public Class FrmBuscaListas

    Public Sub New(ByVal filtro As String)
        InitializeComponent()
        Dim o As New clsComplejo
        Dim dv As New DataView(o.fdtDataSet("spLlenaComboCliente 1").Tables(0))
        dv.RowFilter = "nombre LIKE '" & filtro.Replace("'", "''") & "'"
        lstClientes.DisplayMember = "nombre"
        lstClientes.ValueMember = "clave"
        lstClientes.DataSource = dv
        If dv.Count = 0 Then Me.Text = "0"
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click, lstClientes.DoubleClick
        If lstClientes.SelectedIndex > -1 Then
            lsClienteNombre = lstClientes.SelectedValue.ToString
            lsClienteNombreT = lstClientes.Text
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
