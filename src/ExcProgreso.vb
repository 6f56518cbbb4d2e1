''' <summary>
''' Progress of an export to Excel (aExcel). The export reads pbExportCancel between rows.
''' </summary>
Public Class ExcProgreso
    Public pbExportCancel As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        pbExportCancel = True
    End Sub
End Class
