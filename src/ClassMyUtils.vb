Imports CLIENTE.ExecConexion

Public Class ClassMyUtils

    Public Function ISNull(ByVal Comodin As String, ByVal VarValReplace As Object) As Object
        If IsDBNull(Comodin) Then
            Return VarValReplace
        Else
            Return Comodin
        End If
    End Function
    ''' <summary>
    ''' Takes the Notas column of the first row of the first table the query returns; a query with
    ''' no rows makes Rows(0) throw.
    ''' </summary>
    Public Function FnObtenValAnterior(ByVal SQLcad As String) As String
        Dim classCon As New clsComplejo
        Dim Fila As DataRow
        classCon.fdtDataSet(SQLcad)
        Fila = classCon.ds.Tables(0).Rows(0)
        FnObtenValAnterior = Fila.Item("Notas")
        Return FnObtenValAnterior
    End Function

    Public Sub RT_Auditoria(ByVal idUsuario As Long, ByVal IdSuceso As Long, ByVal IdTipoSuceso As Long, ByVal AuditoriaTexto As String)
        Dim SQL As String
        Dim classCon As New clsComplejo
        Dim oUtilidades As New ClassMyUtils

        Try
            ' The event id goes before the user id, so the procedure's argument order differs from
            ' this method's; the text, product/user and machine name have quotes doubled.
            SQL = "spGrabaAuditoria " & IdSuceso & "," & idUsuario & "," & IdTipoSuceso & ",'" & Replace(AuditoriaTexto, "'", "''") & "','" & Replace(My.Application.Info.ProductName & "/" & My.User.Name, "'", "''") & "','" & Replace(My.Computer.Name, "'", "''") & "','" & classCon.ObtenFecha(Now.Date, "YYYYMMDD") & "'"
            classCon.sbInserta(SQL)
        Catch e As Exception
            ' Failures are only shown, with the SQL text, and not rethrown.
            MessageBox.Show("Error en RT_Auditoria: " & e.Message & " sql:  " & SQL, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Stamps the row with the server's getdate(), not the client clock; a failed insert is
    ''' reported in a message box and swallowed.
    ''' </summary>
    Public Sub LogProcesoHit(ByVal Funcion As String, ByVal Texto As String)
        Dim SQL As String
        Dim classCon As New clsComplejo
        Dim oUtilidades As New ClassMyUtils

        Try
            SQL = "INSERT INTO PROCESOHITLOG(STRFUNCION,STRLOG,FECHA) VALUES ('" & Replace(Funcion, "'", "''") & "','" & Replace(Texto, "'", "''") & "',getdate())"
            classCon.sbInserta(SQL)
        Catch e As Exception
            MessageBox.Show("LogProcesoHit " & e.Message & " sql:  " & SQL, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' This five-argument overload writes straight to AUDITORIA: FechAudi gets today's date as
    ''' dd/mm/yyyy text parsed with SQL Server style 103, while AudFecHra takes the server's
    ''' getdate().
    ''' </summary>
    Public Sub RT_Auditoria(ByVal varUser As Long, ByVal varSuceso As Long, ByVal varPC As String, _
    ByVal varProgram As String, ByVal varCTxtAud As String)
        Dim strSQL As String
        Dim cn As New clsComplejo
        Dim utilerias As New ClassMyUtils
        Try
            strSQL = ""
            strSQL = "INSERT INTO AUDITORIA " & vbCr
            strSQL = strSQL & "(IdUsuario,IdSuceso,FechAudi,CTxtAud," & _
            "PCname,AudPrgId,AudUsrId,AudMaquina,AudFecHra) " & vbCr
            ' Day 7 of month 9 is sent as '07/09/' plus the year, which style 103 reads day first
            ' whatever the server's language setting.
            strSQL = strSQL & "VALUES (" & varUser & "," & varSuceso & _
            ",convert(datetime,'" & utilerias.ObtenFecha(Now.Date, "dd/mm/yyyy") & "',103),'" & Replace(varCTxtAud, "'", "''") & "','" & Replace(varPC, "'", "''") & "','"
            strSQL = strSQL & Replace(varProgram, "'", "''") & _
            "','" & Replace(My.User.Name, "'", "''") & "','" & Replace(My.Computer.Name, "'", "''") & "'" & ",getdate()" & ")"
            cn.sbInserta(strSQL)
        Catch e As Exception
            MessageBox.Show("Error en RT_Auditoria: " & e.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Format names match in any letter case; day and month are zero-padded to two digits but the
    ''' year is not, and any other format returns Nothing.
    ''' </summary>
    Public Function ObtenFecha(ByVal FOriginal As Date, ByVal strFormato As String) As String
        Select Case UCase(strFormato)
            Case "DD/MM/YYYY"
                ObtenFecha = Format(DateAndTime.Day(FOriginal), "00") & "/" & _
                Format(Month(FOriginal), "00") & "/" & Year(FOriginal)
            Case "YYYY/MM/DD"
                ObtenFecha = Year(FOriginal) & "/" & _
                Format(Month(FOriginal), "00") & "/" & Format(DateAndTime.Day(FOriginal), "00")
            Case "MM/DD/YYYY"
                ObtenFecha = Format(Month(FOriginal), "00") & "/" & _
                Format(DateAndTime.Day(FOriginal), "00") & "/" & Year(FOriginal)
            Case "DDMMYYYY"
                ' Day 7 of month 9 yields "0709" followed by the year.
                ObtenFecha = Format(DateAndTime.Day(FOriginal), "00") & _
                Format(Month(FOriginal), "00") & Year(FOriginal)
        End Select
    End Function


    ''' <summary>
    ''' Matches exactly, letter case included: BANCATRADICIONAL maps to OPERACIONES COMERCIALES,
    ''' CREDITO to itself, and anything else returns Nothing.
    ''' </summary>
    Public Function ObtenALIASProducto(ByVal strNomProd As String) As String
        Select Case strNomProd
            Case "BANCATRADICIONAL"
                ObtenALIASProducto = "OPERACIONES COMERCIALES"
            Case "CREDITO"
                ObtenALIASProducto = "CREDITO"
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Compares in upper case and returns the stored spelling, so "credito" gives "Credito"; names
    ''' outside the four known ones return Nothing.
    ''' </summary>
    Public Function ObtenNombreProducto(ByVal strAliasProd As String) As String
        If UCase(strAliasProd) = UCase("Credito") Then
            ObtenNombreProducto = "Credito"
        ElseIf UCase(strAliasProd) = UCase("BANCATRADICIONAL") Then
            ObtenNombreProducto = "BANCATRADICIONAL"
        ElseIf UCase(strAliasProd) = UCase("BANCAINTERNACIONAL") Then
            ObtenNombreProducto = "BANCAINTERNACIONAL"
        ElseIf UCase(strAliasProd) = UCase("TESORERIA") Then
            ObtenNombreProducto = "TESORERIA"
        End If
    End Function
    ''' <summary>
    ''' Passes the user id plus the fixed arguments 1 and 3 to spCRU_AccesoControl; errors appear as
    ''' an information message and are not rethrown.
    ''' </summary>
    Public Sub DesactivarControlAcceso(ByVal idUsuario As Integer)
        Dim SQL As String
        Dim classCon As New clsComplejo
        Dim oUtilidades As New ClassMyUtils

        Try
            SQL = "spCRU_AccesoControl " & idUsuario & ",1,3"
            classCon.sbInserta(SQL)
        Catch e As Exception
            MessageBox.Show("Error en ActualizaAccesoControlDesactivar: " & e.Message & " sql:  " & SQL, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
