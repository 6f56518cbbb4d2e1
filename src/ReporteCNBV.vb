''' <summary>
''' Form that runs a ClassSITI report, chosen by radio button, over the dates in DTPInicio and
''' DTPFinal, and opens frmParam modally.
''' </summary>
Public Class ReporteCNBV

    Private Sub ReporteCNBV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Reportes CNBV"
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each option is tested separately, so every checked one runs its report and none checked runs
    ''' nothing; only the date part of each picker is passed, without the time.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BTGenerar.Click
        Dim DAO As New ClassSITI
        If rdbInusual.Checked = True Then
            DAO.ReporteInusuales(DTPInicio.Value.Date, DTPFinal.Value.Date, False)
        End If
        If rdbRelevante.Checked = True Then
            DAO.ReporteRelevantes(DTPInicio.Value.Date, DTPFinal.Value.Date)
        End If
        If rdbPreocupantes.Checked = True Then
            DAO.ReportePre(DTPInicio.Value.Date, DTPFinal.Value.Date)
        End If

        ' Same call as rdbInusual, differing only in the last argument, True.
        If rdb24Horas.Checked = True Then
            DAO.ReporteInusuales(DTPInicio.Value.Date, DTPFinal.Value.Date, True)
        End If
    End Sub

    Private Sub BTParametros_Click(sender As Object, e As EventArgs) Handles BTParametros.Click
        ' ShowDialog blocks this form until frmParam closes.
        Dim fr_par As New frmParam
        fr_par.ShowDialog()
    End Sub

    Private Sub panel3_Paint(sender As Object, e As PaintEventArgs)

    End Sub
End Class
