' Builds semicolon-delimited, upper-cased text files of reportable operations for three record
' types (file prefixes 1, 2 and 3), and most routines also mark each exported operation as
' reported. Each public routine follows the same path. It reads the first ParamRep row for the
' institution ids and target folder, and derives a file name. It deletes any earlier file of that
' name and opens a new writer. It fetches rows from a stored procedure or a per-product query,
' builds one line per row and writes it. Most routines then run UPDATE statements on the source
' tables. The Reporte* and Archivo* routines write the same record types with different layouts,
' folders and status values, so a change to one layout does not carry over to its twin. Failures
' are shown in a message box and recorded through ClassMyUtils.RT_Auditoria, which most routines
' also call after a successful run.
Imports System.Text
Imports System.IO

''' <summary>
''' Has no instance fields, so routines share nothing through the object. They read
''' clsVaribles.varUsuario for audit entries, and Archivo24Horas also rewrites
''' VariablesGlobales.gblFecha.
''' </summary>
Public Class ClassSITI


    ''' <summary>
    ''' Writes the type 1 file for fInicio–fFinal into the rutarelevantes folder, with one line per
    ''' row returned by the relevantes stored procedure. After each line it sets idestatusalarma to
    ''' 5 on the matching transaccionreporte row. The file name depends only on the institution id
    ''' and the year and month of fFinal, so two runs for the same month replace each other's file.
    ''' fInicio is used only in the procedure call and in the audit text.
    ''' </summary>
    Public Sub ReporteRelevantes(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim rutaGuarda As String = Nothing
        Dim objEscritura As Stream = Nothing
        Dim objSW As StreamWriter = Nothing
        Dim strCopiarEn As String = Nothing
        Dim strNombreArchivo As String = Nothing
        Dim strSql As String = ""

        Dim objParam As DataRow
        Dim objParamRep As clsComplejo = New clsComplejo
        Dim strCampos As String = ""

        Dim objDatos As DataRow

        Dim strCampoArchivo As String
        Dim intID24 As Long
        Dim objUtils As ClassMyUtils = New ClassMyUtils
        Dim objReporte As clsComplejo = New clsComplejo
        Dim strFecha As String
        Dim strDatosOrigen As String

        Dim strCampos_Alerta As String
        Dim strParam As New System.Text.StringBuilder
        Dim objOrigenInt As clsComplejo = New clsComplejo

        Try

            ' Only the first ParamRep row is used. It supplies the organism id, the institution id
            ' and the output folder for the whole run.
            objParamRep.fdtDataSet("SELECT * FROM ParamRep")
            If objParamRep.ds.Tables(0).Rows.Count <> 0 Then
                objParam = objParamRep.ds.Tables(0).Rows(0)

                ' The name is 1, then the institution id with hyphens removed and zero-padded to
                ' six digits, then yyMM of fFinal and .002. For example, id 12-345 gives 1012345
                ' followed by the four date digits. A non-numeric id makes CType throw, and the
                ' outer Catch handles it.
                strNombreArchivo = "1" & Format(CType(objParamRep.ds.Tables(0).Rows(0).Item("IdInstitucionFinanciera").ToString.Replace("-", ""), Long), "000000") & Format(fFinal, "yyMM") & ".002"
                strCopiarEn = objParamRep.ds.Tables(0).Rows(0).Item("rutarelevantes") & "\" & strNombreArchivo

                strFecha = objParamRep.ObtenFecha(fFinal, "YYMM")

                'Guarda los datos en el SubDirectorio Seleccionado por el Usuario 
                Try
                    ' The folder is created when missing, so a newly configured path works without
                    ' manual setup. Any I/O failure in this block (bad path, missing permission,
                    ' locked file) shows the message and returns before anything is written or any
                    ' status changes.
                    If Not System.IO.Directory.Exists(objParamRep.ds.Tables(0).Rows(0).Item("rutarelevantes")) Then
                        System.IO.Directory.CreateDirectory(objParamRep.ds.Tables(0).Rows(0).Item("rutarelevantes"))
                    End If

                    ' Deleting the existing file means a rerun for the same month replaces the
                    ' earlier file of that name.
                    If System.IO.File.Exists(strCopiarEn) Then
                        System.IO.File.Delete(strCopiarEn)
                    End If

                    objEscritura = File.Create(strCopiarEn)
                Catch ex As Exception
                    MsgBox("Hubo un problema al intentar crear el archivo " & strCopiarEn & " verifique o cambie el subdirectorio en la opción de parametros.", MsgBoxStyle.Information, Application.ProductName)
                    Return
                End Try
            End If

            ' Encoding.Default writes in the system ANSI code page, while the inusuales and
            ' preocupantes writers use StreamWriter's default UTF-8. If ParamRep returned no row,
            ' objEscritura is still Nothing, this constructor throws, and control goes to the
            ' outer Catch.
            objSW = New StreamWriter(objEscritura, System.Text.Encoding.Default)

            ' Re-reads row 0 for the field loop. With an empty ParamRep this line is not reached,
            ' because the writer constructor above has already thrown.
            objParam = objParamRep.ds.Tables(0).Rows(0)

            strSql = ""
            ' Both dates are formatted as yyyy/MM/dd with InvariantCulture, so the slash separator
            ' does not change with the user's regional settings. They are concatenated into the
            ' command text as quoted literals.
            strSql = "sp_ReportesCNBV_Relevantes '" & fInicio.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & fFinal.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"

            objOrigenInt = New clsComplejo
            Cursor.Current = Cursors.WaitCursor
            objOrigenInt.fdtDataSet(strSql)

            ' With no rows the loop is skipped, but the file is still closed, reported as created
            ' and audited, so the result is an empty file.
            If objOrigenInt.ds.Tables(0).Rows.Count <> 0 Then
                ' The consecutive starts at 1 and grows only after a line is written, so lines are
                ' numbered 000001, 000002 and so on, in the order the procedure returns them.
                intID24 = 1

                'SE RECORRE CADA REGISTRO PARA ARMAR EL REGISTRO              
                For i As Integer = 0 To objOrigenInt.ds.Tables(0).Rows.Count - 1
                    objDatos = objOrigenInt.ds.Tables(0).Rows(i)

                    strCampoArchivo = ""
                    strDatosOrigen = ""
                    '******************IDENTIFICACION DE LA INSTITUCION*****************************************************
                    strCampoArchivo &= "1" & ";" 'Tipo de Registro

                    ' The cut period is the four-digit year followed by the zero-padded month of
                    ' fFinal, six characters in all; month 3 is written as 03.
                    strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & ";"  'ANIO y Mes de corte*****
                    ' Format pads to six digits but does not truncate, so a value of 1000000 would
                    ' be written as seven digits.
                    strCampoArchivo &= Format(intID24, "000000") & ";"    ' Consecutivo 
                    ' Organism and institution ids get the same hyphen stripping and six-digit
                    ' padding as the file name, so a bad ParamRep value fails on the first row.
                    strCampoArchivo &= Format(CType(objParam.Item("idorganismointernacional").ToString.Replace("-", ""), Long), "000000") & ";"
                    strCampoArchivo &= Format(CType(objParam.Item("idinstitucionfinanciera").ToString.Replace("-", ""), Long), "000000") & ";"

                    ' Keeps a copy of the five header fields (type, period, consecutive, organism,
                    ' institution) before the per-operation fields are added.
                    strDatosOrigen = strCampoArchivo
                    ' Plaza is converted to Long and padded to eight digits, so 1001 becomes
                    ' 00001001. A null plaza fails the cast.
                    strCampoArchivo &= Format(CType(objDatos("plaza"), Long), "00000000") & ";" '8
                    strCampoArchivo &= objDatos("ALIAS") & ";"
                    ' Operation type and instrument are padded to two digits, so 3 becomes 03.
                    strCampoArchivo &= Format(objDatos("IDTIPOOPERACION"), "00") & ";" '39
                    strCampoArchivo &= Format(objDatos("instrumento"), "00") & ";" '39
                    strCampoArchivo &= objDatos("NOCUENTA") & ";" '20

                    ' Pattern 99 rows report montopesosF instead of monto. The mask gives at least
                    ' one integer digit, exactly two decimals and no thousands separator: 1234.5
                    ' becomes 1234.50 and 0.456 becomes 0.46. The decimal separator follows the
                    ' current culture.
                    If objDatos("idpatron") = 99 Then
                        '24 
                        strCampoArchivo &= Format(objDatos("montopesosF"), "#############0.00") & ";" '17
                    Else
                        strCampoArchivo &= Format(objDatos("monto"), "#############0.00") & ";" '17    
                    End If

                    strCampoArchivo &= objDatos("idmoneda") & ";" '3
                    ' The operation date is written as yyyyMMdd by formatting year, month and day
                    ' separately, so day 5 becomes 05. A null fecha fails in Year.
                    strCampoArchivo &= Format(Year(objDatos("fecha")), "0000") & Format(Month(objDatos("fecha")), "00") & Format(DateAndTime.Day(objDatos("fecha")), "00") & ";" '8
                    ' The detection date stays empty in this layout, while the inusuales and
                    ' preocupantes layouts fill it from fechadeteccion.
                    strCampoArchivo &= ";" ' Fecha Deteccion

                    strCampoArchivo &= objDatos("nacionalidad") & ";" '3

                    ' Any tipopersona other than 2 or 4 is written as code 2, and 2 or 4 is
                    ' written as code 1. The next block repeats the same test to choose the name
                    ' layout, so the two tests must change together.
                    If objDatos("tipopersona") <> 2 And objDatos("tipopersona") <> 4 Then
                        ' 1 Moral,2 Extranjero
                        strCampoArchivo &= "2" & ";" '1 
                    Else
                        strCampoArchivo &= "1" & ";" '1 
                    End If

                    ' For types other than 2 and 4, the whole NOMBREORAZONS goes into the first
                    ' (120) field and the three fields after it stay empty. For 2 and 4, the first
                    ' field is empty and the trimmed name, paternal surname and maternal surname
                    ' fill the next three. Either way exactly four fields are written, which keeps
                    ' later columns aligned.
                    If objDatos("tipopersona") <> 2 And objDatos("tipopersona") <> 4 Then '2 moral, 4 fideicomiso mercantil
                        strCampoArchivo &= objDatos("NOMBREORAZONS") & ";" '120 
                        strCampoArchivo &= ";" '60 
                        strCampoArchivo &= ";" '60 
                        strCampoArchivo &= ";" '60 
                    Else
                        strCampoArchivo &= ";" '120 
                        strCampoArchivo &= objDatos("NOMBREORAZONS").ToString.Trim & ";" '60 
                        strCampoArchivo &= objDatos("APaterno").ToString.Trim & ";" '60 
                        strCampoArchivo &= objDatos("AMaterno").ToString.Trim & ";" '60 
                    End If
                    strCampoArchivo &= objDatos("rfc") & ";" 'Rfc de la persona origen

                    ' A DBNull CURP becomes an empty field.
                    strCampoArchivo &= IIf(IsDBNull(objDatos("curp")), "", objDatos("curp")) & ";" '20
                    ' The birth date is optional: DBNull leaves the field empty. Otherwise
                    ' ObtenFecha formats it with the yyyymmdd pattern and the result is trimmed.
                    If IsDBNull(objDatos("fnacimiento")) Then
                        strCampoArchivo &= ";" '08
                    Else
                        strCampoArchivo &= objParamRep.ObtenFecha(CDate(objDatos("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                    End If

                    ' Street, exterior number, interior number and postal code are joined into one
                    ' field with single spaces, and the spaces remain even when a part is empty.
                    ' Street A, number 10, no interior number and CP 12345 give "A 10  12345".
                    strCampoArchivo &= objDatos("CALLE").ToString.Trim & " " & _
                                      IIf(objDatos("NUMEROEXT").ToString.Length > 0, objDatos("NUMEROEXT").ToString, "") & " " & _
                                      IIf(objDatos("NUMEROINT").ToString.Length > 0, objDatos("NUMEROINT").ToString, "") & " " & _
                                      IIf(objDatos("CP").ToString.Length > 0, objDatos("CP").ToString, "") & ";" '90

                    ' A blank or whitespace-only colonia is sent as 0 rather than as an empty
                    ' field.
                    If objDatos("colonia").ToString.Trim = "" Then
                        strCampoArchivo &= "0" & ";" '2
                    Else
                        strCampoArchivo &= objDatos("colonia").ToString.Trim & ";" '2
                    End If

                    ' The client plaza gets the same eight-digit padding as the operation plaza,
                    ' and also fails on null.
                    strCampoArchivo &= Format(CType(objDatos("PLAZACLI"), Long), "00000000") & ";" '8                    
                    strCampoArchivo &= objDatos("telefono") & ";" '60
                    strCampoArchivo &= objDatos("IDACTIVIDADECONOMICA") & ";" '07                    
                    ' The remaining destination and complementary fields are sent empty. Each
                    ' semicolon is one field, so adding or removing one shifts every column after
                    ' it.
                    strCampoArchivo &= ";" '08
                    strCampoArchivo &= ";" ' Municipio de la Persona Destino
                    strCampoArchivo &= ";" ' Estado de la Persona Destino                    
                    strCampoArchivo &= ";" ' Pais de la Persona Destino
                    strCampoArchivo &= ";" ' Tipo de Producto Destino
                    strCampoArchivo &= ";" ' Numero de Producto Destino

                    strCampoArchivo &= ";" ' Cuenta CLABE Destino
                    strCampoArchivo &= ";" ' Fecha Apertura Producto Destino
                    strCampoArchivo &= ";" ' Modalidad de Apertura
                    strCampoArchivo &= ";"
                    strCampoArchivo &= ";"
                    strCampoArchivo &= ";"

                    ' Keeps the complete line before it is upper-cased.
                    strCampos_Alerta = strCampoArchivo

                    ' The whole line, names and free text included, is upper-cased when written.
                    objSW.WriteLine(strCampoArchivo.ToUpper)

                    intID24 = intID24 + 1

                    Dim sqlTRR As String = ""
                    ' After the line is written, the matching transaccionreporte row (same
                    ' transaction, pattern, alarm type and product) gets idestatusalarma 5. The
                    ' update follows the write, so if it fails, the line stays in the file, later
                    ' rows are neither written nor updated, and the outer Catch reports the error.
                    ' Key values are trimmed and concatenated into the SQL text.
                    sqlTRR = "UPDATE transaccionreporte SET " & _
                             "idestatusalarma = 5 where " & _
                             "idtransaccion = " & objDatos("idtransaccion").ToString.Trim & " " & _
                             "and idpatron = " & objDatos("idpatron").ToString.Trim & " " & _
                             "and idtipoalarma = " & objDatos("IDTIPOALARMA").ToString.Trim & " " & _
                             "and idproducto = " & objDatos("idproducto").ToString.Trim

                    ' A new clsComplejo is created for each row and runs the update through
                    ' sbInserta.
                    Dim objTR As clsComplejo = New clsComplejo
                    objTR.sbInserta(sqlTRR)

                Next

            End If

            ' Closing flushes the writer and releases the file before the success message and the
            ' audit entry.
            objSW.Close()

            MsgBox("El archivo " & strCopiarEn & " se creó satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)

            'Grabar a la bitacora Auditoria RT
            Dim msg As String = "Reporte de relevantes SITI, periodo del " & fInicio.Date & " al " & fFinal.Date
            ' The audit entry carries the current user from clsVaribles.varUsuario and the codes
            ' 116 and 1, which every audit call in this class passes.
            objUtils.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)

        Catch ex As Exception
            ' Any failure after the file opens ends here, whether a query, cast or update error.
            ' The user sees ex.Message and an audit entry records it. The writer is closed when
            ' the target file exists, so the partly written file is flushed and released.
            MessageBox.Show("Error en la generación del reporte relevantes " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Relevantes: error al generar reporte " & ex.Message)
            If System.IO.File.Exists(strCopiarEn) Then
                objSW.Close()
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes a type 1 file into rutainusuales from direct per-product queries instead of the
    ''' stored procedure. For each active product it selects that product's operations with
    ''' id_alarma 4 in the period, grouped so monto is summed per date, client, account and
    ''' descriptive columns. It runs no status update and writes no audit entry on success. The name
    ''' uses today's date (yyMMdd) rather than the period, so runs on the same day replace each
    ''' other.
    ''' </summary>
    Public Sub ReporteRelevantesFrac(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim rutaGuarda As String = Nothing
        Dim objEscritura As Stream = Nothing
        Dim objSW As StreamWriter = Nothing
        Dim strCopiarEn As String = Nothing
        Dim strNombreArchivo As String = Nothing
        Dim strSql As String = ""

        Dim objParam As DataRow
        Dim objParamRep As clsComplejo = New clsComplejo
        Dim strCampos As String = ""

        Dim rs24Datos As DataRow

        Dim rsSuc As DataRow

        Dim objSuc As clsComplejo
        Dim intID24 As Long

        Try
            objParamRep.fdtDataSet("SELECT * FROM ParamRep")
            If objParamRep.ds.Tables(0).Rows.Count <> 0 Then
                objParam = objParamRep.ds.Tables(0).Rows(0)

                ' Here the institution id comes from id_institucionfin as text, left-padded with
                ' zeros to six characters, with no hyphen stripping or numeric conversion.
                strNombreArchivo = "1" & objParamRep.ds.Tables(0).Rows(0).Item("id_institucionfin").ToString.PadLeft(6, "0") & Format(Date.Today, "yyMMdd") & ".002"
                strCopiarEn = objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales") & "\" & strNombreArchivo
                'Guarda los datos en el SubDirectorio Seleccionado por el Usuario 
                If Not System.IO.Directory.Exists(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                    System.IO.Directory.CreateDirectory(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales"))
                End If
                If System.IO.File.Exists(strCopiarEn) Then
                    System.IO.File.Delete(strCopiarEn)
                End If
                objEscritura = File.Create(strCopiarEn)
            End If

            ' As in ReporteRelevantes, a missing ParamRep row leaves objEscritura Nothing, so this
            ' constructor throws into the Catch.
            objSW = New StreamWriter(objEscritura, System.Text.Encoding.Default)
            ' Each active product supplies a table name and an id.
            strSql = "SELECT producto,idproducto FROM cat_PRODUCTO WHERE activo = 1"
            objSuc = New clsComplejo
            objSuc.fdtDataSet(strSql)

            If objSuc.ds.Tables(0).Rows.Count <> 0 Then
                For i = 0 To objSuc.ds.Tables(0).Rows.Count - 1
                    rsSuc = objSuc.ds.Tables(0).Rows(i)
                    strSql = "SELECT suc.id_plaza Plaza,prod.id_sucursal sucursal,prod.id_tipooperacion tipooperacion,"
                    strSql = strSql & "  prod.id_insmonetario Instrumento,prod.no_cuenta cuenta,sum(prod.monto) monto ,prod.idmoneda,prod.fecha,"
                    strSql = strSql & "  Cat_p_ISO as nacionalidad,"
                    strSql = strSql & "cli.tipopersona, cli.telefono, cli.colonia, cli.clientenom, cli.apaterno, cli.amaterno, cli.rfc, cli.curp, "
                    strSql = strSql & "    cli.domicilio,ISNULL(trans.nota,'Sin Notas') nota, isnull(cli.id_actividad,'0000000') id_actividad,"
                    strSql = strSql & "    ISNULL(trans.razon,'Sin Razon') razon"
                    ' The product name is concatenated into FROM as a table name, so every active
                    ' product must name an existing table with the no_cuenta, monto, fecha and
                    ' other columns this query uses.
                    strSql = strSql & "   FROM " & rsSuc("producto") & " Prod, TransaccionReporte Trans, sucursal suc,cliente cli,cuenta ct, cat_pais"
                    strSql = strSql & "    WHERE trans.idproducto =  " & rsSuc("idproducto")
                    strSql = strSql & "     AND trans.id_alarma = 4 "
                    strSql = strSql & "      AND prod.idtransaccion = trans.idtransaccion "
                    strSql = strSql & "       AND prod.id_sucursal = suc.id_sucursal "
                    strSql = strSql & "       AND prod.no_cuenta = ct.no_cuenta "
                    strSql = strSql & "      AND ct.idcliente = cli.idcliente "
                    strSql = strSql & " AND cli.idpaisnacionalidad = cat_pais.idpais "
                    ' The period bounds are ObtenFecha results with the YYYYMMDD pattern,
                    ' converted by SQL Server style 112, the yyyymmdd form. BETWEEN includes both
                    ' end dates.
                    strSql = strSql & "       AND prod.fecha BETWEEN convert(datetime,'" & objParamRep.ObtenFecha(fInicio, "YYYYMMDD") & "',112) AND convert(datetime,'" & objParamRep.ObtenFecha(fFinal, "YYYYMMDD") & "' ,112) "
                    ' The grouping merges operations that share date, client, account, branch,
                    ' operation type, instrument and currency into one line with summed monto.
                    ' Because nota and razon are also grouped, different notes keep operations on
                    ' separate lines.
                    strSql = strSql & " GROUP BY [prod].Fecha,[ct].idcliente,[prod].No_Cuenta,suc.id_plaza,prod.id_sucursal,prod.id_tipooperacion,"
                    strSql = strSql & " prod.id_insmonetario,prod.idmoneda,cli.nacionalidad,cli.tipopersona,cli.telefono,cli.colonia,cli.clientenom,"
                    strSql = strSql & " cli.apaterno, cli.amaterno, cli.rfc,cli.curp, cli.domicilio,trans.nota,cli.id_actividad,trans.razon"
                    Cursor.Current = Cursors.WaitCursor
                    Dim objdata As clsComplejo = New clsComplejo
                    Dim strRenglon As New System.Text.StringBuilder

                    objdata.fdtDataSet(strSql)

                    If objdata.ds.Tables(0).Rows.Count <> 0 Then
                        For j = 0 To objdata.ds.Tables(0).Rows.Count - 1
                            rs24Datos = objdata.ds.Tables(0).Rows(j)
                            ' The counter starts at the Long default of 0 and is never reset
                            ' between products, so numbering runs through the whole file starting
                            ' at 1.
                            intID24 = intID24 + 1
                            With strRenglon
                                strRenglon = New System.Text.StringBuilder
                                .Append("1;" & Year(Date.Now) & Month(Date.Now) & ";" & intID24 & ";" & objParam("id_organismo") & ";") '10
                                .Append(objParam("id_institucionFin") & ";" & rs24Datos("plaza") & ";")
                                ' Branch 0 is replaced by the literal 01. Any other branch id is
                                ' used as returned.
                                If rs24Datos("sucursal") = 0 Then
                                    .Append("01" & ";") '
                                Else
                                    .Append(rs24Datos("sucursal") & ";") '
                                End If
                                ' PadLeft brings one-digit codes to two characters, so 5 becomes
                                ' 05. Longer values pass unchanged.
                                .Append(rs24Datos("tipooperacion").ToString.PadLeft(2, "0") & ";")
                                .Append(rs24Datos("instrumento").ToString.PadLeft(2, "0") & ";")
                                .Append(rs24Datos("cuenta") & ";")
                                .Append(Format(rs24Datos("monto"), "##############0.00") & ";")
                                .Append(rs24Datos("idmoneda") & ";")
                                ' Both this date field and the next one are filled from the same
                                ' fecha value, each as yyyyMMdd.
                                .Append(Format(Year(rs24Datos("fecha")), "0000") & Format(Month(rs24Datos("fecha")), "00") & Format(DateAndTime.Day(rs24Datos("fecha")), "00") & ";")
                                .Append(Format(Year(rs24Datos("fecha")), "0000") & Format(Month(rs24Datos("fecha")), "00") & Format(DateAndTime.Day(rs24Datos("fecha")), "00") & ";")
                                .Append(rs24Datos("nacionalidad") & ";")
                                .Append(rs24Datos("tipopersona") & ";")
                                ' Type 2 puts clientenom in the first name field followed by three
                                ' empty fields. Every other type gets an empty first field and
                                ' then the trimmed name and both surnames, so both branches
                                ' produce four fields.
                                If rs24Datos("tipopersona") = 2 Then ' 1 Moral
                                    .Append(rs24Datos("clientenom") & ";;;")
                                Else
                                    .Append(";" & _
                                    rs24Datos("clienteNom").ToString.Trim & ";" & _
                                    rs24Datos("APaterno").ToString.Trim & ";" & _
                                    rs24Datos("AMaterno").ToString.Trim & ";")
                                End If
                                .Append(rs24Datos("rfc") & ";")
                                ' Reemplaza_DBNULL turns a null CURP into an empty string before
                                ' the separator is added.
                                .Append(Reemplaza_DBNULL(rs24Datos("curp"), "") & ";")
                                .Append(";")
                                .Append(rs24Datos("domicilio").ToString.Trim & ";")
                                .Append(rs24Datos("colonia").ToString.Trim & ";")
                                .Append(rs24Datos("plaza") & ";")
                                .Append(rs24Datos("telefono") & ";")
                                .Append(rs24Datos("id_actividad") & ";")
                                ' Five empty fields, the fixed 00, then five more empty fields
                                ' come before nota and razon. The query replaces null values of
                                ' those two with 'Sin Notas' and 'Sin Razon'.
                                .Append(";;;;;")
                                .Append("00;")
                                .Append(";")
                                .Append(";")
                                .Append(";")
                                .Append(";")
                                .Append(";")
                                .Append(rs24Datos("nota") & ";")
                                .Append(rs24Datos("razon") & ";")


                            End With

                            objSW.WriteLine(strRenglon.ToString.ToUpper)
                        Next

                    End If
                Next
            End If
            ' Closes the file. Unlike the other routines, this one shows no success message and
            ' writes no audit entry.
            objSW.Close()

        Catch ex As Exception
            ' Errors are shown and audited as in ReporteRelevantes, and the writer is closed when
            ' the target file exists.
            MessageBox.Show("Error en la Generacion Reporte Relevantes " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Relevantes: Error al generar Reporte " & ex.Message)
            If System.IO.File.Exists(strCopiarEn) Then
                objSW.Close()
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes the type 2 file into rutainusuales from the inusuales stored procedure, passing b24H
    ''' as a third argument of 1 or 0. Rows flagged B_ESPERSONAREL become related-person lines: they
    ''' reuse the consecutive of the operation line before them and carry their own two-digit
    ''' counter. After each line, transaccionreporte and OperacionesSinTran are both set to status
    ''' 5. The writer uses StreamWriter's default encoding.
    ''' </summary>
    Public Sub ReporteInusuales(ByVal fInicio As Date, ByVal fFinal As Date, ByVal b24H As Boolean)
        Dim objP24 As clsComplejo = New clsComplejo
        Dim strSQL As String
        Dim rsProducto As DataRow
        Dim rsParam As DataRow

        Dim objParam As clsComplejo = New clsComplejo
        Dim objFS As System.IO.FileStream
        Dim objSW As StreamWriter
        Dim strNombreArchivo As String
        Dim objI24 As clsComplejo = New clsComplejo
        Dim objI24Data As DataRow
        Dim strCampoArchivo As String
        Dim strCampoAlerta As String
        Dim intID24 As Long

        Dim objUtils As ClassMyUtils = New ClassMyUtils
        Dim objReporte As clsComplejo = New clsComplejo
        Dim strCampoTemp As String


        ' esPrefectura is True while the current row is an operation row, and contadorPrefectura
        ' counts the related-person rows since the last operation row. Together they drive the
        ' numbering in the loop.
        Dim esPrefectura As Boolean = True
        Dim contadorPrefectura As Integer = 0


        Try


            objParam.fdtDataSet("SELECT * FROM ParamRep")
            If objParam.ds.Tables(0).Rows.Count <> 0 Then
                rsParam = objParam.ds.Tables(0).Rows(0)
                ' The name is 2, the six-digit institution id with hyphens removed, then the last
                ' two year digits and the padded month and day of fFinal, then .002. Id 12-345
                ' gives 2012345 followed by six date digits.
                strNombreArchivo = "2" & Format(CType(rsParam("idinstitucionFinanciera").ToString.Replace("-", ""), Long), "000000") & Right(Year(fFinal), 2) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ".002"
                strCampoTemp = objParam.ds.Tables(0).Rows(0).Item("rutainusuales") & "\" & strNombreArchivo

                Try
                    If Not System.IO.Directory.Exists(objParam.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                        System.IO.Directory.CreateDirectory(objParam.ds.Tables(0).Rows(0).Item("rutainusuales"))
                    End If
                    If System.IO.File.Exists(strCampoTemp) Then
                        System.IO.File.Delete(strCampoTemp)
                    End If

                    ' The file was just deleted, so OpenOrCreate creates a new empty file. The
                    ' writer then uses UTF-8, not the ANSI encoding of the relevantes files.
                    objFS = New FileStream(strCampoTemp, IO.FileMode.OpenOrCreate, FileAccess.Write)
                    objSW = New StreamWriter(objFS)
                Catch ex2 As Exception
                    MsgBox("Hubo un problema al intentar crear el archivo " & strCampoTemp & " verifique o cambie el subdirectorio en la opción de parametros.", MsgBoxStyle.Information, Application.ProductName)
                    Return
                End Try

                intID24 = 1
                ' The stored procedure is called only when at least one active product exists.
                strSQL = "SELECT producto,idproducto FROM cat_PRODUCTO WHERE activo = 1 "

                objP24 = New clsComplejo
                objP24.fdtDataSet(strSQL)

                If objP24.ds.Tables(0).Rows.Count <> 0 Then
                    rsProducto = objP24.ds.Tables(0).Rows(0)
                    strSQL = ""

                    ' The dates go in as yyyyMMdd text and b24H as the literal 1 or 0.
                    strSQL = "sp_ReportesCNBV_INUSUALES '" & fInicio.ToString("yyyyMMdd") & "','" & fFinal.ToString("yyyyMMdd") & "'," & IIf(b24H, "1", "0")

                    objI24 = New clsComplejo
                    objI24.fdtDataSet(strSQL)

                    If objI24.ds.Tables(0).Rows.Count <> 0 Then

                        ' Resetting to 0 overrides the 1 set above, so the first operation line
                        ' becomes 000001 after the increment below.
                        intID24 = 0
                        contadorPrefectura = 0

                        For i As Integer = 0 To objI24.ds.Tables(0).Rows.Count - 1
                            objI24Data = objI24.ds.Tables(0).Rows(i)

                            ' An operation row resets the related counter and advances intID24. A
                            ' related row does not advance it, so it shares the number of the
                            ' operation row before it. For rows operation, related, related,
                            ' operation, intID24 goes 1, 1, 1, 2 and the related rows get counters
                            ' 01 and 02. A leading related row raises intID24 from 0 to 1, so no
                            ' line carries 000000. The flag is compared as the text True, which is
                            ' how a Boolean column prints.
                            If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                esPrefectura = False
                                If intID24 = 0 Then
                                    intID24 = 1
                                End If
                            Else
                                contadorPrefectura = 0
                                esPrefectura = True
                            End If

                            If esPrefectura = True Then
                                intID24 = intID24 + 1
                            End If

                            strCampoArchivo = ""
                            strCampoAlerta = ""

                            strCampoArchivo &= "2" & ";" '1

                            ' The report date here is the full yyyyMMdd of fFinal, eight
                            ' characters, while the relevantes layout writes six-character yyyyMM.
                            strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ";"

                            strCampoArchivo &= Format(intID24, "000000") & ";" '6

                            strCampoArchivo &= Format(CType(rsParam.Item("idorganismointernacional").ToString.Replace("-", ""), Long), "000000") & ";" '8
                            strCampoArchivo &= Format(CType(rsParam.Item("idinstitucionFinanciera").ToString.Replace("-", ""), Long), "000000") & ";" '8

                            strCampoAlerta = strCampoArchivo

                            If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                ' A related-person line leaves the 28 operation and person fields
                                ' empty, so its own data lands in the later columns. Those are the
                                ' counter, related account, CLAVECNBVREL and the three name parts.
                                strCampoArchivo &= ";;;;;;;;;;;;;;;;;;;;;;;;;;;;" '28
                                contadorPrefectura = contadorPrefectura + 1

                                ' The counter restarts at every operation row, so the related rows
                                ' after one operation are numbered 01, 02 and so on.
                                strCampoArchivo &= Format(contadorPrefectura, "00") & ";"
                                strCampoArchivo &= objI24Data.Item("NOCUENTAREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("CLAVECNBVREL").ToString & ";"
                                strCampoArchivo &= objI24Data.Item("NOMBREREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("PATERNOREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("MATERNOREL").ToString & ";" '18

                            Else

                                ' Operation lines follow the same field rules as ReporteRelevantes
                                ' (plaza padding, pattern-99 amount, person code, name layout,
                                ' address joining, colonia 0). The differences are that the
                                ' detection date is filled and the tail carries nota and razon.
                                strCampoArchivo &= Format(CType(objI24Data("plaza"), Long), "00000000") & ";" '8
                                strCampoArchivo &= objI24Data("ALIAS") & ";"
                                strCampoArchivo &= Format(objI24Data("IDTIPOOPERACION"), "00") & ";" '39
                                strCampoArchivo &= Format(objI24Data("instrumento"), "00") & ";" '39
                                strCampoArchivo &= objI24Data("NOCUENTA") & ";" '20

                                If objI24Data("idpatron") = 99 Then
                                    '24 
                                    strCampoArchivo &= Format(objI24Data("montopesosF"), "#############0.00") & ";" '17
                                Else
                                    strCampoArchivo &= Format(objI24Data("monto"), "#############0.00") & ";" '17    
                                End If

                                strCampoArchivo &= objI24Data("idmoneda") & ";" '3
                                strCampoArchivo &= Format(Year(objI24Data("fecha")), "0000") & Format(Month(objI24Data("fecha")), "00") & Format(DateAndTime.Day(objI24Data("fecha")), "00") & ";" '8
                                ' fechadeteccion must hold a date for operation rows. A null value
                                ' fails in Year and sends the run to the Catch.
                                strCampoArchivo &= Format(Year(objI24Data("fechadeteccion")), "0000") & Format(Month(objI24Data("fechadeteccion")), "00") & Format(DateAndTime.Day(objI24Data("fechadeteccion")), "00") & ";" '8
                                strCampoArchivo &= objI24Data("nacionalidad") & ";" '3

                                If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                    ' 1 Moral,2 Extranjero
                                    strCampoArchivo &= "2" & ";" '1 
                                Else
                                    strCampoArchivo &= "1" & ";" '1 
                                End If

                                If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                    strCampoArchivo &= objI24Data("NOMBREORAZONS") & ";" '120 
                                    strCampoArchivo &= ";" '60 
                                    strCampoArchivo &= ";" '60 
                                    strCampoArchivo &= ";" '60 
                                Else
                                    strCampoArchivo &= ";" '120 
                                    strCampoArchivo &= objI24Data("NOMBREORAZONS").ToString.Trim & ";" '60 
                                    strCampoArchivo &= objI24Data("APaterno").ToString.Trim & ";" '60 
                                    strCampoArchivo &= objI24Data("AMaterno").ToString.Trim & ";" '60 
                                End If

                                strCampoArchivo &= objI24Data("rfc") & ";" 'Rfc de la persona origen
                                strCampoArchivo &= IIf(IsDBNull(objI24Data("curp")), "", objI24Data("curp")) & ";" '20

                                If IsDBNull(objI24Data("fnacimiento")) Then
                                    strCampoArchivo &= ";" '08
                                Else
                                    ' The birth date is formatted through objI24, the same helper
                                    ' that holds the result rows.
                                    strCampoArchivo &= objI24.ObtenFecha(CDate(objI24Data("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                                End If

                                strCampoArchivo &= objI24Data("CALLE").ToString.Trim & " " & _
                                                  IIf(objI24Data("NUMEROEXT").ToString.Length > 0, objI24Data("NUMEROEXT").ToString, "") & " " & _
                                                  IIf(objI24Data("NUMEROINT").ToString.Length > 0, objI24Data("NUMEROINT").ToString, "") & " " & _
                                                  IIf(objI24Data("CP").ToString.Length > 0, objI24Data("CP").ToString, "") & ";" '90

                                If objI24Data("colonia").ToString.Trim = "" Then
                                    strCampoArchivo &= "0" & ";" '2
                                Else
                                    strCampoArchivo &= objI24Data("colonia").ToString.Trim & ";" '2
                                End If

                                strCampoArchivo &= Format(CType(objI24Data("PLAZACLI"), Long), "00000000") & ";" '8                    
                                strCampoArchivo &= objI24Data("telefono") & ";" '60
                                strCampoArchivo &= objI24Data("IDACTIVIDADECONOMICA") & ";" '07            
                                strCampoArchivo &= ";" '08
                                strCampoArchivo &= ";" ' Municipio de la Persona Destino
                                strCampoArchivo &= ";" ' Estado de la Persona Destino                    
                                strCampoArchivo &= ";" ' Pais de la Persona Destino
                                strCampoArchivo &= ";" ' Tipo de Producto Destino

                                ' After the four empty destination fields comes the fixed 00, then
                                ' five empty fields before the note.
                                strCampoArchivo &= "00;"

                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"

                                ' Semicolons inside nota and razon are replaced by spaces, so free
                                ' text cannot create extra columns. razon, unlike nota, is checked
                                ' for DBNull before use. No separator follows razon, so it is the
                                ' last field and may be empty.
                                If objI24Data("nota") <> "" Then
                                    strCampoArchivo &= objI24Data("nota").replace(";", " ") & ";" '256
                                Else
                                    strCampoArchivo &= ";"
                                End If
                                If Not IsDBNull(objI24Data("razon")) Then
                                    If objI24Data("razon") <> "" Then

                                        strCampoArchivo &= objI24Data("razon").replace(";", " ")
                                    Else

                                        strCampoArchivo &= "" '256
                                    End If
                                Else
                                    strCampoArchivo &= "" '256
                                End If
                            End If
                            ' The line is upper-cased as a whole before writing; the update
                            ' statements use the raw row values.
                            objSW.WriteLine(strCampoArchivo.ToUpper)

                            Dim sqlTRR As String = ""
                            Dim objTR As clsComplejo = New clsComplejo

                            ' Status 5 goes to transaccionreporte.idestatusalarma, keyed by
                            ' idtipoalarma. It also goes to
                            ' OperacionesSinTran.idestatustransaccion, keyed by idalarma, with the
                            ' row's idtransaccion matched against idSinTransaccion. Both
                            ' statements run for every row, related-person rows included, through
                            ' one objTR created per row.
                            sqlTRR = "UPDATE transaccionreporte SET " & _
                                     "idestatusalarma = 5 where " & _
                                     "idtransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idtipoalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objTR.sbInserta(sqlTRR)

                            sqlTRR = "UPDATE OperacionesSinTran SET " & _
                                     "idestatustransaccion = 5 where " & _
                                     "idSinTransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objTR.sbInserta(sqlTRR)

                        Next

                    End If

                End If
            End If
            ' This point is also reached when no product or no procedure row exists, so an empty
            ' file is still reported as created and audited.
            objSW.Close()

            MsgBox("El archivo " & strCampoTemp & " se creó satisfactoriamente. ", MsgBoxStyle.Information, Application.ProductName)
            'Grabar a la bitacora Auditoria RT
            Dim msg As String = "Reporte de inusuales SITI, periodo del " & fInicio.Date & " al " & fFinal.Date
            objUtils.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)

        Catch ex As Exception
            ' The message, the audit entry and the conditional close follow the same pattern as
            ' the relevantes routine.
            MessageBox.Show("Error en la generación del reporte inusuales " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Inusuales: error al generar reporte " & ex.Message)
            If System.IO.File.Exists(strCampoTemp) Then
                objSW.Close()
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes the type 3 file into rutapreocupantes from the preocupantes stored procedure. It uses
    ''' the same numbering, related-person lines, field layout and status-5 updates as
    ''' ReporteInusuales. The procedure takes only the two dates, as yyyy/MM/dd with
    ''' InvariantCulture. The updates run through objI24, the helper that also holds the result
    ''' rows.
    ''' </summary>
    Public Sub ReportePre(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim objP24 As clsComplejo = New clsComplejo
        Dim strSQL As String
        Dim rsProducto As DataRow
        Dim rsParam As DataRow

        Dim objParam As clsComplejo = New clsComplejo
        Dim objFS As System.IO.FileStream
        Dim objSW As StreamWriter
        Dim strNombreArchivo As String

        Dim objI24 As clsComplejo = New clsComplejo
        Dim objI24Data As DataRow
        Dim strCampoArchivo As String
        Dim strCampoAlerta As String
        Dim intID24 As Long

        Dim strCampoTemp As String
        Dim objReporte As clsComplejo = New clsComplejo


        ' These work as in ReporteInusuales: the flag marks operation rows, and the counter
        ' numbers related rows after each operation row.
        Dim esPrefectura As Boolean = True
        Dim contadorPrefectura As Integer = 0


        Try


            objParam.fdtDataSet("SELECT * FROM ParamRep")
            If objParam.ds.Tables(0).Rows.Count <> 0 Then
                rsParam = objParam.ds.Tables(0).Rows(0)
                ' The name starts with 3 followed by the hyphen-stripped, six-digit institution
                ' id.
                strNombreArchivo = "3" & Format(CType(rsParam("idinstitucionFinanciera").ToString.Replace("-", ""), Long), "000000") & Right(Year(Date.Now), 2) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(Date.Now), "00") & ".002"
                strCampoTemp = objParam.ds.Tables(0).Rows(0).Item("rutapreocupantes") & "\" & strNombreArchivo

                Try
                    If Not System.IO.Directory.Exists(objParam.ds.Tables(0).Rows(0).Item("rutapreocupantes")) Then
                        System.IO.Directory.CreateDirectory(objParam.ds.Tables(0).Rows(0).Item("rutapreocupantes"))
                    End If
                    If System.IO.File.Exists(strCampoTemp) Then
                        System.IO.File.Delete(strCampoTemp)
                    End If

                    ' The file was just deleted, so this creates a new empty file written with
                    ' StreamWriter's default UTF-8 encoding.
                    objFS = New FileStream(strCampoTemp, IO.FileMode.OpenOrCreate, FileAccess.Write)
                    objSW = New StreamWriter(objFS)
                Catch ex2 As Exception
                    MsgBox("Hubo un problema al intentar crear el archivo " & strCampoTemp & " verifique o cambie el subdirectorio en la opción de parametros.", MsgBoxStyle.Information, Application.ProductName)
                    Return
                End Try

                intID24 = 1
                strSQL = "SELECT case producto when 'Daños' then 'Danos' else  producto end as producto,idproducto FROM cat_PRODUCTO WHERE activo = 1 "

                objP24 = New clsComplejo
                objP24.fdtDataSet(strSQL)

                ' The procedure runs only when at least one active product exists.
                If objP24.ds.Tables(0).Rows.Count <> 0 Then
                    Dim i As Integer = 0
                    rsProducto = objP24.ds.Tables(0).Rows(i)
                    strSQL = "sp_ReportesCNBV_PREOCUPANTES '" & fInicio.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "','" & fFinal.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"

                    objI24 = New clsComplejo
                    objI24.fdtDataSet(strSQL)

                    If objI24.ds.Tables(0).Rows.Count <> 0 Then
                        ' Numbering starts at 0, so the first operation row becomes 000001, and a
                        ' leading related row is raised to 1.
                        intID24 = 0
                        contadorPrefectura = 0

                        For xA As Integer = 0 To objI24.ds.Tables(0).Rows.Count - 1
                            objI24Data = objI24.ds.Tables(0).Rows(xA)
                            ' Same rule as ReporteInusuales: operation rows advance intID24 and
                            ' reset contadorPrefectura, and related rows keep the current number.
                            If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                esPrefectura = False
                                If intID24 = 0 Then
                                    intID24 = 1
                                End If
                            Else
                                contadorPrefectura = 0
                                esPrefectura = True
                            End If

                            If esPrefectura = True Then
                                intID24 = intID24 + 1
                            End If

                            strCampoArchivo = ""
                            strCampoAlerta = ""

                            strCampoArchivo &= "3" & ";" '1
                            ' The report date is yyyyMMdd of fFinal, followed by the six-digit
                            ' consecutive and the two ids.
                            strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ";"
                            strCampoArchivo &= Format(intID24, "000000") & ";" '6
                            strCampoArchivo &= Format(CType(rsParam.Item("idorganismointernacional").ToString.Replace("-", ""), Long), "000000") & ";" '8
                            strCampoArchivo &= Format(CType(rsParam.Item("idinstitucionfinanciera").ToString.Replace("-", ""), Long), "000000") & ";" '8

                            strCampoAlerta = strCampoArchivo

                            If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                ' The 28 empty fields put the related-person data in the same
                                ' columns as in the inusuales file.
                                strCampoArchivo &= ";;;;;;;;;;;;;;;;;;;;;;;;;;;;" '28
                                contadorPrefectura = contadorPrefectura + 1
                                strCampoArchivo &= Format(contadorPrefectura, "00") & ";"
                                strCampoArchivo &= objI24Data.Item("NOCUENTAREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("CLAVECNBVREL").ToString & ";"
                                strCampoArchivo &= objI24Data.Item("NOMBREREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("PATERNOREL").ToString & ";" '18
                                strCampoArchivo &= objI24Data.Item("MATERNOREL").ToString & ";" '18
                            Else

                                strCampoArchivo &= Format(CType(objI24Data("plaza"), Long), "00000000") & ";" '8
                                strCampoArchivo &= objI24Data("ALIAS") & ";"
                                strCampoArchivo &= Format(objI24Data("IDTIPOOPERACION"), "00") & ";" '39
                                strCampoArchivo &= Format(objI24Data("instrumento"), "00") & ";" '39
                                strCampoArchivo &= objI24Data("NOCUENTA") & ";" '20

                                ' Pattern 99 selects montopesosF over monto, formatted with two
                                ' decimals and no grouping.
                                If objI24Data("idpatron") = 99 Then
                                    '24 
                                    strCampoArchivo &= Format(objI24Data("montopesosF"), "#############0.00") & ";" '17
                                Else
                                    strCampoArchivo &= Format(objI24Data("monto"), "#############0.00") & ";" '17    
                                End If

                                strCampoArchivo &= objI24Data("idmoneda") & ";" '3
                                strCampoArchivo &= Format(Year(objI24Data("fecha")), "0000") & Format(Month(objI24Data("fecha")), "00") & Format(DateAndTime.Day(objI24Data("fecha")), "00") & ";" '8
                                ' Operation rows need a non-null fechadeteccion, because Year
                                ' fails on DBNull.
                                strCampoArchivo &= Format(Year(objI24Data("fechadeteccion")), "0000") & Format(Month(objI24Data("fechadeteccion")), "00") & Format(DateAndTime.Day(objI24Data("fechadeteccion")), "00") & ";" '8
                                strCampoArchivo &= objI24Data("nacionalidad") & ";" '3

                                If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                    ' 1 Moral,2 Extranjero
                                    strCampoArchivo &= "2" & ";" '1 
                                Else
                                    strCampoArchivo &= "1" & ";" '1 
                                End If

                                If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                    strCampoArchivo &= objI24Data("NOMBREORAZONS") & ";" '120 
                                    strCampoArchivo &= ";" '60 
                                    strCampoArchivo &= ";" '60 
                                    strCampoArchivo &= ";" '60 
                                Else
                                    strCampoArchivo &= ";" '120 
                                    strCampoArchivo &= objI24Data("NOMBREORAZONS").ToString.Trim & ";" '60 
                                    strCampoArchivo &= objI24Data("APaterno").ToString.Trim & ";" '60 
                                    strCampoArchivo &= objI24Data("AMaterno").ToString.Trim & ";" '60 
                                End If

                                strCampoArchivo &= objI24Data("rfc") & ";" 'Rfc de la persona origen


                                ' A null CURP becomes an empty field, and a null birth date leaves
                                ' its field empty.
                                strCampoArchivo &= IIf(IsDBNull(objI24Data("curp")), "", objI24Data("curp")) & ";" '20

                                If IsDBNull(objI24Data("fnacimiento")) Then
                                    strCampoArchivo &= ";" '08
                                Else
                                    strCampoArchivo &= objI24.ObtenFecha(CDate(objI24Data("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                                End If

                                strCampoArchivo &= objI24Data("CALLE").ToString.Trim & " " & _
                                                  IIf(objI24Data("NUMEROEXT").ToString.Length > 0, objI24Data("NUMEROEXT").ToString, "") & " " & _
                                                  IIf(objI24Data("NUMEROINT").ToString.Length > 0, objI24Data("NUMEROINT").ToString, "") & " " & _
                                                  IIf(objI24Data("CP").ToString.Length > 0, objI24Data("CP").ToString, "") & ";" '90
                                If objI24Data("colonia").ToString.Trim = "" Then
                                    strCampoArchivo &= "0" & ";" '2
                                Else
                                    strCampoArchivo &= objI24Data("colonia").ToString.Trim & ";" '2
                                End If

                                strCampoArchivo &= Format(CType(objI24Data("PLAZACLI"), Long), "00000000") & ";" '8                    
                                strCampoArchivo &= objI24Data("telefono") & ";" '60
                                strCampoArchivo &= objI24Data("IDACTIVIDADECONOMICA") & ";" '07            
                                strCampoArchivo &= ";" '08
                                strCampoArchivo &= ";" ' Municipio de la Persona Destino
                                strCampoArchivo &= ";" ' Estado de la Persona Destino                    
                                strCampoArchivo &= ";" ' Pais de la Persona Destino
                                strCampoArchivo &= ";" ' Tipo de Producto Destino

                                strCampoArchivo &= "00;"

                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                strCampoArchivo &= ";"
                                ' Semicolons inside nota and razon become spaces, and razon ends
                                ' the line without a trailing separator.
                                If objI24Data("nota") <> "" Then
                                    strCampoArchivo &= objI24Data("nota").replace(";", " ") & ";" '256

                                Else

                                    strCampoArchivo &= ";"
                                End If
                                If Not IsDBNull(objI24Data("razon")) Then
                                    If objI24Data("razon") <> "" Then

                                        strCampoArchivo &= objI24Data("razon").replace(";", " ") '256
                                    Else

                                        strCampoArchivo &= "" '256
                                    End If
                                Else
                                    strCampoArchivo &= "" '256
                                End If
                            End If
                            objSW.WriteLine(strCampoArchivo.ToUpper)

                            Dim sqlTRR As String = ""

                            ' Both status updates run for every row through objI24, keyed as in
                            ' ReporteInusuales.
                            sqlTRR = "UPDATE transaccionreporte SET " & _
                                     "idestatusalarma = 5 where " & _
                                     "idtransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idtipoalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objI24.sbInserta(sqlTRR)

                            sqlTRR = "UPDATE OperacionesSinTran SET " & _
                                     "idestatustransaccion = 5 where " & _
                                     "idSinTransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objI24.sbInserta(sqlTRR)

                        Next

                    End If

                End If

            End If
            ' The file is closed before the message and audit; an empty result still yields an
            ' empty, reported file.
            objSW.Close()

            MsgBox("El archivo " & strCampoTemp & " se creó satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)
            Dim objLog As ClassMyUtils = New ClassMyUtils
            'Grabar a la bitacora Auditoria RT
            Dim msg As String = "Reporte de preocupantes SITI, periodo del " & fInicio.Date & " al " & fFinal.Date
            objLog.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)

        Catch ex As Exception
            ' Failures are shown, audited with the preocupantes text, and the writer is closed
            ' when the file exists.
            MessageBox.Show("Error generación reporte preocupantes " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Preocupantes: error al generar reporte " & ex.Message)

            If System.IO.File.Exists(strCampoTemp) Then
                objSW.Close()
            End If

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Returns a TIF value for a currency. It first calls EsTIF, which looks the argument up as
    ''' CLAVEMONEDA. Only when EsTIF returns an empty string does it query by IDMONEDA; otherwise it
    ''' calls EsTIF again and returns that. EsTIF returns the text False when nothing matches, so
    ''' the IDMONEDA lookup runs only when a CLAVEMONEDA row exists with an empty or null TIF. With
    ''' no IDMONEDA match, the result stays Nothing.
    ''' </summary>
    Private Function OntenerTIF(ByVal idMoneda As String) As String
        Dim strResultado As String

        Dim objTC As clsComplejo = New clsComplejo

        If EsTIF(idMoneda) = "" Then
            ' Single quotes are doubled so the id stays inside the SQL string literal.
            Dim strSQL = "select TIF from CAT_MONEDA where IDMONEDA= '" & Replace(idMoneda, "'", "''") & "' "
            Dim rstif As DataRow
            objTC = New clsComplejo
            objTC.fdtDataSet(strSQL)

            If objTC.ds.Tables(0).Rows.Count <> 0 Then
                ' When several rows match, each one overwrites the result, so the last row's TIF
                ' is returned.
                For i = 0 To objTC.ds.Tables(0).Rows.Count - 1
                    rstif = objTC.ds.Tables(0).Rows(i)
                    strResultado = rstif.Item("TIF").ToString
                Next
            End If
        Else
            strResultado = EsTIF(idMoneda)
        End If
        Return strResultado
    End Function

    ''' <summary>
    ''' Looks up TIF by CLAVEMONEDA and returns it as text. The result starts as CStr(False), so no
    ''' matching row returns the string False. A null TIF returns an empty string, because
    ''' DBNull.ToString is empty.
    ''' </summary>
    Private Function EsTIF(ByVal idMoneda As String) As String
        Dim strResultado As String
        Dim objTC As clsComplejo = New clsComplejo
        strResultado = CStr(False)

        Dim strSQL = "select TIF from CAT_MONEDA where CLAVEMONEDA= '" & Replace(idMoneda, "'", "''") & "' "
        Dim rstif As DataRow
        objTC = New clsComplejo
        objTC.fdtDataSet(strSQL)

        If objTC.ds.Tables(0).Rows.Count <> 0 Then
            ' With duplicate keys, the last row read decides the result.
            For i = 0 To objTC.ds.Tables(0).Rows.Count - 1
                rstif = objTC.ds.Tables(0).Rows(i)
                strResultado = rstif.Item("TIF").ToString
            Next
        End If
        Return strResultado
    End Function

    ''' <summary>
    ''' Returns ValorReemplazo when ValorOriginal is DBNull, and ValorOriginal otherwise. Nothing is
    ''' not DBNull, so it comes back unchanged. The writers use it for nullable columns such as curp
    ''' and nota.
    ''' </summary>
    Public Function Reemplaza_DBNULL(ByVal ValorOriginal As Object, ByVal ValorReemplazo As Object) As Object
        If IsDBNull(ValorOriginal) Then
            Reemplaza_DBNULL = ValorReemplazo
        Else
            Reemplaza_DBNULL = ValorOriginal
        End If
    End Function

    ''' <summary>
    ''' Alternative type 1 writer. It reads the relevantes stored procedure with ObtenFecha dates
    ''' and writes a different layout: sucCP, raw tipopersona, currency clave, a detection date for
    ''' alarm 2, and a single domicilio field. The file goes to the Reportes subfolder of
    ''' rutainusuales, each line is passed through ValidaTexto.LimpiarUrl, and idestatustransaccion
    ''' is set to 4 in both source tables. An empty ParamRep is reported and stops the run.
    ''' </summary>
    Public Sub ArchivoRelevantes(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim rutaGuarda As String = Nothing
        Dim objEscritura As Stream = Nothing
        Dim objSW As StreamWriter = Nothing
        Dim strCopiarEn As String = Nothing
        Dim strNombreArchivo As String = Nothing
        Dim strSql As String = ""

        Dim objParam As DataRow
        Dim objParamRep As clsComplejo = New clsComplejo
        Dim strCampos As String = ""

        Dim objDatos As DataRow

        Dim intID24 As Long
        Dim objUtils As ClassMyUtils = New ClassMyUtils
        Dim objValida As ValidaTexto = New ValidaTexto
        Dim objR24 As clsComplejo = New clsComplejo
        Dim strCampoArchivo As String
        Dim strDatosDestino As String
        Dim objRel As ClassSITI = New ClassSITI
        Dim objOrigenInt As clsComplejo
        ' The inner Try reports and audits failures. The outer Try exists for its Finally, which
        ' closes the writer when the file exists and also runs after the early Return.
        Try
            Try
                objParamRep.fdtDataSet("SELECT * FROM ParamRep")
                If objParamRep.ds.Tables(0).Rows.Count <> 0 Then
                    objParam = objParamRep.ds.Tables(0).Rows(0)

                    ' The institution id is padded as text to six characters with no hyphen
                    ' stripping, and the yyMM part comes from ObtenFecha.
                    strNombreArchivo = "1" & objParamRep.ds.Tables(0).Rows(0).Item("idinstitucionFinanciera").ToString.PadLeft(6, "0") & objParamRep.ObtenFecha(fFinal, "YYMM") & ".002"
                    strCopiarEn = objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales") & "\Reportes\" & strNombreArchivo
                    If Not System.IO.Directory.Exists(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                        System.IO.Directory.CreateDirectory(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales"))
                    End If
                    'Guarda los datos en el SubDirectorio Seleccionado por el Usuario 
                    If System.IO.File.Exists(strCopiarEn) Then
                        System.IO.File.Delete(strCopiarEn)
                    End If

                    objEscritura = File.Create(strCopiarEn)

                Else
                    ' With no ParamRep row, strCopiarEn is still Nothing, so the message shows no
                    ' path. After Return, the Finally gets False from File.Exists(Nothing) and
                    ' closes nothing.
                    MsgBox("El Archivo " & strCopiarEn & " no se puede crear, porque no existe informacion en catalogo de la Institucion ", MsgBoxStyle.Information, Application.ProductName)
                    Return

                End If

                objSW = New StreamWriter(objEscritura, System.Text.Encoding.Default)
                ' ObtenFecha with the YYYYMMDD pattern supplies the procedure dates here, instead
                ' of the InvariantCulture yyyy/MM/dd strings ReporteRelevantes passes.
                strSql = "sp_ReportesCNBV_Relevantes '" & objParamRep.ObtenFecha(fInicio, "YYYYMMDD") & "','" & objParamRep.ObtenFecha(fFinal, "YYYYMMDD") & "'"
                Cursor.Current = Cursors.WaitCursor

                objOrigenInt = New clsComplejo
                Dim strRenglon As New System.Text.StringBuilder

                objOrigenInt.fdtDataSet(strSql)

                If objOrigenInt.ds.Tables(0).Rows.Count <> 0 Then
                    For i As Integer = 0 To objOrigenInt.ds.Tables(0).Rows.Count - 1

                        objDatos = objOrigenInt.ds.Tables(0).Rows(i)
                        ' intID24 starts at the Long default of 0 and is incremented before use,
                        ' so the first line is 000001.
                        intID24 = intID24 + 1
                        strCampoArchivo = ""
                        strDatosDestino = ""

                        strCampoArchivo &= "1;"
                        strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & ";"
                        strCampoArchivo &= Format(intID24, "000000") & ";" '10
                        ' The organism id gets a literal 00 prefix rather than numeric padding, so
                        ' its width depends on the stored value. The institution id is converted
                        ' to Long directly, so it must contain digits only.
                        strCampoArchivo &= "00" & objParam("idorganismointernacional") & ";" '
                        strCampoArchivo &= Format(CType(objParam.Item("idinstitucionfinanciera"), Long), "000000") & ";" '
                        strCampoArchivo &= Format(CType(objDatos.Item("plaza"), Long), "00000000") & ";" '
                        ' sucCP and the raw tipooperacion and instrument columns take the places
                        ' that the Reporte layout fills from ALIAS, IDTIPOOPERACION and
                        ' instrumento.
                        strCampoArchivo &= objDatos.Item("sucCP") & ";" '
                        strCampoArchivo &= Format(objDatos.Item("tipooperacion"), "00") & ";" '
                        strCampoArchivo &= Format(objDatos.Item("instrumento"), "00") & ";" '
                        strCampoArchivo &= objDatos("cuenta") & ";" '20
                        ' Same pattern-99 amount switch as the Reporte routines. The extra
                        ' optional # in the mask does not change the output.
                        If objDatos.Item("idpatron") = 99 Then
                            '24 
                            strCampoArchivo &= Format(objDatos("montopesosF"), "##############0.00") & ";"
                        Else
                            strCampoArchivo &= Format(objDatos("monto"), "##############0.00") & ";" '17 
                        End If
                        ' The currency comes from the clave column here, not from idmoneda.
                        strCampoArchivo &= objDatos("clave") & ";" '3
                        strCampoArchivo &= Format(Year(objDatos("fecha")), "0000") & Format(Month(objDatos("fecha")), "00") & Format(DateAndTime.Day(objDatos("fecha")), "00") & ";" '8
                        ' The detection date is filled only for idalarma 2 with a non-null
                        ' fechadeteccion. Every other case leaves the field empty.
                        If objDatos.Item("idalarma") = 2 Then
                            If Not IsDBNull(objDatos("fechadeteccion")) Then
                                strCampoArchivo &= Format(Year(objDatos("fechadeteccion")), "0000") & Format(Month(objDatos("fechadeteccion")), "00") & Format(DateAndTime.Day(objDatos("fechadeteccion")), "00") & ";" '8
                            Else
                                strCampoArchivo &= ";"
                            End If
                        Else
                            strCampoArchivo &= ";"
                        End If

                        strCampoArchivo &= objDatos("nacionalidad") & ";" '3
                        ' tipopersona is written as stored. Only type 2 puts clientenom in the
                        ' first name field; every other type leaves it empty and fills the name
                        ' and surnames, four fields either way.
                        strCampoArchivo &= objDatos("tipopersona") & ";" '1
                        If objDatos("tipopersona") = 2 Then
                            strCampoArchivo &= IIf(objDatos("tipopersona") = 2, objDatos("clientenom"), "") & ";" '120
                            strCampoArchivo &= ";" '60
                            strCampoArchivo &= ";" '60
                            strCampoArchivo &= ";" '60
                        Else
                            strCampoArchivo &= ";" & objDatos("clienteNom").ToString.Trim & ";" 'Nombre
                            strCampoArchivo &= objDatos("APaterno").ToString.Trim & ";" 'ApePaterno
                            strCampoArchivo &= objDatos("AMaterno").ToString.Trim & ";" 'ApeMaterno
                        End If
                        strCampoArchivo &= objDatos("rfc") & ";" 'Rfc de la persona origen
                        strCampoArchivo &= objRel.Reemplaza_DBNULL(objDatos("curp"), "") & ";" '20
                        If IsDBNull(objDatos("fnacimiento")) Then
                            strCampoArchivo &= ";" '08
                        Else
                            strCampoArchivo &= objParamRep.ObtenFecha(CDate(objDatos("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                        End If
                        ' domicilio is one prepared column, trimmed. colonia is written even when
                        ' blank, unlike the 0 substitute in the Reporte routines.
                        strCampoArchivo &= objDatos("domicilio").ToString.Trim & ";" '90
                        strCampoArchivo &= objDatos("colonia").ToString.Trim & ";" '2
                        strCampoArchivo &= Format(CType(objDatos("plazacli"), Long), "00000000") & ";" '8
                        strCampoArchivo &= objDatos("telefono") & ";" '60
                        strCampoArchivo &= objDatos("id_actividad") & ";" '07

                        ' Eight empty fields close the line, and it ends with a separator.
                        strCampoArchivo &= ";" ' Pais Nacimiento
                        strCampoArchivo &= ";" ' Estado Proveniencia de Fondos Efectivo
                        strCampoArchivo &= ";" ' Tipo de Producto FF
                        strCampoArchivo &= ";" ' Numero de Producto FF                   
                        strCampoArchivo &= ";"
                        strCampoArchivo &= ";"
                        strCampoArchivo &= ";"
                        strCampoArchivo &= ";"
                        'VALIDA QUE SE MANDEN EN TODOS LOS CAMPOS
                        strCampoArchivo = strCampoArchivo.ToUpper
                        Dim objValida2 As ValidaTexto = New ValidaTexto
                        strCampoArchivo = objValida2.LimpiarUrl(strCampoArchivo)

                        objSW.WriteLine(Trim(strCampoArchivo.ToUpper))
                        Dim sqlTRR As String = ""

                        ' Status 4 in idestatustransaccion, keyed by idalarma, is set in both
                        ' tables after the line is written. The single objR24 helper runs the
                        ' updates for every row.
                        sqlTRR = "UPDATE transaccionreporte SET " & _
                                 "idestatustransaccion = 4 where " & _
                                 "idtransaccion = " & objDatos("idtransaccion").ToString.Trim & " " & _
                                 "and idpatron = " & objDatos("idpatron").ToString.Trim & " " & _
                                 "and idalarma = " & objDatos("idalarma").ToString.Trim & " " & _
                                 "and idproducto = " & objDatos("idproducto").ToString.Trim

                        objR24.sbInserta(sqlTRR)

                        sqlTRR = "UPDATE OperacionesSinTran SET " & _
                                 "idestatustransaccion = 4 where " & _
                                 "idSinTransaccion = " & objDatos("idtransaccion").ToString.Trim & " " & _
                                 "and idpatron = " & objDatos("idpatron").ToString.Trim & " " & _
                                 "and idalarma = " & objDatos("idalarma").ToString.Trim & " " & _
                                 "and idproducto = " & objDatos("idproducto").ToString.Trim

                        objR24.sbInserta(sqlTRR)

                    Next
                End If
                ' The writer closes before the audit entry and the success message. The Finally
                ' closes it again when the file exists, and a second Close on a StreamWriter has
                ' no effect.
                objSW.Close()

                'Grabar a la bitacora Auditoria RT
                Dim msg As String = "GENERACION DE REPORTE RIP RELEVANTES (FECHA INICIAL: " & fInicio.ToString("dd/MM/yyyy") & ", FECHA FINAL:" & fFinal.ToString("dd/MM/yyyy") & ")"
                Dim objLog As ClassMyUtils = New ClassMyUtils
                objLog.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)
                MsgBox("El Archivo " & strCopiarEn & " se Creo Satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)

            Catch ex As Exception
                ' ex.ToString puts the full exception, stack trace included, in the message box,
                ' while the audit keeps only ex.Message.
                MsgBox("Error al Guardar la informacion en el archivo. " & ex.ToString, MsgBoxStyle.Critical, Application.ProductName)
                Dim Util As New ClassMyUtils
                Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Error al generar el archivo: " & ex.Message)

            End Try
        Finally
            If System.IO.File.Exists(strCopiarEn) Then
                objSW.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Grouped per-product type 1 writer like ReporteRelevantesFrac, wrapped in the nested
    ''' Try/Finally pattern. nacionalidad comes straight from the cliente table, without the country
    ''' join. It shows a success message but writes no audit entry on success and changes no status.
    ''' </summary>
    Public Sub ArchivoRelevantesFrac(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim rutaGuarda As String = Nothing
        Dim objEscritura As Stream = Nothing
        Dim objSW As StreamWriter = Nothing
        Dim strCopiarEn As String = Nothing
        Dim strNombreArchivo As String = Nothing
        Dim strSql As String = ""

        Dim objParam As DataRow
        Dim objParamRep As clsComplejo = New clsComplejo
        Dim strCampos As String = ""

        Dim rs24Datos As DataRow

        Dim rsSuc As DataRow

        Dim objSuc As clsComplejo
        Dim intID24 As Long


        Try
            Try
                objParamRep.fdtDataSet("SELECT * FROM ParamRep")
                If objParamRep.ds.Tables(0).Rows.Count <> 0 Then
                    objParam = objParamRep.ds.Tables(0).Rows(0)

                    ' As in ReporteRelevantesFrac, the name pairs the text-padded
                    ' id_institucionfin with today's yyMMdd, so same-day runs replace each other.
                    strNombreArchivo = "1" & objParamRep.ds.Tables(0).Rows(0).Item("id_institucionfin").ToString.PadLeft(6, "0") & Format(Date.Today, "yyMMdd") & ".002"
                    strCopiarEn = objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales") & "\" & strNombreArchivo

                    If Not System.IO.Directory.Exists(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                        System.IO.Directory.CreateDirectory(objParamRep.ds.Tables(0).Rows(0).Item("rutainusuales"))
                    End If
                    If System.IO.File.Exists(strCopiarEn) Then
                        System.IO.File.Delete(strCopiarEn)
                    End If
                    objEscritura = File.Create(strCopiarEn)
                End If

                ' A missing ParamRep row leaves objEscritura Nothing, so this constructor throws
                ' into the inner Catch.
                objSW = New StreamWriter(objEscritura, System.Text.Encoding.Default)
                strSql = "SELECT producto,idproducto FROM cat_PRODUCTO WHERE activo = 1"
                objSuc = New clsComplejo
                objSuc.fdtDataSet(strSql)

                If objSuc.ds.Tables(0).Rows.Count <> 0 Then
                    For i = 0 To objSuc.ds.Tables(0).Rows.Count - 1
                        rsSuc = objSuc.ds.Tables(0).Rows(i)
                        strSql = "SELECT suc.id_plaza Plaza,prod.id_sucursal sucursal,prod.id_tipooperacion tipooperacion,"
                        strSql = strSql & "  prod.id_insmonetario Instrumento,prod.no_cuenta cuenta,sum(prod.monto) monto ,prod.idmoneda,prod.fecha,"
                        strSql = strSql & "     cli.nacionalidad,cli.tipopersona,cli.telefono,cli.colonia,cli.clientenom, cli.apaterno, cli.amaterno, cli.rfc,cli.curp, "
                        strSql = strSql & "    cli.domicilio,ISNULL(trans.nota,'Sin Notas') nota, isnull(cli.id_actividad,'0000000') id_actividad,"
                        strSql = strSql & "    ISNULL(trans.razon,'Sin Razon') razon"
                        ' Each active product's name is used as the table in FROM, so it must
                        ' exist with the referenced columns.
                        strSql = strSql & "   FROM " & rsSuc("producto") & " Prod, TransaccionReporte Trans, sucursal suc,cliente cli,cuenta ct"
                        strSql = strSql & "    WHERE trans.idproducto =  " & rsSuc("idproducto")
                        ' Only transactions with id_alarma 4 for the current product are selected,
                        ' and they are grouped so monto is summed per date, client and account
                        ' combination.
                        strSql = strSql & "     AND trans.id_alarma = 4 "
                        strSql = strSql & "      AND prod.idtransaccion = trans.idtransaccion "
                        strSql = strSql & "       AND prod.id_sucursal = suc.id_sucursal "
                        strSql = strSql & "       AND prod.no_cuenta = ct.no_cuenta "
                        strSql = strSql & "      AND ct.idcliente = cli.idcliente "
                        strSql = strSql & "       AND prod.fecha BETWEEN convert(datetime,'" & objParamRep.ObtenFecha(fInicio, "YYYYMMDD") & "',103) AND convert(datetime,'" & objParamRep.ObtenFecha(fFinal, "YYYYMMDD") & "' ,103) "
                        strSql = strSql & " GROUP BY [prod].Fecha,[ct].idcliente,[prod].No_Cuenta,suc.id_plaza,prod.id_sucursal,prod.id_tipooperacion,"
                        strSql = strSql & " prod.id_insmonetario,prod.idmoneda,cli.nacionalidad,cli.tipopersona,cli.telefono,cli.colonia,cli.clientenom,"
                        strSql = strSql & " cli.apaterno, cli.amaterno, cli.rfc,cli.curp, cli.domicilio,trans.nota,cli.id_actividad,trans.razon"
                        Cursor.Current = Cursors.WaitCursor
                        Dim objdata As clsComplejo = New clsComplejo
                        Dim strRenglon As New System.Text.StringBuilder

                        objdata.fdtDataSet(strSql)

                        If objdata.ds.Tables(0).Rows.Count <> 0 Then
                            For j = 0 To objdata.ds.Tables(0).Rows.Count - 1
                                rs24Datos = objdata.ds.Tables(0).Rows(j)
                                ' The numbering runs across all products from 1, because the
                                ' counter is never reset inside the loops.
                                intID24 = intID24 + 1

                                With strRenglon
                                    strRenglon = New System.Text.StringBuilder
                                    .Append("1;" & Year(Date.Now) & Month(Date.Now) & ";" & intID24 & ";" & objParam("id_organismo") & ";") '10
                                    .Append(objParam("id_institucionFin") & ";" & rs24Datos("plaza") & ";")
                                    .Append(rs24Datos("sucCP") & ";")
                                    .Append(rs24Datos("tipooperacion").ToString.PadLeft(2, "0") & ";")
                                    .Append(rs24Datos("instrumento").ToString.PadLeft(2, "0") & ";")
                                    .Append(rs24Datos("cuenta") & ";")
                                    .Append(Format(rs24Datos("monto"), "##############0.00") & ";")
                                    .Append(rs24Datos("idmoneda") & ";")
                                    .Append(Format(Year(rs24Datos("fecha")), "0000") & Format(Month(rs24Datos("fecha")), "00") & Format(DateAndTime.Day(rs24Datos("fecha")), "00") & ";")
                                    .Append(Format(Year(rs24Datos("fecha")), "0000") & Format(Month(rs24Datos("fecha")), "00") & Format(DateAndTime.Day(rs24Datos("fecha")), "00") & ";")
                                    .Append(rs24Datos("nacionalidad") & ";")
                                    .Append(rs24Datos("tipopersona") & ";")
                                    ' Type 2 takes clientenom plus three empty fields; other types
                                    ' take an empty field, then trimmed name and surnames.
                                    If rs24Datos("tipopersona") = 2 Then ' 1 Moral
                                        .Append(rs24Datos("clientenom") & ";;;")
                                    Else
                                        .Append(";" & _
                                        rs24Datos("clienteNom").ToString.Trim & ";" & _
                                        rs24Datos("APaterno").ToString.Trim & ";" & _
                                        rs24Datos("AMaterno").ToString.Trim & ";")
                                    End If
                                    .Append(rs24Datos("rfc") & ";")
                                    ' A null CURP becomes an empty string through
                                    ' Reemplaza_DBNULL.
                                    .Append(Reemplaza_DBNULL(rs24Datos("curp"), "") & ";")
                                    .Append(";")
                                    .Append(rs24Datos("domicilio").ToString.Trim & ";")
                                    .Append(rs24Datos("colonia").ToString.Trim & ";")
                                    .Append(rs24Datos("plaza") & ";")
                                    .Append(rs24Datos("telefono") & ";")
                                    .Append(rs24Datos("id_actividad") & ";")
                                    ' Five empty fields, the fixed 00 and five more empty fields
                                    ' precede nota and razon, which the query defaults when null.
                                    .Append(";;;;;")
                                    .Append("00;")
                                    .Append(";")
                                    .Append(";")
                                    .Append(";")
                                    .Append(";")
                                    .Append(";")
                                    .Append(rs24Datos("nota") & ";")
                                    .Append(rs24Datos("razon") & ";")
                                End With

                                objSW.WriteLine(strRenglon.ToString.ToUpper)
                            Next

                        End If
                    Next
                End If
                ' The file is closed and reported as created; no audit entry follows on success.
                objSW.Close()
                MsgBox("El Archivo " & strCopiarEn & " se Creo Satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)

            Catch ex2 As Exception
                ' Errors show the full exception text, and only the message is audited.
                MsgBox("Error al Guardar la ingormacion en el archivo. " & ex2.ToString, MsgBoxStyle.Critical, Application.ProductName)
                Dim Util As New ClassMyUtils
                Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Error al generar el archivo: " & ex2.Message)

            End Try
        Finally
            ' This runs after success, failure or an empty ParamRep, and closes the writer when
            ' the file exists.
            If System.IO.File.Exists(strCopiarEn) Then
                objSW.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Alternative type 2 writer. It reads the inusuales stored procedure with the two dates only
    ''' and writes one line per row in the Archivo layout, with no related-person lines, and the
    ''' consecutive advances for every row. Each line is passed through LimpiarUrl, and
    ''' idestatustransaccion 4 is set in both source tables. The path is the Reportes subfolder of
    ''' rutainusuales with the same name pattern that Archivo24Horas uses, so whichever runs later
    ''' replaces the other's file for the same final date.
    ''' </summary>
    Public Sub ArchivoInusuales(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim objP24 As clsComplejo
        Dim strSQL As String
        Dim rsProducto As DataRow
        Dim rsParam As DataRow

        Dim objParam As clsComplejo = New clsComplejo
        Dim objFS As System.IO.FileStream
        Dim objSW As StreamWriter
        Dim strNombreArchivo As String
        Dim strCopiarEn As String

        Dim objI24 As clsComplejo = New clsComplejo
        Dim objI24Data As DataRow
        Dim strCampoArchivo As String
        Dim strCampoAlerta As String
        Dim intID24 As Long
        Dim objI24Cliente As clsComplejo = New clsComplejo
        Dim objRel As ClassSITI = New ClassSITI
        Dim objUtils As ClassMyUtils = New ClassMyUtils
        Dim objReporte As clsComplejo = New clsComplejo

        Try


            objParam.fdtDataSet("SELECT * FROM ParamRep")
            If objParam.ds.Tables(0).Rows.Count <> 0 Then
                rsParam = objParam.ds.Tables(0).Rows(0)
                ' Year(fFinal).ToString.Substring(2, 2) keeps the last two digits of a four-digit
                ' year. CLng requires an all-numeric institution id.
                strNombreArchivo = "2" & Format(CLng(rsParam("idinstitucionFinanciera")), "000000") & Year(fFinal).ToString.Substring(2, 2) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ".002"
                strCopiarEn = objParam.ds.Tables(0).Rows(0).Item("rutainusuales") & "\Reportes\" & strNombreArchivo
                If Not System.IO.Directory.Exists(objParam.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                    System.IO.Directory.CreateDirectory(objParam.ds.Tables(0).Rows(0).Item("rutainusuales"))
                End If
                'Guarda los datos en el SubDirectorio Seleccionado por el Usuario 
                If System.IO.File.Exists(strCopiarEn) Then
                    System.IO.File.Delete(strCopiarEn)
                End If

                ' The file was just deleted, so OpenOrCreate starts a new file, written in
                ' StreamWriter's default UTF-8.
                objFS = New FileStream(strCopiarEn, IO.FileMode.OpenOrCreate, FileAccess.Write)
                objSW = New StreamWriter(objFS)

                ' Numbering starts at 1 and advances after each write, so every row gets its own
                ' consecutive.
                intID24 = 1
                strSQL = "SELECT producto,idproducto FROM cat_PRODUCTO WHERE activo = 1 "
                objP24 = New clsComplejo
                objP24.fdtDataSet(strSQL)

                If objP24.ds.Tables(0).Rows.Count <> 0 Then
                    rsProducto = objP24.ds.Tables(0).Rows(0)
                    strSQL = ""
                    ' Only the two dates, from ObtenFecha with the YYYYMMDD pattern, are passed;
                    ' the b24H argument that ReporteInusuales adds is not sent.
                    strSQL = " sp_ReportesCNBV_INUSUALES '" & objI24.ObtenFecha(fInicio, "YYYYMMDD") & "','" & objI24.ObtenFecha(fFinal, "YYYYMMDD") & "'"

                    objI24 = New clsComplejo

                    objI24.fdtDataSet(strSQL)

                    If objI24.ds.Tables(0).Rows.Count <> 0 Then
                        For i As Integer = 0 To objI24.ds.Tables(0).Rows.Count - 1
                            objI24Data = objI24.ds.Tables(0).Rows(i)

                            strCampoArchivo = ""

                            strCampoAlerta = ""

                            strCampoArchivo &= "2" & ";" '1

                            strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ";"

                            strCampoArchivo &= Format(intID24, "000000") & ";" '6

                            ' The organism gets a literal 00 prefix, and the institution a literal
                            ' 0 before five padded digits. Ids up to 99999 yield six characters
                            ' (1234 becomes 001234), and larger ids grow past six.
                            strCampoArchivo &= "00" & rsParam.Item("idorganismointernacional") & ";" '8
                            strCampoArchivo &= "0" & Format(CLng(rsParam.Item("idinstitucionfinanciera")), "00000") & ";" '8

                            strCampoAlerta = strCampoArchivo



                            strCampoArchivo &= Format(CType(objI24Data("plaza"), Long), "00000000") & ";" '8                            
                            strCampoArchivo &= objI24Data("sucCP") & ";"
                            strCampoArchivo &= Format(objI24Data("tipooperacion"), "00") & ";" '39
                            strCampoArchivo &= Format(objI24Data("instrumento"), "00") & ";" '39
                            strCampoArchivo &= objI24Data("cuenta") & ";" '20                                           

                            ' Pattern 99 rows use montopesosF, others monto, with two decimals and
                            ' no grouping.
                            If objI24Data("idpatron") = 99 Then
                                '24 
                                strCampoArchivo &= Format(objI24Data("montopesosF"), "##############0.00") & ";" '17
                            Else
                                strCampoArchivo &= Format(objI24Data("monto"), "##############0.00") & ";" '17    
                            End If


                            strCampoArchivo &= objI24Data("clave") & ";" '3
                            strCampoArchivo &= Format(Year(objI24Data("fecha")), "0000") & Format(Month(objI24Data("fecha")), "00") & Format(DateAndTime.Day(objI24Data("fecha")), "00") & ";" '8
                            ' For idalarma 2, a null fechadeteccion leaves the field empty. Other
                            ' alarms convert fechadeteccion to text with CStr and let Year, Month
                            ' and Day parse it back under the current culture, so those rows need
                            ' a non-null detection date.
                            If objI24Data.Item("idalarma") = 2 Then
                                If Not IsDBNull(objI24Data("fechadeteccion")) Then
                                    strCampoArchivo &= Format(Year(objI24Data("fechadeteccion")), "0000") & Format(Month(objI24Data("fechadeteccion")), "00") & Format(DateAndTime.Day(objI24Data("fechadeteccion")), "00") & ";" '8
                                Else
                                    strCampoArchivo &= ";"
                                End If
                            Else
                                Dim fechaArchivoDos As String
                                fechaArchivoDos = CStr(objI24Data("fechadeteccion"))
                                strCampoArchivo &= Format(Year(fechaArchivoDos), "0000") & Format(Month(fechaArchivoDos), "00") & Format(DateAndTime.Day(fechaArchivoDos), "00") & ";"
                            End If

                            strCampoArchivo &= objI24Data("nacionalidad") & ";" '3
                            strCampoArchivo &= objI24Data("tipopersona") & ";" '1

                            ' tipopersona 2 puts clientenom in the first name field. Other types
                            ' leave it empty and fill the trimmed name and surnames.
                            If objI24Data("tipopersona") = 2 Then
                                strCampoArchivo &= IIf(objI24Data("tipopersona") = 2, objI24Data("clientenom"), "") & ";" '120
                                strCampoArchivo &= ";" '60
                                strCampoArchivo &= ";" '60
                                strCampoArchivo &= ";" '60
                            Else
                                strCampoArchivo &= ";" & objI24Data("clienteNom").ToString.Trim & ";" 'Nombre
                                strCampoArchivo &= objI24Data("APaterno").ToString.Trim & ";" 'ApePaterno
                                strCampoArchivo &= objI24Data("AMaterno").ToString.Trim & ";" 'ApeMaterno
                            End If


                            strCampoArchivo &= objI24Data("rfc") & ";" 'Rfc de la persona origen
                            strCampoArchivo &= objRel.Reemplaza_DBNULL(objI24Data("curp"), "") & ";" '20

                            If IsDBNull(objI24Data("fnacimiento")) Then
                                strCampoArchivo &= ";" '08
                            Else
                                strCampoArchivo &= objI24.ObtenFecha(CDate(objI24Data("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                            End If


                            ' domicilio and colonia are written trimmed as stored, and plazacli is
                            ' padded to eight digits.
                            strCampoArchivo &= objI24Data("domicilio").ToString.Trim & ";" '90
                            strCampoArchivo &= objI24Data("colonia").ToString.Trim & ";" '2
                            strCampoArchivo &= Format(CType(objI24Data("plazacli"), Long), "00000000") & ";" '8
                            strCampoArchivo &= objI24Data("telefono") & ";" '60
                            strCampoArchivo &= objI24Data("id_actividad") & ";" '07

                            strCampoArchivo &= ";" ' Pais Nacimiento
                            strCampoArchivo &= ";" ' Estado Proveniencia de Fondos Efectivo            
                            strCampoArchivo &= ";" ' Tipo de Producto FF
                            strCampoArchivo &= ";" ' Numero de Producto FF   
                            strCampoArchivo &= ";"
                            strCampoArchivo &= ";"

                            ' A null nota becomes an empty field through Reemplaza_DBNULL. razon
                            ' is upper-cased when present. Both are followed by a separator, so
                            ' the line ends with a semicolon.
                            If objI24Data("nota").ToString <> "" Then
                                strCampoArchivo &= objI24Data("nota") & ";" '256
                            Else
                                strCampoArchivo &= objRel.Reemplaza_DBNULL(objI24Data("nota"), "") & ";" '256
                            End If
                            If objI24Data("razon").ToString <> "" Then

                                strCampoArchivo &= UCase(objI24Data("razon")) & ";"
                            Else
                                strCampoArchivo &= ";"
                            End If
                            ' As in ArchivoRelevantes, the line is upper-cased, passed through
                            ' LimpiarUrl, then trimmed and upper-cased again on write.
                            strCampoArchivo = strCampoArchivo.ToUpper
                            Dim objValida2 As ValidaTexto = New ValidaTexto
                            strCampoArchivo = objValida2.LimpiarUrl(strCampoArchivo)
                            objSW.WriteLine(Trim(strCampoArchivo.ToUpper))


                            objI24Cliente = New clsComplejo
                            intID24 = intID24 + 1
                            Dim sqlTRR As String = ""

                            ' The same pair of status-4 updates as ArchivoRelevantes runs through
                            ' objReporte for every row, after its line is written.
                            sqlTRR = "UPDATE transaccionreporte SET " & _
                                     "idestatustransaccion = 4 where " & _
                                     "idtransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idalarma = " & objI24Data("idalarma").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objReporte.sbInserta(sqlTRR)

                            sqlTRR = "UPDATE OperacionesSinTran SET " & _
                                     "idestatustransaccion = 4 where " & _
                                     "idSinTransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                 "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                 "and idalarma = " & objI24Data("idalarma").ToString.Trim & " " & _
                                 "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            objReporte.sbInserta(sqlTRR)

                        Next

                    End If

                End If

            End If
            ' The file closes before the success message and the audit entry. An empty result
            ' still produces an empty file and both messages.
            objSW.Close()
            MsgBox("El Archivo " & strCopiarEn & " se Creo Satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)
            'Grabar a la bitacora Auditoria RT
            Dim objLog As ClassMyUtils = New ClassMyUtils
            objLog.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "GENERACION DE REPORTE RIP INUSUALES (FECHA INICIAL: " & fInicio.ToString("dd/MM/yyyy") & ", FECHA FINAL:" & fFinal.ToString("dd/MM/yyyy") & ")")
        Catch ex As Exception
            MessageBox.Show("Error en la Generación del Reporte de Inusuales: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Error al generar el archivo: " & ex.Message)

            ' The writer is closed only if it was created, so a failure before the file opened
            ' does not raise again from the Catch.
            If objSW IsNot Nothing Then objSW.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Alternative type 3 writer. It uses the same preocupantes procedure, related-person
    ''' numbering, field layout and status-5 updates as ReportePre. The differences are the Reportes
    ''' subfolder of rutainusuales, a four-digit year in the file name, ObtenFecha dates, and an
    ''' audit entry written before the writer is closed.
    ''' </summary>
    Public Sub ArchivoPre(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim objP24 As clsComplejo
        Dim strSQL As String
        Dim rsProducto As DataRow
        Dim rsParam As DataRow

        Dim objParam As clsComplejo = New clsComplejo
        Dim objFS As System.IO.FileStream
        Dim objSW As StreamWriter
        Dim strNombreArchivo As String
        Dim strCopiarEn As String

        Dim objI24 As clsComplejo = New clsComplejo
        Dim objI24Data As DataRow
        Dim strCampoArchivo As String
        Dim strCampoAlerta As String
        Dim intID24 As Long
        Dim objReporte As clsComplejo = New clsComplejo
        ' As in ReportePre, the flag marks operation rows and the counter numbers related rows
        ' after each operation row.
        Dim esPrefectura As Boolean = True
        Dim contadorPrefectura As Integer = 0

        Try
            objParam.fdtDataSet("SELECT * FROM ParamRep")
            If objParam.ds.Tables(0).Rows.Count <> 0 Then
                rsParam = objParam.ds.Tables(0).Rows(0)
                ' The name is 3, the six-digit institution id, then the four-digit year with the
                ' padded month and day of fFinal, then .002. CLng requires an all-numeric id.
                strNombreArchivo = "3" & Format(CLng(rsParam("idinstitucionFinanciera")), "000000") & Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ".002"
                strCopiarEn = objParam.ds.Tables(0).Rows(0).Item("rutainusuales") & "\Reportes\" & strNombreArchivo
                If Not System.IO.Directory.Exists(objParam.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                    System.IO.Directory.CreateDirectory(objParam.ds.Tables(0).Rows(0).Item("rutainusuales"))
                End If
                'Guarda los datos en el SubDirectorio Seleccionado por el Usuario 
                If System.IO.File.Exists(strCopiarEn) Then
                    System.IO.File.Delete(strCopiarEn)
                End If

                objFS = New FileStream(strCopiarEn, IO.FileMode.OpenOrCreate, FileAccess.Write)
                objSW = New StreamWriter(objFS)

                ' Starting at 0 makes the first operation row 000001 after the increment below,
                ' and a leading related row is raised to 1.
                intID24 = 0
                strSQL = "SELECT case producto when 'Daños' then 'Danos' else  producto end as producto,idproducto FROM cat_PRODUCTO WHERE activo = 1 "

                objP24 = New clsComplejo
                objP24.fdtDataSet(strSQL)

                If objP24.ds.Tables(0).Rows.Count <> 0 Then
                    Dim i As Integer = 0
                        rsProducto = objP24.ds.tables(0).rows(i)
                        strSQL = ""
                        strSQL = ""
                        ' The procedure dates come from ObtenFecha with the YYYYMMDD pattern, not
                        ' the InvariantCulture yyyy/MM/dd strings that ReportePre passes.
                        strSQL = "sp_ReportesCNBV_Preocupantes'" & objP24.ObtenFecha(fInicio, "YYYYMMDD") & "','" & objP24.ObtenFecha(fFinal, "YYYYMMDD") & "'"

                        objI24 = New clsComplejo
                        objI24.fdtDataSet(strSQL)

                        If objI24.ds.Tables(0).Rows.Count <> 0 Then
                            For xP As Integer = 0 To objI24.ds.Tables(0).Rows.Count - 1
                                objI24Data = objI24.ds.Tables(0).Rows(xP)


                                ' Same operation/related rule as ReportePre.
                                If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                    esPrefectura = False
                                    If intID24 = 0 Then
                                        intID24 = 1
                                    End If
                                Else
                                    contadorPrefectura = 0
                                    esPrefectura = True
                                End If

                                If esPrefectura = True Then
                                    intID24 = intID24 + 1
                                End If

                                strCampoArchivo = ""
                                strCampoAlerta = ""
                                strCampoArchivo &= "3" & ";" '1
                                strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ";"
                                strCampoArchivo &= Format(intID24, "000000") & ";" '6
                                ' Unlike ArchivoInusuales, this writer strips hyphens from both
                                ' ids and pads each to six digits.
                                strCampoArchivo &= Format(CType(rsParam.Item("idorganismointernacional").ToString.Replace("-", ""), Long), "000000") & ";" '8
                                strCampoArchivo &= Format(CType(rsParam.Item("idinstitucionfinanciera").ToString.Replace("-", ""), Long), "000000") & ";" '8

                                strCampoAlerta = strCampoArchivo


                                ' Related-person lines leave 28 fields empty and then write the
                                ' counter, related account, key and name parts.
                                If objI24Data.Item("B_ESPERSONAREL").ToString = "True" Then
                                    strCampoArchivo &= ";;;;;;;;;;;;;;;;;;;;;;;;;;;;" '28
                                    contadorPrefectura = contadorPrefectura + 1
                                    strCampoArchivo &= Format(contadorPrefectura, "00") & ";"
                                    strCampoArchivo &= objI24Data.Item("NOCUENTAREL").ToString & ";" '18
                                    strCampoArchivo &= objI24Data.Item("CLAVECNBVREL").ToString & ";"
                                    strCampoArchivo &= objI24Data.Item("NOMBREREL").ToString & ";" '18
                                    strCampoArchivo &= objI24Data.Item("PATERNOREL").ToString & ";" '18
                                    strCampoArchivo &= objI24Data.Item("MATERNOREL").ToString & ";" '18
                                Else

                                    strCampoArchivo &= Format(CType(objI24Data("plaza"), Long), "00000000") & ";" '8
                                    strCampoArchivo &= objI24Data("ALIAS") & ";"
                                    strCampoArchivo &= Format(objI24Data("IDTIPOOPERACION"), "00") & ";" '39
                                    strCampoArchivo &= Format(objI24Data("instrumento"), "00") & ";" '39
                                    strCampoArchivo &= objI24Data("NOCUENTA") & ";" '20

                                    ' Operation rows follow ReportePre's rules: pattern 99 uses
                                    ' montopesosF, and fechadeteccion must be a non-null date.
                                    If objI24Data("idpatron") = 99 Then
                                        '24 
                                        strCampoArchivo &= Format(objI24Data("montopesosF"), "#############0.00") & ";" '17
                                    Else
                                        strCampoArchivo &= Format(objI24Data("monto"), "#############0.00") & ";" '17    
                                    End If

                                    strCampoArchivo &= objI24Data("idmoneda") & ";" '3
                                    strCampoArchivo &= Format(Year(objI24Data("fecha")), "0000") & Format(Month(objI24Data("fecha")), "00") & Format(DateAndTime.Day(objI24Data("fecha")), "00") & ";" '8
                                    strCampoArchivo &= Format(Year(objI24Data("fechadeteccion")), "0000") & Format(Month(objI24Data("fechadeteccion")), "00") & Format(DateAndTime.Day(objI24Data("fechadeteccion")), "00") & ";" '8
                                    strCampoArchivo &= objI24Data("nacionalidad") & ";" '3


                                    ' Types other than 2 and 4 are written as code 2 with the
                                    ' whole name in the first field. Types 2 and 4 are written as
                                    ' code 1 with name and surnames split.
                                    If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                        ' 1 Moral,2 Extranjero
                                        strCampoArchivo &= "2" & ";" '1 
                                    Else
                                        strCampoArchivo &= "1" & ";" '1 
                                    End If
                                    If objI24Data("tipopersona") <> 2 And objI24Data("tipopersona") <> 4 Then
                                        strCampoArchivo &= objI24Data("NOMBREORAZONS") & ";" '120 
                                        strCampoArchivo &= ";" '60 
                                        strCampoArchivo &= ";" '60 
                                        strCampoArchivo &= ";" '60 
                                    Else
                                        strCampoArchivo &= ";" '120 
                                        strCampoArchivo &= objI24Data("NOMBREORAZONS").ToString.Trim & ";" '60 
                                        strCampoArchivo &= objI24Data("APaterno").ToString.Trim & ";" '60 
                                        strCampoArchivo &= objI24Data("AMaterno").ToString.Trim & ";" '60 
                                    End If

                                    strCampoArchivo &= objI24Data("rfc") & ";" 'Rfc de la persona origen



                                    strCampoArchivo &= IIf(IsDBNull(objI24Data("curp")), "", objI24Data("curp")) & ";" '20

                                    If IsDBNull(objI24Data("fnacimiento")) Then
                                        strCampoArchivo &= ";" '08
                                    Else
                                        strCampoArchivo &= objP24.ObtenFecha(CDate(objI24Data("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                                    End If

                                    strCampoArchivo &= objI24Data("CALLE").ToString.Trim & " " & _
                                                      IIf(objI24Data("NUMEROEXT").ToString.Length > 0, objI24Data("NUMEROEXT").ToString, "") & " " & _
                                                      IIf(objI24Data("NUMEROINT").ToString.Length > 0, objI24Data("NUMEROINT").ToString, "") & " " & _
                                                      IIf(objI24Data("CP").ToString.Length > 0, objI24Data("CP").ToString, "") & ";" '90

                                    If objI24Data("colonia").ToString.Trim = "" Then
                                        strCampoArchivo &= "0" & ";" '2
                                    Else
                                        strCampoArchivo &= objI24Data("colonia").ToString.Trim & ";" '2
                                    End If


                                    strCampoArchivo &= Format(CType(objI24Data("PLAZACLI"), Long), "00000000") & ";" '8                    
                                    strCampoArchivo &= objI24Data("telefono") & ";" '60
                                    strCampoArchivo &= objI24Data("IDACTIVIDADECONOMICA") & ";" '07
                                    ' Five empty fields, the fixed 00 and five more empty fields
                                    ' come before nota and razon, the same count as ReportePre's
                                    ' tail.
                                    strCampoArchivo &= ";" ' Pais Nacimiento
                                    strCampoArchivo &= ";" ' Estado Proveniencia de Fondos Efectivo        
                                    strCampoArchivo &= ";" ' Tipo de Producto FF
                                    strCampoArchivo &= ";" ' Numero de Producto FF               
                                    strCampoArchivo &= ";"

                                    'Información Complementaria                                
                                    strCampoArchivo &= "00;"
                                    strCampoArchivo &= ";"
                                    strCampoArchivo &= ";"
                                    strCampoArchivo &= ";"
                                    strCampoArchivo &= ";"
                                    strCampoArchivo &= ";"

                                    ' Semicolons in nota and razon become spaces, and razon,
                                    ' possibly empty, ends the line.
                                    If objI24Data("nota") <> "" Then
                                        strCampoArchivo &= objI24Data("nota").replace(";", " ") & ";" '256

                                    Else

                                        strCampoArchivo &= ";"
                                    End If
                                    If Not IsDBNull(objI24Data("razon")) Then
                                        If objI24Data("razon") <> "" Then

                                            strCampoArchivo &= objI24Data("razon").replace(";", " ") '256
                                        Else

                                            strCampoArchivo &= "" '256
                                        End If
                                    Else
                                        strCampoArchivo &= "" '256
                                    End If
                                End If
                                objSW.WriteLine(strCampoArchivo.ToUpper)

                                Dim sqlTRR As String = ""

                                ' Both status-5 updates run through objI24 for every row,
                                ' related-person rows included.
                                sqlTRR = "UPDATE transaccionreporte SET " & _
                                         "idestatusalarma = 5 where " & _
                                         "idtransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                         "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                         "and idtipoalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                         "and idproducto = " & objI24Data("idproducto").ToString.Trim

                                objI24.sbInserta(sqlTRR)

                                sqlTRR = "UPDATE OperacionesSinTran SET " & _
                                         "idestatustransaccion = 5 where " & _
                                         "idSinTransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                         "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                         "and idalarma = " & objI24Data("IDTIPOALARMA").ToString.Trim & " " & _
                                         "and idproducto = " & objI24Data("idproducto").ToString.Trim

                                objI24.sbInserta(sqlTRR)
                            Next

                        End If


                End If

            End If
            'Grabar a la bitacora Auditoria RT
            Dim msg As String = "GENERACION DE REPORTE RIP INTERNAS PREOCUPANTES (FECHA INICIAL: " & fInicio.ToString("dd/MM/yyyy") & ", FECHA FINAL:" & fFinal.ToString("dd/MM/yyyy") & ")"
            ' Here the audit entry is written before the writer is closed and the success message
            ' shown.
            Dim objLog As ClassMyUtils = New ClassMyUtils
            objLog.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)
            objSW.Close()


            MsgBox("El Archivo " & strCopiarEn & " se Creo Satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)
        Catch ex As Exception
            MessageBox.Show("Error Generacion Reporte Preocupantes " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Error al generar el archivo: " & ex.Message)
            ' The writer is closed only when it exists, so an early failure is not followed by a
            ' second exception.
            If objSW IsNot Nothing Then objSW.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes a type 2 file from the 24-hour stored procedure, using the same layout, numbering,
    ''' LimpiarUrl cleaning and path as ArchivoInusuales, so it replaces that routine's file for the
    ''' same final date. After each line, only transaccionreporte is updated, to
    ''' idestatustransaccion 4.
    ''' </summary>
    Public Sub Archivo24Horas(ByVal fInicio As Date, ByVal fFinal As Date)
        Dim objP24 As clsComplejo
        Dim strSQL As String
        Dim rsProducto As DataRow
        Dim rsParam As DataRow

        Dim objParam As clsComplejo = New clsComplejo
        Dim objFS As System.IO.FileStream
        Dim objSW As StreamWriter
        Dim strNombreArchivo As String

        Dim objI24 As clsComplejo = New clsComplejo
        Dim objI24Data As DataRow
        Dim strCampoArchivo As String
        Dim strCampoAlerta As String
        Dim intID24 As Long
        Dim objI24Cliente As clsComplejo = New clsComplejo
        Dim objRel As ClassSITI = New ClassSITI
        Dim strCampoTemp As String

        Dim objUtils As ClassMyUtils = New ClassMyUtils

        Dim bufferlocal As Stream = Nothing
        Dim objReporte As clsComplejo = New clsComplejo

        Try
            objParam.fdtDataSet("SELECT * FROM ParamRep")
            If objParam.ds.Tables(0).Rows.Count <> 0 Then
                rsParam = objParam.ds.Tables(0).Rows(0)

                ' This builds the same name as ArchivoInusuales: 2, six-digit institution id, last
                ' two year digits and padded month and day of fFinal.
                strNombreArchivo = "2" & Format(CLng(rsParam("idinstitucionFinanciera")), "000000") & Year(fFinal).ToString.Substring(2, 2) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ".002"

                strCampoTemp = objParam.ds.Tables(0).Rows(0).Item("rutainusuales") & "\Reportes\" & strNombreArchivo
                If Not System.IO.Directory.Exists(objParam.ds.Tables(0).Rows(0).Item("rutainusuales")) Then
                    System.IO.Directory.CreateDirectory(objParam.ds.Tables(0).Rows(0).Item("rutainusuales"))
                End If
                'Guarda los datos en el SubDirectorio Seleccionado por el Usuario
                If System.IO.File.Exists(strCampoTemp) Then
                    System.IO.File.Delete(strCampoTemp)
                End If

                objFS = New FileStream(strCampoTemp, IO.FileMode.OpenOrCreate, FileAccess.Write)
                objSW = New StreamWriter(objFS)
                intID24 = 1
                strSQL = "SELECT producto,idproducto FROM cat_PRODUCTO WHERE activo = 1 "

                objP24 = New clsComplejo
                objP24.fdtDataSet(strSQL)

                If objP24.ds.Tables(0).Rows.Count <> 0 Then
                    rsProducto = objP24.ds.Tables(0).Rows(0)
                    strSQL = ""
                    ' Rewrites the shared VariablesGlobales.gblFecha in place from a
                    ' dd/MM/yyyy-shaped value to yyyyMMdd by taking characters 7–10, 4–5 and 1–2.
                    ' Each call reorders the current text again, so a second call works on the
                    ' already converted value.
                    VariablesGlobales.gblFecha = Mid(VariablesGlobales.gblFecha, 7, 4) & Mid(VariablesGlobales.gblFecha, 4, 2) & Mid(VariablesGlobales.gblFecha, 1, 2)

                    ' The procedure receives the two dates as ObtenFecha results with the YYYYMMDD
                    ' pattern.
                    strSQL = " spConR24HrsSITI '" & objI24.ObtenFecha(fInicio, "YYYYMMDD") & "','" & objI24.ObtenFecha(fFinal, "YYYYMMDD") & "'"

                    objI24 = New clsComplejo

                    objI24.fdtDataSet(strSQL)
                    If objI24.ds.Tables(0).Rows.Count <> 0 Then
                        For i As Integer = 0 To objI24.ds.Tables(0).Rows.Count - 1
                            objI24Data = objI24.ds.Tables(0).Rows(i)

                            strCampoArchivo = ""
                            strCampoAlerta = ""

                            strCampoArchivo &= "2" & ";" '1

                            strCampoArchivo &= Year(fFinal) & Format(Month(fFinal), "00") & Format(DateAndTime.Day(fFinal), "00") & ";"
                            strCampoArchivo &= Format(intID24, "000000") & ";" '6

                            ' The organism gets a literal 00 prefix and the institution a 0 plus
                            ' five padded digits, as in ArchivoInusuales.
                            strCampoArchivo &= "00" & rsParam.Item("idorganismointernacional") & ";" '8
                            strCampoArchivo &= "0" & Format(CLng(rsParam.Item("idinstitucionfinanciera")), "00000") & ";" '8

                            strCampoAlerta = strCampoArchivo

                            strCampoArchivo &= Format(CType(objI24Data("plaza"), Long), "00000000") & ";" '8
                            strCampoArchivo &= objI24Data("sucCP") & ";"
                            strCampoArchivo &= Format(objI24Data("tipooperacion"), "00") & ";" '39
                            strCampoArchivo &= Format(objI24Data("instrumento"), "00") & ";" '39
                            strCampoArchivo &= objI24Data("cuenta") & ";" '20

                            If objI24Data("idpatron") = 99 Then
                                '24 
                                strCampoArchivo &= Format(objI24Data("montopesosF"), "##############0.00") & ";" '17
                            Else
                                strCampoArchivo &= Format(objI24Data("monto"), "##############0.00") & ";" '17    
                            End If


                            strCampoArchivo &= objI24Data("clave") & ";" '3
                            strCampoArchivo &= Format(Year(objI24Data("fecha")), "0000") & Format(Month(objI24Data("fecha")), "00") & Format(DateAndTime.Day(objI24Data("fecha")), "00") & ";" '8
                            ' For idalarma 2, a null detection date leaves the field empty. Other
                            ' alarms parse CStr(fechadeteccion) back into year, month and day, so
                            ' they need a non-null value.
                            If objI24Data.Item("idalarma") = 2 Then
                                If Not IsDBNull(objI24Data("fechadeteccion")) Then
                                    strCampoArchivo &= Format(Year(objI24Data("fechadeteccion")), "0000") & Format(Month(objI24Data("fechadeteccion")), "00") & Format(DateAndTime.Day(objI24Data("fechadeteccion")), "00") & ";" '8
                                Else
                                    strCampoArchivo &= ";"
                                End If
                            Else
                                Dim fechaArchivoDos As String
                                fechaArchivoDos = CStr(objI24Data("fechadeteccion"))
                                strCampoArchivo &= Format(Year(fechaArchivoDos), "0000") & Format(Month(fechaArchivoDos), "00") & Format(DateAndTime.Day(fechaArchivoDos), "00") & ";"
                            End If

                            strCampoArchivo &= objI24Data("nacionalidad") & ";" '3
                            strCampoArchivo &= objI24Data("tipopersona") & ";" '1

                            If objI24Data("tipopersona") = 2 Then
                                strCampoArchivo &= IIf(objI24Data("tipopersona") = 2, objI24Data("clientenom"), "") & ";" '120
                                strCampoArchivo &= ";" '60
                                strCampoArchivo &= ";" '60
                                strCampoArchivo &= ";" '60
                            Else
                                strCampoArchivo &= ";" & objI24Data("clienteNom").ToString.Trim & ";" 'Nombre
                                strCampoArchivo &= objI24Data("APaterno").ToString.Trim & ";" 'ApePaterno
                                strCampoArchivo &= objI24Data("AMaterno").ToString.Trim & ";" 'ApeMaterno
                            End If


                            strCampoArchivo &= objI24Data("rfc") & ";" 'Rfc de la persona origen
                            strCampoArchivo &= objRel.Reemplaza_DBNULL(objI24Data("curp"), "") & ";" '20

                            If IsDBNull(objI24Data("fnacimiento")) Then
                                strCampoArchivo &= ";" '08
                            Else
                                strCampoArchivo &= objI24.ObtenFecha(CDate(objI24Data("fnacimiento")), "yyyymmdd").ToString.Trim & ";" '08
                            End If


                            strCampoArchivo &= objI24Data("domicilio").ToString.Trim & ";" '90
                            strCampoArchivo &= objI24Data("colonia").ToString.Trim & ";" '2
                            strCampoArchivo &= Format(CType(objI24Data("plazacli"), Long), "00000000") & ";" '8
                            strCampoArchivo &= objI24Data("telefono") & ";" '60
                            strCampoArchivo &= objI24Data("id_actividad") & ";" '07

                            strCampoArchivo &= ";" ' Pais Nacimiento
                            strCampoArchivo &= ";" ' Estado Proveniencia de Fondos Efectivo           
                            strCampoArchivo &= ";" ' Tipo de Producto FF
                            strCampoArchivo &= ";" ' Numero de Producto FF   
                            strCampoArchivo &= ";"
                            strCampoArchivo &= ";"
                            'Información Complementaria                                


                            If objI24Data("nota").ToString <> "" Then
                                ' A null nota becomes empty through Reemplaza_DBNULL, and razon is
                                ' upper-cased; both end with a separator.
                                strCampoArchivo &= objI24Data("nota") & ";" '256
                            Else
                                strCampoArchivo &= objRel.Reemplaza_DBNULL(objI24Data("nota"), "") & ";" '256
                            End If
                            If objI24Data("razon").ToString <> "" Then

                                strCampoArchivo &= UCase(objI24Data("razon")) & ";"
                            Else
                                strCampoArchivo &= ";"
                            End If
                            strCampoArchivo = strCampoArchivo.ToUpper
                            Dim objValida2 As ValidaTexto = New ValidaTexto
                            strCampoArchivo = objValida2.LimpiarUrl(strCampoArchivo)
                            objSW.WriteLine(Trim(strCampoArchivo.ToUpper))


                            objI24Cliente = New clsComplejo
                            ' The consecutive advances after each written line, so rows are
                            ' numbered 000001 onward in procedure order.
                            intID24 = intID24 + 1
                            Dim sqlTRR As String = ""
                            sqlTRR = "UPDATE transaccionreporte SET " & _
                                     "idestatustransaccion = 4 where " & _
                                     "idtransaccion = " & objI24Data("idtransaccion").ToString.Trim & " " & _
                                     "and idpatron = " & objI24Data("idpatron").ToString.Trim & " " & _
                                     "and idalarma = " & objI24Data("idalarma").ToString.Trim & " " & _
                                     "and idproducto = " & objI24Data("idproducto").ToString.Trim

                            ' Unlike ArchivoInusuales, no OperacionesSinTran update follows, so
                            ' rows that exist only in that table keep their status.
                            objReporte.sbInserta(sqlTRR)

                        Next

                    End If

                End If
            End If
            ' Closes the file before the success message and the audit entry carrying the 24HRS
            ' text.
            objSW.Close()
            MsgBox("El Archivo " & strCampoTemp & " se Creo Satisfactoriamente ", MsgBoxStyle.Information, Application.ProductName)
            'Grabar a la bitacora Auditoria RT
            Dim msg As String = "GENERACION DE REPORTE RIP INUSUALES 24HRS (FECHA INICIAL : " & fInicio.ToString("dd/MM/yyyy") & ", FECHA FINAL :" & fFinal.ToString("dd/MM/yyyy") & ")"
            Dim objLog As ClassMyUtils = New ClassMyUtils
            objLog.RT_Auditoria(clsVaribles.varUsuario, 116, 1, msg)

        Catch ex As Exception
            MessageBox.Show("Error en la Generación del Reporte de Inusuales: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim Util As New ClassMyUtils
            Util.RT_Auditoria(clsVaribles.varUsuario, 116, 1, "Error al generar el archivo: " & ex.Message)

            ' The writer is closed only when it was created, after the error is shown and audited.
            If objSW IsNot Nothing Then objSW.Close()

        End Try
    End Sub

End Class
