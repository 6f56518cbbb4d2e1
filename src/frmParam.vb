Imports System.Data.SqlClient
''' <summary>
''' Parameters of the SITI report files: the single ParamRep row that ClassSITI reads.
''' </summary>
Public Class frmParam

    ''' <summary>
    ''' Fills the five boxes from the first row of ParamRep, read through clsComplejo.fdtDataSet;
    ''' when the table has no rows, the boxes keep their designer values.
    ''' </summary>
    Private Sub frmParam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim o As New clsComplejo
            o.fdtDataSet("SELECT * FROM ParamRep")
            If o.ds.Tables(0).Rows.Count <> 0 Then
                Dim r As DataRow = o.ds.Tables(0).Rows(0)
                txtInstitucion.Text = r("IdInstitucionFinanciera").ToString
                txtOrganismo.Text = r("IdOrganismoInternacional").ToString
                txtRutaRelevantes.Text = r("RutaRelevantes").ToString
                txtRutaInusuales.Text = r("RutaInusuales").ToString
                txtRutaPreocupantes.Text = r("RutaPreocupantes").ToString
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            Using cn As New SqlConnection(dmModulo.strConnection)
                ' The UPDATE has no WHERE clause, so it writes these five values to every ParamRep
                ' row; on an empty table no row is created.
                Dim cmd As New SqlCommand("UPDATE ParamRep SET IdInstitucionFinanciera = @Institucion, IdOrganismoInternacional = @Organismo, RutaRelevantes = @Relevantes, RutaInusuales = @Inusuales, RutaPreocupantes = @Preocupantes", cn)
                ' Each value is trimmed before it is stored, so leading or trailing spaces typed
                ' in the boxes never reach the table.
                cmd.Parameters.AddWithValue("@Institucion", txtInstitucion.Text.Trim)
                cmd.Parameters.AddWithValue("@Organismo", txtOrganismo.Text.Trim)
                cmd.Parameters.AddWithValue("@Relevantes", txtRutaRelevantes.Text.Trim)
                cmd.Parameters.AddWithValue("@Inusuales", txtRutaInusuales.Text.Trim)
                cmd.Parameters.AddWithValue("@Preocupantes", txtRutaPreocupantes.Text.Trim)
                ' The Using block disposes the connection, closing it, whether ExecuteNonQuery
                ' succeeds or throws; any exception then reaches the Catch, which shows its
                ' message instead of the success box.
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            MessageBox.Show("Operacion Satisfactoria", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
