' Stand-in for the Excel primary interop assembly (namespace Microsoft.Office.Interop.Excel): Excel is
' a host program, so this keeps the cells written in memory, and when the application is made
' Visible it writes each worksheet as tab-separated text into the temp folder and prints the path.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlWBATemplate
        xlWBATWorksheet = -4167
    End Enum

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
    End Enum

    Public Enum XlAutoFilterOperator
        xlAnd = 1
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
        xlThick = 4
    End Enum

    Public Enum XlTextParsingType
        xlDelimited = 1
    End Enum

    Public Enum XlRangeAutoFormat
        xlRangeAutoFormatNone = -4142
    End Enum

    Public Class Chart
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Italic As Object
        Public Property Size As Object
    End Class

    Public Class Application
        Friend ReadOnly Books As New List(Of Workbook)
        Private _visible As Boolean
        Public ReadOnly Property Workbooks As Workbooks
        Public Property CutCopyMode As Object

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ' The worksheets of the workbook added or opened last.
        Public ReadOnly Property Sheets As Sheets
            Get
                Return Books(Books.Count - 1).Worksheets
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Not value Then Return
                Dim stamp = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff")
                For b = 0 To Books.Count - 1
                    For s = 0 To Books(b).Worksheets.Items.Count - 1
                        Dim file = Path.Combine(Path.GetTempPath(), "excel-" & stamp & "-" & (b + 1) & "-" & (s + 1) & ".tsv")
                        IO.File.WriteAllText(file, Books(b).Worksheets.Items(s).ToText())
                        Console.WriteLine(file)
                    Next
                Next
            End Set
        End Property

        ''' <summary>
        ''' Quit does nothing in this stub, whereas Excel's Quit closes the application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public ReadOnly Property Application As Application

        Friend Sub New(app As Application)
            Application = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim book As New Workbook(Application)
            Application.Books.Add(book)
            Return book
        End Function

        ' As Excel opens a .csv: a row a line, cells split by the list separator.
        Public Function Open(Filename As String) As Workbook
            Dim book = Add()
            Dim ws As Worksheet = book.Worksheets(1)
            ws.Name = Path.GetFileNameWithoutExtension(Filename)
            Dim lines = File.ReadAllLines(Filename)
            For r = 0 To lines.Length - 1
                Dim cells = lines(r).Split(New String() {Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator}, StringSplitOptions.None)
                For c = 0 To cells.Length - 1
                    ws.SetCell(r + 1, c + 1, cells(c))
                Next
            Next
            Return book
        End Function

        Public Sub Close()
            Application.Books.Clear()
        End Sub
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As Sheets

        Friend Sub New(app As Application)
            Worksheets = New Sheets(app)
            Worksheets.Add()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _app As Application
        Friend ReadOnly Items As New List(Of Worksheet)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ' By position from 1, or by name.
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                ' A name that matches no sheet gives Nothing here, while Excel raises an error.
                If TypeOf Index Is String Then Return Items.Find(Function(w) String.Equals(w.Name, Index, StringComparison.OrdinalIgnoreCase))
                Return Items(CInt(Index) - 1)
            End Get
        End Property

        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing) As Object
            Dim ws As New Worksheet(_app) With {.Name = "Sheet" & (Items.Count + 1), .Owner = Me}
            ' With neither Before nor After the new sheet goes first here; Excel puts it before
            ' the active sheet.
            Items.Insert(If(After IsNot Nothing, Items.IndexOf(After) + 1, If(Before IsNot Nothing, Items.IndexOf(Before), 0)), ws)
            Return ws
        End Function
    End Class

    ' Holds the cells. get_Range is here because a class cannot hold both it and the property Range.
    Public Class _Worksheet
        Friend Const MaxRows As Integer = 1048576
        Private ReadOnly _cells As New Dictionary(Of Long, Object)
        Public ReadOnly Property Application As Application
        Public Property Name As String
        Public Property Visible As Object = XlSheetVisibility.xlSheetVisible

        Friend Sub New(app As Application)
            Application = app
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRows, 16384)
            End Get
        End Property

        ''' <summary>
        ''' Columns is the whole sheet here, so Columns(2) gives cell A2 rather than column B as in
        ''' Excel; an address such as "B:B" still names the column.
        ''' </summary>
        Public ReadOnly Property Columns As Range
            Get
                Return Cells
            End Get
        End Property

        ' "A1", "A1:AB5", "A:A", or two ranges as corners.
        Public Function get_Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            If TypeOf Cell1 Is Range Then
                Dim a As Range = Cell1, b As Range = If(Cell2, Cell1)
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End If
            Dim parts = CStr(Cell1).Split(":"c)
            Dim first = Corner(parts(0), 1), last = Corner(parts(parts.Length - 1), MaxRows)
            Return New Range(Me, first(0), first(1), last(0), last(1))
        End Function

        Private Shared Function Corner(address As String, wholeColumnRow As Integer) As Integer()
            ' Only letters followed by optional digits match, so addresses such as "$A$1" or a
            ' row-only "1:1" are not read as Excel reads them.
            Dim m = Regex.Match(address.Trim(), "^([A-Za-z]+)(\d*)$")
            Return {If(m.Groups(2).Value = "", wholeColumnRow, CInt(m.Groups(2).Value)), Range.ColumnNumber(m.Groups(1).Value)}
        End Function

        Friend Function GetCell(r As Integer, c As Integer) As Object
            Dim v As Object = Nothing
            _cells.TryGetValue(CLng(r) * 100000 + c, v)
            Return v
        End Function

        Friend Sub SetCell(r As Integer, c As Integer, v As Object)
            _cells(CLng(r) * 100000 + c) = v
        End Sub

        Friend Function ToText() As String
            Dim rows = 0, cols = 0
            For Each k In _cells.Keys
                rows = Math.Max(rows, CInt(k \ 100000))
                cols = Math.Max(cols, CInt(k Mod 100000))
            Next
            Dim sb As New Text.StringBuilder
            For r = 1 To rows
                Dim line As New List(Of String)
                For c = 1 To cols
                    line.Add(Regex.Replace(Convert.ToString(GetCell(r, c)), "[\t\r\n]", " "))
                Next
                sb.AppendLine(String.Join(vbTab, line))
            Next
            Return sb.ToString()
        End Function

        Public Sub Activate()
        End Sub

        Public Sub [Select]()
        End Sub

        ''' <summary>
        ''' Activate, Select and Paste do nothing here; Excel's Paste puts the clipboard's contents
        ''' on the sheet.
        ''' </summary>
        Public Sub Paste()
        End Sub
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Friend Owner As Sheets

        ' Its position in the workbook, from 1.
        Public ReadOnly Property Index As Integer
            Get
                Return Owner.Items.IndexOf(Me) + 1
            End Get
        End Property

        Friend Sub New(app As Application)
            MyBase.New(app)
        End Sub

        Public Shadows Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Object
            Get
                Return MyBase.get_Range(Cell1, Cell2)
            End Get
            Set(value As Object)
                MyBase.get_Range(Cell1, Cell2).Value = value
            End Set
        End Property
    End Class

    Public Class Range
        Friend ReadOnly Sheet As _Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Public ReadOnly Property Font As New Font
        Public Property NumberFormat As Object
        Public Property HorizontalAlignment As Object

        Friend Sub New(sheet As _Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Sheet = sheet
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        End Sub

        Friend Shared Function ColumnNumber(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpperInvariant()
                n = n * 26 + AscW(ch) - 64
            Next
            Return n
        End Function

        ' A cell counted from this range's top left (the column may be a letter); an address alone
        ' such as "A:A" names a range of the sheet. Setting it sets that cell's value.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If TypeOf RowIndex Is String AndAlso ColumnIndex Is Nothing Then Return Sheet.get_Range(RowIndex)
                Dim c = If(ColumnIndex Is Nothing, 1, If(TypeOf ColumnIndex Is String, ColumnNumber(ColumnIndex), CInt(ColumnIndex)))
                Return New Range(Sheet, R1 + CInt(RowIndex) - 1, C1 + c - 1, R1 + CInt(RowIndex) - 1, C1 + c - 1)
            End Get
            Set(value As Object)
                DirectCast(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ' The top left cell's value; setting it fills the range, from a two-dimensional array if given one.
        Public Property Value As Object
            Get
                ' For a range of several cells Excel gives a two-dimensional array, but this stub
                ' gives only the top left cell's value.
                Return Sheet.GetCell(R1, C1)
            End Get
            Set(value As Object)
                Dim a = TryCast(value, Array)
                For r = R1 To R2
                    For c = C1 To C2
                        ' A one-dimensional array is stored whole in every cell here, while Excel
                        ' spreads its items across a row.
                        If a Is Nothing OrElse a.Rank <> 2 Then
                            Sheet.SetCell(r, c, value)
                        ElseIf r - R1 < a.GetLength(0) AndAlso c - C1 < a.GetLength(1) Then
                            Sheet.SetCell(r, c, a.GetValue(r - R1 + a.GetLowerBound(0), c - C1 + a.GetLowerBound(1)))
                        End If
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(Sheet, 1, C1, _Worksheet.MaxRows, C2)
            End Get
        End Property

        ' Splits the text of the range's cells at OtherChar into the columns from Destination on.
        Public Function TextToColumns(Optional Destination As Object = Nothing, Optional DataType As Object = Nothing, Optional Other As Object = Nothing, Optional OtherChar As Object = Nothing) As Object
            Dim d As Range = If(Destination, Me)
            For r = R1 To R2
                Dim parts = If(CBool(If(Other, False)), Convert.ToString(Sheet.GetCell(r, C1)).Split(CStr(OtherChar)(0)), {Convert.ToString(Sheet.GetCell(r, C1))})
                For i = 0 To parts.Length - 1
                    Sheet.SetCell(d.R1 + r - R1, d.C1 + i, parts(i))
                Next
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' BorderAround, AutoFilter, AutoFormat, Merge, AutoFit and Select ignore their arguments
        ''' and change nothing here, unlike Excel's.
        ''' </summary>
        Public Function BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As Object = Nothing, Optional ColorIndex As Object = Nothing, Optional Color As Object = Nothing) As Object
            Return Nothing
        End Function

        Public Function AutoFilter(Optional Field As Object = Nothing, Optional Criteria1 As Object = Nothing, Optional [Operator] As Object = Nothing, Optional Criteria2 As Object = Nothing, Optional VisibleDropDown As Object = Nothing) As Object
            Return Nothing
        End Function

        Public Function AutoFormat(Optional Format As Object = Nothing, Optional Number As Object = Nothing, Optional Font As Object = Nothing, Optional Alignment As Object = Nothing) As Object
            Return Nothing
        End Function

        Public Sub Merge()
        End Sub

        Public Sub AutoFit()
        End Sub

        Public Sub [Select]()
        End Sub
    End Class

End Namespace
