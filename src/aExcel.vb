' Exports DataSet contents to Excel through Office interop, and each public method takes its own
' route. ExportDataset and ExportTo2Woook give every table its own worksheet and pass it to the
' shared writers Export and Export2. ExcelExport builds a formatted report with logo, title,
' filter and record total from the first table. ExportCSV writes a temporary delimited file and
' opens it in Excel, while ExportExcel and ExportToExcel write the first table cell by cell or as
' one array block. The progress form, Count and Titulo are shared class state, and the methods
' that finish show the Excel window and leave saving to the user.
Imports System.IO
Imports System.Threading
Imports System.Globalization
Imports Microsoft.Office.Interop.Excel
Public Class aExcel
    ''' <summary>
    ''' Row total of the table being written, reused as the progress bar maximum and as the divisor
    ''' of the percentage shown in the form title.
    ''' </summary>
    Public Count As Integer
    ''' <summary>
    ''' One progress form per instance, shared by every export method; its pbrAvance bar and
    ''' pbExportCancel flag are read and written during row loops.
    ''' </summary>
    Private frmBarra As New ExcProgreso
    ''' <summary>
    ''' Written into cell A1 of each sheet by Export and Export2 and appended to the audit message,
    ''' so callers set it before a sheet-per-table export.
    ''' </summary>
    Public Titulo As String = ""
    ''' <summary>
    ''' Shared by the methods that do not declare their own local Excel application; ExportCSV's
    ''' error handler closes and quits whatever this field holds.
    ''' </summary>
    Public excelApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Creates one workbook with a single sheet, then adds one more sheet per extra table, each
    ''' placed after the previous one, and fills each with Export.
    ''' </summary>
    Public Function ExportDataset(ByVal Ds As DataSet)
        Dim excelbook As Microsoft.Office.Interop.Excel.Workbook
        Dim i As Integer = 1
        Dim wks As Microsoft.Office.Interop.Excel.Worksheet
        Dim tbl As DataTable
        Dim Util As ClassMyUtils
        Dim Mensaje As String
        Try
            ' The thread culture is switched before writing because IsDate and DateTime.Parse in
            ' Export read date strings with the current culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("es-MX")
            excelApp = New Microsoft.Office.Interop.Excel.Application

            excelbook = excelApp.Workbooks.Add(Microsoft.Office.Interop.Excel.XlWBATemplate.xlWBATWorksheet)
        Catch ex As Exception
            MessageBox.Show("aExcel; ExportDataset: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaves before any sheet is touched, so no audit entry is written when Excel cannot
            ' be started.
            Exit Function
        End Try

        wks = excelbook.Worksheets(i)

        For Each tbl In Ds.Tables
            If i > 1 Then
                ' Passing the previous sheet as the After argument keeps sheets in table order;
                ' the first table reuses the sheet the workbook already has.
                wks = excelbook.Worksheets.Add(, wks)
            End If
            Export(tbl, wks)
            i = i + 1
        Next

        MessageBox.Show("Exportación completa", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.frmBarra.Close()
        ' Only the first sheet gets its columns auto-fitted, after all tables are written.
        excelApp.Sheets(1).Select()
        excelApp.Sheets(1).Columns.AutoFit()

        excelApp.Visible = True
        wks.Cells(1, 1).select()
        Util = New ClassMyUtils
        Mensaje = "Exporta a Excel " & Me.Titulo
        ' The audit call runs after Excel is shown, with the title appended to the message text.
        Util.RT_Auditoria(varUsuario, 118, 1, Mensaje)
    End Function
    ''' <summary>
    ''' Lays out one table as title in row 1, caption header in row 3 and data from row 4, writing
    ''' every cell individually through interop.
    ''' </summary>
    Private Function Export(ByVal Tbl As DataTable, ByVal ws As Microsoft.Office.Interop.Excel.Worksheet)
        Dim ColumnName As String
        Dim j As Integer = 1
        Dim k As Integer = 1
        Dim rng As Excel.Range
        Dim r As DataRow
        Dim cht As Excel.Chart
        'OBTENER EL NOMBRE DE LAS COLUMNAS DEL DataTable
        Count = Tbl.Rows.Count
        Me.frmBarra.pbrAvance.Maximum = Count
        ' Only the first sheet in the workbook is renamed; later sheets keep Excel's default
        ' names.
        If ws.Index = 1 Then ws.Name = "MINDS"
        ws.Cells(j, 1) = Titulo
        rng = ws.Cells(j, 1)
        rng.Font.Bold = True
        'AGREGAR EL EXPORTADO A UNA HOJA EN BLANCO
        j = j + 2
        For i As Integer = 0 To Tbl.Columns.Count - 1
            ws.Cells(j, k) = Tbl.Columns(i).Caption
            If Tbl.Columns(i).DataType.ToString.ToUpper = "SYSTEM.STRING" Then
                Dim Columnletter As Integer
                ' Maps a zero-based column index to its letter: index 0 gives 65, "A"; index 27
                ' gives 92, so "A" & Chr(66) = "AB"; index 52 gives 117, "B" & Chr(65) = "BA". The
                ' cases cover indices 0 to 129.
                Columnletter = 65 + i
                Select Case Columnletter

                    Case 65 To 90
                        ColumnName = Chr(Columnletter).ToString
                    Case 91 To 116
                        ColumnName = "A" & Chr(Columnletter - 26).ToString
                    Case 117 To 142
                        ColumnName = "B" & Chr(Columnletter - 52).ToString
                    Case 143 To 168
                        ColumnName = "C" & Chr(Columnletter - 78).ToString
                    Case 169 To 194
                        ColumnName = "D" & Chr(Columnletter - 104).ToString
                End Select

                ws.Columns(ColumnName & ":" & ColumnName).Select()
                ' String columns get the text format "@" before any data is written, so values
                ' such as codes with leading zeros are stored as text, not converted to numbers.
                ws.Columns(ColumnName & ":" & ColumnName).NumberFormat = "@"

            End If
            k = k + 1
        Next
        'CREAR EL ENCABEZADO
        For i As Integer = 1 To k - 1
            rng = ws.Cells(j, i)
            rng.Font.Bold = True
            rng.Cells.BorderAround(, Excel.XlBorderWeight.xlThin)
        Next
        'INCREMENTAR POSICION DE FILAS PARA IMPRIMIR LOS RECORDSETS
        j = j + 1
        'LIMPIAR Y PONER EN CEROS LAS COLUMNAS
        k = 1
        Dim rotulo As Integer = 1
        Try
            ' The cancel flag is cleared before the loop so a request from an earlier export does
            ' not stop this one.
            Me.frmBarra.pbExportCancel = False
            frmBarra.Show()

            For Each r In Tbl.Rows   'LOOP PARA LOS RECORDSETS
                For i As Integer = 0 To Tbl.Columns.Count - 1 'LOOP PARA CADA COLUMNA

                    ' A string that passes IsDate and contains "/" or "-" is parsed into a
                    ' DateTime so Excel stores a real date; the separator test keeps plain numeric
                    ' strings from being read as dates.
                    If IsDate(r(i)) And r(i).GetType.ToString.ToUpper = "SYSTEM.STRING" And _
                      ((r(i).ToString.Contains("/")) Or (r(i).ToString.Contains("-"))) Then
                        ws.Cells(j, k) = DateTime.Parse(r(i))
                    Else
                        If r(i).GetType.ToString.ToUpper = "SYSTEM.TIMESPAN" Then
                            ' TimeSpan values are written as their text form rather than handed to
                            ' the cell directly.
                            ws.Cells(j, k) = r(i).ToString
                        Else
                            ws.Cells(j, k) = r(i)
                        End If
                    End If

                    ' Any value whose text starts with "01/01/1900" is rewritten as that literal
                    ' text, overriding whatever was written above.
                    If Microsoft.VisualBasic.Left(r(i).ToString, 10) = "01/01/1900" Then
                        ws.Cells(j, k) = "01/01/1900"
                    End If

                    k = k + 1
                Next
                k = 1
                j = j + 1
                Me.frmBarra.pbrAvance.Value += 1
                ' Percentage is row number times 100 over Count, rounded by CInt: row 3 of 200
                ' gives 1.5, which rounds to 2.
                Me.frmBarra.Text = "Exportando a Excel:  " & CInt((rotulo * 100) / Count).ToString & " %"
                rotulo = rotulo + 1
                ' j is the next output row, so with data starting at row 4 the first check comes
                ' after 96 rows and then every 100 rows; only here do DoEvents and the cancel
                ' check run.
                If j Mod 100 = 0 Then
                    System.Windows.Forms.Application.DoEvents()
                    If Me.frmBarra.pbExportCancel Then
                        If MessageBox.Show("¿Desea cancelar la exportación?", "Minds", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ' Exits the row loop; rows already written stay on the sheet.
                            Exit For
                        Else
                            Me.frmBarra.pbExportCancel = False
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            ' Errors are reported and swallowed, so the caller continues with the next table.
            MessageBox.Show("Hubo un problema en la exportación " & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Same layout and row handling as Export, but the sheet is always renamed to the given name
    ''' and the bar value is reset to 0, so each table starts from an empty bar.
    ''' </summary>
    Private Function Export2(ByVal Tbl As DataTable, ByVal ws As Microsoft.Office.Interop.Excel.Worksheet, ByVal name As String)
        Dim ColumnName As String
        Dim j As Integer = 1
        Dim k As Integer = 1
        Dim rng As Excel.Range
        Dim r As DataRow
        Dim cht As Excel.Chart
        'OBTENER EL NOMBRE DE LAS COLUMNAS DEL DataTable
        Count = Tbl.Rows.Count
        Me.frmBarra.pbrAvance.Maximum = Count
        Me.frmBarra.pbrAvance.Value = 0
        ' Excel rejects duplicate sheet names, and an error here is raised before the Try below,
        ' so it reaches the caller.
        ws.Name = name
        ws.Cells(j, 1) = Titulo
        rng = ws.Cells(j, 1)
        rng.Font.Bold = True
        'AGREGAR EL EXPORTADO A UNA HOJA EN BLANCO
        j = j + 2
        For i As Integer = 0 To Tbl.Columns.Count - 1
            ws.Cells(j, k) = Tbl.Columns(i).Caption
            If Tbl.Columns(i).DataType.ToString.ToUpper = "SYSTEM.STRING" Then
                Dim Columnletter As Integer
                Columnletter = 65 + i
                Select Case Columnletter

                    Case 65 To 90
                        ColumnName = Chr(Columnletter).ToString
                    Case 91 To 116
                        ColumnName = "A" & Chr(Columnletter - 26).ToString
                    Case 117 To 142
                        ColumnName = "B" & Chr(Columnletter - 52).ToString
                    Case 143 To 168
                        ColumnName = "C" & Chr(Columnletter - 78).ToString
                    Case 169 To 194
                        ColumnName = "D" & Chr(Columnletter - 104).ToString
                End Select

                ws.Columns(ColumnName & ":" & ColumnName).Select()
                ws.Columns(ColumnName & ":" & ColumnName).NumberFormat = "@"

            End If
            k = k + 1
        Next
        'CREAR EL ENCABEZADO
        For i As Integer = 1 To k - 1
            rng = ws.Cells(j, i)
            rng.Font.Bold = True
            rng.Cells.BorderAround(, Excel.XlBorderWeight.xlThin)
        Next
        'INCREMENTAR POSICION DE FILAS PARA IMPRIMIR LOS RECORDSETS
        j = j + 1
        'LIMPIAR Y PONER EN CEROS LAS COLUMNAS
        k = 1
        Dim rotulo As Integer = 1
        Try
            Me.frmBarra.pbExportCancel = False
            frmBarra.Show()

            For Each r In Tbl.Rows   'LOOP PARA LOS RECORDSETS
                For i As Integer = 0 To Tbl.Columns.Count - 1 'LOOP PARA CADA COLUMNA

                    If IsDate(r(i)) And r(i).GetType.ToString.ToUpper = "SYSTEM.STRING" And _
                      ((r(i).ToString.Contains("/")) Or (r(i).ToString.Contains("-"))) Then
                        ws.Cells(j, k) = DateTime.Parse(r(i))
                    Else
                        If r(i).GetType.ToString.ToUpper = "SYSTEM.TIMESPAN" Then
                            ws.Cells(j, k) = r(i).ToString
                        Else
                            ws.Cells(j, k) = r(i)
                        End If
                    End If

                    If Microsoft.VisualBasic.Left(r(i).ToString, 10) = "01/01/1900" Then
                        ws.Cells(j, k) = "01/01/1900"
                    End If

                    k = k + 1
                Next
                k = 1
                j = j + 1

                Me.frmBarra.pbrAvance.Value += 1
                Me.frmBarra.Text = "Exportando a Excel:  " & CInt((rotulo * 100) / Count).ToString & " %"
                rotulo = rotulo + 1
                If j Mod 100 = 0 Then
                    System.Windows.Forms.Application.DoEvents()
                    If Me.frmBarra.pbExportCancel Then
                        If MessageBox.Show("¿Desea cancelar la exportación?", "Minds", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Exit For
                        Else
                            Me.frmBarra.pbExportCancel = False
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            MessageBox.Show("Hubo un problema en la exportación " & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Function
    ''' <summary>
    ''' Builds a styled report from the first table only: logo pasted at A1, merged title, captions
    ''' in row 4, data from row 6, then auto-filter, auto-format and a record count row.
    ''' </summary>
    Public Sub ExcelExport(ByVal Ds As DataSet, ByVal lstitulo As String)
        ' The original culture is kept here and restored in Finally, which also runs on the early
        ' Exit Sub paths.
        Dim cultureCurrent As CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim excelApp As Microsoft.Office.Interop.Excel.Application
            Dim o As New clsComplejo

            o.ds = Ds
            ' Only the table count is checked; a table with no rows still produces a report with
            ' headers.
            If o.ds.Tables.Count = 0 Then
                MsgBox("Se ha realizado la búsqueda y no hay registros para mostrar. " & _
                "Revise su perfil, posiblemente no tenga acceso a ellos", MsgBoxStyle.Information)
                Exit Sub
            End If
            excelApp = New Microsoft.Office.Interop.Excel.Application
            excelApp.Visible = True
            ' en-US is used while writing, which fixes the short date form produced by "{0:d}"
            ' below to month/day/year.
            System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Dim excelWorkbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add()
            Dim ExcelWorksheet As Microsoft.Office.Interop.Excel.Worksheet = excelWorkbook.Worksheets(1)
            ExcelWorksheet.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible
            ExcelWorksheet.Activate()

            Dim executingAsm As Reflection.Assembly = _
            System.Reflection.Assembly.GetExecutingAssembly()
            Dim modules As System.Reflection.Module() = _
               executingAsm.GetModules()
            Dim executingModule As System.Reflection.Module
            Dim myFileName As String
            executingModule = modules(0)
            myFileName = executingModule.FullyQualifiedName()
            ' The logo file is looked up next to the running assembly's first module.
            Dim dirAplic As String = IO.Path.GetDirectoryName(myFileName)
            Dim LogoPatch As String = dirAplic + "\logo1.jpg"


            Dim ms As New MemoryStream()
            Using img As Drawing.Image = Drawing.Image.FromFile(LogoPatch)
                ' Copying the image into a memory stream inside Using lets the file handle close
                ' at the end of the block; the stream stays open because the bitmap below is read
                ' from it.
                img.Save(ms, img.RawFormat)
                Dim imageAsBytes As Byte() = ms.GetBuffer()

            End Using
            Dim bm As Drawing.Bitmap = CType(Drawing.Image.FromStream(ms), Drawing.Bitmap)

            'Pasamos al portapaeles el logo y luego lo pegamos en la casilla A1 de la hoja de trabajo actual.
            Clipboard.SetDataObject(bm)
            Dim rng As Microsoft.Office.Interop.Excel.Range = ExcelWorksheet.Range(ExcelWorksheet.Cells(1, 1), ExcelWorksheet.Cells(1, 1))
            rng.Select()
            ExcelWorksheet.Paste()


            'hasta aquí hemos insertado el logo, escribimos el título

            Dim Columns As Integer = o.ds.Tables(0).Columns.Count
            Dim ColumnName As String
            Dim xlsTitulo As Microsoft.Office.Interop.Excel.Range

            ' The end column letter is Chr(Columns + 65), one column past the last data column:
            ' with 5 columns the title spans A1:F1. Being a single Chr, it stays a letter only up
            ' to 25 columns.
            ExcelWorksheet.get_Range("A1:" & Microsoft.VisualBasic.Chr(Columns + 65) & "1").Merge()
            ExcelWorksheet.get_Range("A1:" & Microsoft.VisualBasic.Chr(Columns + 65) & "1").Value = lstitulo
            ExcelWorksheet.get_Range("A1:" & Microsoft.VisualBasic.Chr(Columns + 65) & "1").Font.Bold = True
            ExcelWorksheet.get_Range("A1:" & Microsoft.VisualBasic.Chr(Columns + 65) & "1").Font.Size = 15
            ExcelWorksheet.get_Range("A1:" & Microsoft.VisualBasic.Chr(Columns + 65) & "1").HorizontalAlignment = -4108
            ' Row 2 is a merged, empty italic band between the title and the header row.
            ExcelWorksheet.get_Range("A2:g2").Merge()
            ExcelWorksheet.get_Range("A2:g2").Value = ""
            ExcelWorksheet.get_Range("A2:g2").Font.Italic = True
            ExcelWorksheet.get_Range("A2:g2").Font.Size = 13
            'ES HORA DE ESCRIBIR ELNOMBRE DE LAS COLUMNAS

            Dim i, j As Integer
            Dim NtCol As String
            Dim ca As Integer = 65

            For i = 0 To Columns - 1
                NtCol = o.ds.Tables(0).Columns(i).Caption
                ' Header letters also come from Chr, starting at 65 for "A", one per column.
                xlsTitulo = ExcelWorksheet.get_Range(Microsoft.VisualBasic.Chr(ca) & "4")
                xlsTitulo.Value = NtCol

                xlsTitulo.EntireColumn.AutoFit()
                ca += 1
            Next

            'Escritura de datos propiamente
            Dim Rows As Integer
            j = 6
            Dim row As Integer = 6
            ColumnName = ""


            ' Output rows start at 6, leaving row 5 blank; the row counter is separate from the
            ' table index j.
            For j = 0 To o.ds.Tables(0).Rows.Count - 1
                ca = 65
                For i = 0 To Columns - 1
                    ' DBNull cells are written as empty strings.
                    If IsDBNull(o.ds.Tables(0).Rows(j)(i)) Then
                        xlsTitulo = ExcelWorksheet.get_Range(Microsoft.VisualBasic.Chr(ca) & row)
                        xlsTitulo.Value = ""
                    Else

                        ' The raw value is written first, then replaced by the formatted value
                        ' chosen below.
                        ExcelWorksheet.Cells(row, Microsoft.VisualBasic.Chr(ca)) = o.ds.Tables(0).Rows(j)(i)
                        xlsTitulo = ExcelWorksheet.get_Range(Microsoft.VisualBasic.Chr(ca) & row)
                        ' Numeric strings stay text, so a code like "0012" keeps its zeros. Whole
                        ' numbers use format "0" and fractions keep the General format.
                        If IsNumeric(o.ds.Tables(0).Rows(j)(i)) AndAlso Not TypeOf o.ds.Tables(0).Rows(j)(i) Is String Then
                            xlsTitulo.Value = String.Format("{0:G}", o.ds.Tables(0).Rows(j)(i))
                            ' Whole values get format "0" and fractional ones keep General: 12.0
                            ' gives "0", 12.5 gives "General".
                            xlsTitulo.NumberFormat = If(Math.Floor(CDbl(o.ds.Tables(0).Rows(j)(i))) = CDbl(o.ds.Tables(0).Rows(j)(i)), "0", "General")
                        Else
                            If IsDate(o.ds.Tables(0).Rows(j)(i)) Then
                                ' Values that pass IsDate are written in short-date form under the
                                ' en-US culture set above.
                                xlsTitulo.Value = String.Format("{0:d}", o.ds.Tables(0).Rows(j)(i))
                            Else
                                ' Remaining values get a leading space, which makes Excel keep
                                ' them as text instead of converting them.
                                xlsTitulo.Value = " " & o.ds.Tables(0).Rows(j)(i).ToString
                            End If

                        End If
                    End If

                    ca += 1
                Next

                row += 1
            Next
            ' With N data rows, row is 6 + N after the loop and 7 + N here; for N = 3 the data
            ' fills rows 6 to 8 and the total goes on row 10.
            row += 1

            ' The formatted block runs from the header row 4 to row - 1, which for N = 3 is row 9.
            Dim rngTxTitulos As Microsoft.Office.Interop.Excel.Range = ExcelWorksheet.get_Range("A4:" & Microsoft.VisualBasic.Chr(Columns + 65) & (row - 1).ToString)


            rngTxTitulos.Select()
            rngTxTitulos.Columns.AutoFit()
            ' Applies an auto-filter on the first field of the block.
            rngTxTitulos.AutoFilter(1, , Microsoft.Office.Interop.Excel.XlAutoFilterOperator.xlAnd, , True)
            rngTxTitulos.AutoFormat(CType(18, Microsoft.Office.Interop.Excel.XlRangeAutoFormat), , , False)

            'ESCRIBIR EL TOTAL DE REGISTROS
            rngTxTitulos = ExcelWorksheet.get_Range("A" & row.ToString & ":" & "z" & row.ToString)
            rngTxTitulos.Select()
            rngTxTitulos.Font.Bold = True
            rngTxTitulos.Font.Italic = True
            ExcelWorksheet.Cells(row, 1) = "Total de Registros "
            ' COUNTA counts every non-empty cell in column A, text included.
            ExcelWorksheet.Cells(row, 3) = "=counta(A6:a" & (row - 1).ToString & ")"
            ' Only the references are dropped; Excel stays open and visible for the user.
            ExcelWorksheet = Nothing
            excelWorkbook = Nothing

        Catch ex As Exception
            MessageBox.Show("Problemas al exportar " & ex.Message, "Minds", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = cultureCurrent
        End Try

    End Sub
    ''' <summary>
    ''' Writes the first table as a delimited temporary CSV with a fixed header, opens it in Excel,
    ''' then splits column A on "|".
    ''' </summary>
    Public Function ExportCSV(ByVal Ds As DataSet)
        Dim reportTemp As String
        Dim sw As StreamWriter
        Dim line As String
        Dim rowIdx As Integer = 0
        Dim colIdx As Integer = 0
        Try
            ' Repeats until the generated name is free, since names built from the clock can
            ' repeat.
            Do
                reportTemp = generarNombreArchivo()
            Loop While File.Exists(reportTemp)
            ' Nothing is written or opened when the first table has no rows.
            If Ds.Tables(0).Rows.Count > 0 Then
                sw = New StreamWriter(reportTemp)
                Dim strlist As String = _
                System.Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator()
                ' The header has 28 fixed names, matching the A1:AB1 range styled after opening;
                ' it is not built from the table's columns.
                line = "Registro en Lista" & strlist & "NIC" & strlist & "CLIENTE" & strlist & "Nombre Figura" & strlist & "Tipo Figura" & strlist & "Nombre Coincidencia" & strlist & "Alias Coincidencia" & strlist & "Observaciones Coincidencia" & strlist & "Porcentaje Nombre" & strlist & "Porcentaje Observaciones" & strlist & "Organismo" & strlist & "Estatus" & strlist & "Fecha Coincidencia" & strlist & "Fecha Cambio" & strlist & "Comentario" & strlist & "CLIENTE RFC" & strlist & "LISTA RFC" & strlist & "ID LISTA" & strlist & "id_status" & strlist & "Id_Organismo" & strlist & "figura" & strlist & "IDCliente" & strlist & "Id_Figura" & strlist & "ORGANISMO QUIEN ES QUIEN" & strlist & "CURP" & strlist & "ESTATUS QUIEN ES QUIEN" & strlist & "TIPO DE OFICIO" & strlist & "FECHA OFICIO"
                sw.WriteLine(line)
                ' Row count plus one for the header line, used as the last row of the range passed
                ' to TextToColumns.
                rowIdx = Ds.Tables(0).Rows.Count + 1
                colIdx = Ds.Tables(0).Columns.Count + 1
                Dim row As DataRow
                For Each row In Ds.Tables(0).Rows
                    For Each cell In row.ItemArray
                        ' Commas inside values become "*" so they cannot split a field; each cell,
                        ' including the last, is followed by the separator.
                        sw.Write(cell.ToString.Replace(",", "*") & strlist)
                    Next
                    sw.WriteLine()
                Next
                sw.Flush()
                sw.Close()

                Dim fi As New FileInfo(reportTemp)

                Dim extension As String = fi.Extension()
                Dim baseName As String = fi.Name()
                Dim directory As String = fi.DirectoryName()
                Dim reportNoExt As String = directory & "\" & _
                baseName.Replace(extension, "") & ".xlsx"
                excelApp = New Microsoft.Office.Interop.Excel.Application
                excelApp.Workbooks.Open(reportTemp)
                excelApp.Sheets(1).Name = "MINDS"
                excelApp.Sheets(1).Range("A1:AB1").Font.Bold = True
                excelApp.Sheets(1).Range("A1:AB1").BorderAround(ColorIndex:=0, Weight:=Excel.XlBorderWeight.xlThick)
                ' Clears the copy mode on the application before the text split runs.
                excelApp.Application.CutCopyMode = 0
                excelApp.Workbooks.Application.CutCopyMode = 0
                excelApp.Sheets(1).Application.CutCopyMode = False
                Dim range As Microsoft.Office.Interop.Excel.Range = CType(excelApp.Sheets(1).Range("A1:A" & rowIdx), Microsoft.Office.Interop.Excel.Range)
                ' Re-splits column A in place, treating "|" as a field delimiter.
                excelApp.Sheets(1).Range("A1:A" & rowIdx).TextToColumns( _
                    Destination:=range, DataType:=Excel.XlTextParsingType.xlDelimited, _
                    Other:=True, OtherChar:="|")

                excelApp.Sheets(1).Columns.AutoFit()
                excelApp.Visible = True
            End If
        Catch ex As Exception
            ' On any error the Excel instance held in the shared field is closed and quit so no
            ' hidden process is left.
            If excelApp IsNot Nothing Then
                excelApp.Workbooks.Close()
                excelApp.Quit()
                excelApp = Nothing
            End If
            MsgBox([ex].Message)
        End Try
    End Function

    ''' <summary>
    ''' Name is the temp folder plus seconds and milliseconds of the current time: second 7 and
    ''' millisecond 45 give "745.csv".
    ''' </summary>
    Private Function generarNombreArchivo()
        Return Path.GetTempPath & Now.Second() & Now.Millisecond() & ".csv"
    End Function

    ''' <summary>
    ''' Writes the first table's column names in row 1 and every value as its ToString text from row
    ''' 2, one interop call per cell, then shows Excel.
    ''' </summary>
    Public Function ExportExcel(ByVal Ds As DataSet)
        Dim reportTemp As String
        Dim sw As StreamWriter
        Dim line As String
        Dim rowIdx As Integer = 0
        Dim colIdx As Integer = 0
        Dim renglon As Integer = 1
        Dim columna As Integer = 1
        ' A local Excel instance, so the error handler below closes this one and not the shared
        ' field.
        Dim excelApp As Excel.Application = Nothing
        Try
            Do
                reportTemp = generarNombreArchivo()
            Loop While File.Exists(reportTemp)
            If Ds.Tables(0).Rows.Count > 0 Then

                excelApp = New Microsoft.Office.Interop.Excel.Application
                Dim excelbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(Microsoft.Office.Interop.Excel.XlWBATemplate.xlWBATWorksheet)
                Dim wks As Excel.Worksheet = excelbook.Worksheets(1)

                ' Headers use ColumnName, not Caption as in the other writers.
                For i = 1 To Ds.Tables(0).Columns.Count
                    wks.Cells(renglon, i).value = Ds.Tables(0).Columns(i - 1).ColumnName
                Next
                renglon += 1
                columna = 1


                For Each row As DataRow In Ds.Tables(0).Rows
                    Dim fields As Object() = row.ItemArray

                    For Each y As Object In fields
                        wks.Cells(renglon, columna).value = y.ToString
                        columna += 1

                    Next
                    renglon += 1
                    columna = 1

                Next
                excelApp.Sheets(1).Columns.AutoFit()
                excelApp.Visible = True
            End If
        Catch ex As Exception
            If excelApp IsNot Nothing Then
                excelApp.Workbooks.Close()
                excelApp.Quit()
                excelApp = Nothing
            End If
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Collects the first table into a two-dimensional string array and assigns it to the sheet in
    ''' one range write, with the progress bar tracking the array fill.
    ''' </summary>
    Public Function ExportToExcel(ByVal Ds As DataSet)
        Dim renglon As Integer = 0
        Dim registros As Integer = 0
        Dim columna As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Total As Integer = 0

        Dim excelApp As Excel.Application = Nothing
        Try
            If Ds.Tables(0).Rows.Count > 0 Then
                frmBarra.Text = "Exportando a Excel: " & 0 & " %"
                frmBarra.Show()

                excelApp = New Microsoft.Office.Interop.Excel.Application
                Dim excelbook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Add(Microsoft.Office.Interop.Excel.XlWBATemplate.xlWBATWorksheet)
                Dim wks As Excel.Worksheet = excelbook.Worksheets(1)
                wks.Name = "MINDS"
                registros = Ds.Tables(0).Rows.Count + 1
                ' The bar limit is the row count plus 10 percent: 100 rows give registros 101 and
                ' Total CInt(111.1) = 111, so the bar is not full when the array is done and is
                ' forced to its maximum after the sheet write.
                Total = CInt(registros + (registros * 0.1))
                Me.frmBarra.pbrAvance.Maximum = CInt(Total)
                System.Windows.Forms.Application.DoEvents()
                ' VB array bounds are upper indices, so this holds registros + 1 rows and one more
                ' column than the table; row 0 takes the column names.
                Dim FromThisData(registros, Ds.Tables(0).Columns.Count) As String
                For j = 0 To Ds.Tables(0).Columns.Count - 1
                    FromThisData(i, j) = Ds.Tables(0).Columns(j).ColumnName
                Next
                Me.frmBarra.pbrAvance.Value += 1
                i = i + 1

                columna = 0

                For Each row As DataRow In Ds.Tables(0).Rows
                    Dim fields As Object() = row.ItemArray
                    For Each x As Object In fields
                        FromThisData(i, columna) = x.ToString
                        columna += 1
                    Next
                    i += 1
                    columna = 0
                    frmBarra.Text = "Exportando a Excel:  " & CInt((i * 100) / Total).ToString & " %"
                    Me.frmBarra.pbrAvance.Value += 1
                Next
                System.Windows.Forms.Application.DoEvents()
                ' The target range is fixed at 28 columns, A to AB, and registros rows, which
                ' covers the header row plus every data row.
                excelbook.Worksheets(1).Range("A1:AB" & registros) = FromThisData
                excelApp.Sheets(1).Range("A1:AB1").Font.Bold = True
                excelApp.Sheets(1).Range("A1:AB1").BorderAround(ColorIndex:=0, Weight:=Excel.XlBorderWeight.xlThin)


                excelApp.Sheets(1).Columns.AutoFit()
                excelApp.Sheets(1).Activate()

                excelApp.Visible = True
                frmBarra.Text = "Exportando a Excel:  " & 100 & " %"
                Me.frmBarra.pbrAvance.Value = Me.frmBarra.pbrAvance.Maximum
                Me.frmBarra.Close()
            End If
            Dim Util As ClassMyUtils
            Dim Mensaje As String
            Util = New ClassMyUtils
            Mensaje = "Exporta a Excel Coincidencia Listas"
            ' The audit entry is written even when the table has no rows and nothing was exported.
            Util.RT_Auditoria(varUsuario, 118, 1, Mensaje)
        Catch ex As Exception
            ' Closes the progress form first so it does not stay open after a failure.
            Me.frmBarra.Close()
            If excelApp IsNot Nothing Then
                excelApp.Workbooks.Close()
                excelApp.Quit()
                excelApp = Nothing
            End If
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sheet-per-table flow as ExportDataset, but sheets are written with Export2, which gives
    ''' each sheet a name derived from its table.
    ''' </summary>
    Public Function ExportTo2Woook(ByVal Ds As DataSet)
        Dim excelbook As Microsoft.Office.Interop.Excel.Workbook
        Dim i As Integer = 1
        Dim wks As Microsoft.Office.Interop.Excel.Worksheet
        Dim tbl As DataTable
        Dim Util As ClassMyUtils
        Dim Mensaje As String
        Try
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.CreateSpecificCulture("es-MX")
            excelApp = New Microsoft.Office.Interop.Excel.Application

            excelbook = excelApp.Workbooks.Add(Microsoft.Office.Interop.Excel.XlWBATemplate.xlWBATWorksheet)
        Catch ex As Exception
            ' Unlike ExportDataset, the method does not leave after this message.
            MessageBox.Show("aExcel; ExportTo2: " & ex.Message, "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        wks = excelbook.Worksheets(i)


        For Each tbl In Ds.Tables
            If i > 1 Then
                wks = excelbook.Worksheets.Add(, wks)
            End If

            ' Two known table names get fixed sheet names; any other table is named after itself.
            If tbl.TableName = "ReporteJ14_1" Then
                Export2(tbl, wks, "Resumen")
            ElseIf tbl.TableName = "ReporteJ14_2" Then
                Export2(tbl, wks, "Análisis")
            Else
                Export2(tbl, wks, tbl.TableName)
            End If
            i = i + 1
        Next


        MessageBox.Show("Exportación completa", "MINDS", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.frmBarra.Close()
        excelApp.Sheets(1).Select()
        excelApp.Sheets(1).Columns.AutoFit()

        excelApp.Visible = True
        Util = New ClassMyUtils
        Mensaje = "Exporta a Excel " & Me.Titulo
        Util.RT_Auditoria(varUsuario, 118, 1, Mensaje)
    End Function

End Class
