' Stand-in for the ComponentOne True DBGrid for WinForms (namespace C1.Win.C1TrueDBGrid): only the
' members the program calls. A Control that shows the bound table through an inner DataGridView over
' a DataView; rows are counted and read in that view's order (filter and sort included).
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace C1.Win.C1TrueDBGrid

    ''' <summary>
    ''' Turns the bound table into three lists built in the same order: the inner grid's columns,
    ''' Columns and Split.DisplayColumns. The cell handlers look up a column by its ColumnIndex, so
    ''' they depend on that shared order. During formatting, each cell's shown value is replaced by
    ''' its column's CellText, so ValueItems translation, the Currency format, FetchRowStyle and
    ''' regex styles change only what is displayed. Check box painting and check box clicks both
    ''' compare that text with "True". A click raises SelChange before the current row moves, and a
    ''' cancelled SelChange leaves the row where it was.
    ''' </summary>
    Public Enum DataViewEnum
        Normal
        GroupBy
    End Enum

    Public Enum MultiSelectEnum
        None
        Simple
    End Enum

    Public Enum PresentationEnum
        Normal
        CheckBox
    End Enum

    Public Enum CellStyleFlag
        AllCells
    End Enum

    Public Class Style
        Public Property ForeColor As Color
        Public Property BackColor As Color

        Friend Sub ApplyTo(s As DataGridViewCellStyle)
            If Not BackColor.IsEmpty Then s.BackColor = BackColor
            If Not ForeColor.IsEmpty Then s.ForeColor = ForeColor
        End Sub
    End Class

    Public Class CancelEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class FetchRowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property CellStyle As New Style

        Friend Sub New(row As Integer)
            Me.Row = row
        End Sub
    End Class

    Public Class PrintInfo
        Public Property PageSettings As System.Drawing.Printing.PageSettings
    End Class

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class ValueItem
        Public Property Value As Object
        Public Property DisplayValue As Object

        Public Sub New(value As Object, displayValue As Object)
            Me.Value = value
            Me.DisplayValue = displayValue
        End Sub
    End Class

    Public Class ValueItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueItem)
    End Class

    Public Class ValueItems
        Private ReadOnly _col As C1DataColumn
        Private _presentation As PresentationEnum
        Public ReadOnly Property Values As New ValueItemCollection
        Public Property Translate As Boolean

        Friend Sub New(col As C1DataColumn)
            _col = col
        End Sub

        ' CheckBox shows the column as check boxes that a click ticks when the grid allows updates.
        Public Property Presentation As PresentationEnum
            Get
                Return _presentation
            End Get
            Set(value As PresentationEnum)
                _presentation = value
                _col.CheckBox = value = PresentationEnum.CheckBox
            End Set
        End Property

        Friend Function Display(v As Object) As Object
            If Translate Then
                For Each item In Values
                    If Convert.ToString(item.Value) = Convert.ToString(v) Then Return item.DisplayValue
                Next
            End If
            Return v
        End Function

        ' The stored value whose display is the given one (the value a tick writes).
        Friend Function Stored(display As Boolean, type As Type) As Object
            If type Is GetType(Boolean) Then Return display
            For Each item In Values
                If CBool(item.DisplayValue) = display Then Return Convert.ChangeType(item.Value, type)
            Next
            Return display
        End Function
    End Class

    Public Class GroupInfo
        Private ReadOnly _col As C1DataColumn
        Private _visible As Boolean

        Friend Sub New(col As C1DataColumn)
            _col = col
        End Sub

        ' Setting it marks the column as the one the GroupBy view groups by.
        Public Property ColumnVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _col.Grid.GroupColumn = _col
                _col.Grid.ApplySort()
            End Set
        End Property
    End Class

    Public Class C1DataColumn
        Friend ReadOnly Grid As C1TrueDBGrid
        Friend ReadOnly Name As String
        Friend ReadOnly GridColumn As DataGridViewColumn
        Friend CheckBox As Boolean
        Public ReadOnly Property ValueItems As ValueItems
        Public ReadOnly Property GroupInfo As GroupInfo

        Friend Sub New(grid As C1TrueDBGrid, name As String, gridColumn As DataGridViewColumn)
            Me.Grid = grid
            Me.Name = name
            Me.GridColumn = gridColumn
            ValueItems = New ValueItems(Me)
            GroupInfo = New GroupInfo(Me)
        End Sub

        ' "Currency" shows the column's numbers as money.
        Public Property NumberFormat As String

        ' Value and Text of the current row (Grid.Row).
        Public ReadOnly Property Value As Object
            Get
                If Grid.Row < 0 OrElse Grid.Row >= Grid.RowCount Then Return Nothing
                Return CellValue(Grid.Row)
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                If Grid.Row < 0 OrElse Grid.Row >= Grid.RowCount Then Return ""
                Return CellText(Grid.Row)
            End Get
        End Property

        Public Function CellValue(row As Integer) As Object
            Return Grid.View(row)(Name)
        End Function

        Public Function CellText(row As Integer) As String
            Dim v = ValueItems.Display(CellValue(row))
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If NumberFormat = "Currency" AndAlso IsNumeric(v) Then Return String.Format("{0:C}", v)
            Return v.ToString()
        End Function
    End Class

    Public Class C1DataColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of C1DataColumn)
        Private ReadOnly _grid As C1TrueDBGrid

        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
        End Sub

        ' By name, whatever the case.
        Default Public Overloads ReadOnly Property Item(name As String) As C1DataColumn
            Get
                For Each c In Me
                    If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Throw New ArgumentException("No column named " & name)
            End Get
        End Property

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _grid.Split.DisplayColumns.Clear()
            _grid.Inner.Columns.Clear()
        End Sub
    End Class

    Public Class C1DisplayColumn
        Friend ReadOnly Column As C1DataColumn
        Friend ReadOnly RegexStyles As New List(Of KeyValuePair(Of Regex, Style))
        Public Property FetchStyle As Boolean

        Friend Sub New(column As C1DataColumn)
            Me.Column = column
        End Sub

        ' The bound data column's name.
        Public ReadOnly Property Name As String
            Get
                Return Column.Name
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return Column.GridColumn.Visible
            End Get
            Set(value As Boolean)
                Column.GridColumn.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return Column.GridColumn.Width
            End Get
            Set(value As Integer)
                Column.GridColumn.Width = value
            End Set
        End Property

        Public Sub AutoSize()
            Column.Grid.Inner.AutoResizeColumn(Column.GridColumn.Index, DataGridViewAutoSizeColumnMode.AllCells)
        End Sub

        ' Cells whose text matches the pattern take the style's colours.
        Public Sub AddRegexCellStyle(flags As CellStyleFlag, style As Style, regex As String)
            RegexStyles.Add(New KeyValuePair(Of Regex, Style)(New Regex(regex), style))
        End Sub
    End Class

    Public Class Split
        Public ReadOnly Property DisplayColumns As New List(Of C1DisplayColumn)
    End Class

    Public Class C1TrueDBGrid
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Inner As New DataGridView
        Friend ReadOnly Split As New Split
        Friend View As System.Data.DataView
        Friend GroupColumn As C1DataColumn
        Private ReadOnly _filter As New MaskedTextBox With {.Dock = DockStyle.Top, .Visible = False} ' not a TextBox: forms walk their TextBoxes
        Private _source As Object
        Private _row As Integer
        Private _dataView As DataViewEnum
        Private _filterBar As Boolean
        Private _multiSelect As MultiSelectEnum = MultiSelectEnum.Simple

        Public ReadOnly Property Columns As C1DataColumnCollection
        Public Property AllowUpdate As Boolean = True
        Public Property EmptyRows As Boolean
        Public Property DestinationRow As Integer
        Public Property FetchRowStyles As Boolean

        ' Designer settings, kept only.
        Public Property PropBag As String
        Public ReadOnly Property PrintInfo As New PrintInfo
        Public ReadOnly Property PreviewInfo As New PreviewInfo
        Public ReadOnly Property Images As New List(Of Image)
        Public Property CaptionHeight As Integer
        Public Property RowHeight As Integer
        Public Property AllowArrows As Boolean = True
        Public Property EditDropDown As Boolean
        Public Property AllowUpdateOnBlur As Boolean
        Public Property GroupByCaption As String

        Public Event FetchRowStyle(sender As Object, e As FetchRowStyleEventArgs)
        Public Event SelChange(sender As Object, e As CancelEventArgs)

        Public Sub New()
            Columns = New C1DataColumnCollection(Me)
            Inner.Dock = DockStyle.Fill
            Inner.AutoGenerateColumns = False
            Inner.ReadOnly = True
            Inner.AllowUserToAddRows = False
            Inner.AllowUserToDeleteRows = False
            Inner.BindingContext = New BindingContext
            Controls.Add(Inner)
            Controls.Add(_filter)
            AddHandler Inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Inner.Click, Sub(s, e) OnClick(e)
            AddHandler Inner.CellClick, AddressOf InnerCellClick
            AddHandler Inner.MouseClick, AddressOf InnerMouseClick
            AddHandler Inner.CurrentCellChanged, Sub(s, e) If Inner.CurrentCell IsNot Nothing Then _row = Inner.CurrentCell.RowIndex
            AddHandler Inner.CellFormatting, AddressOf InnerCellFormatting
            AddHandler Inner.CellPainting, AddressOf InnerCellPainting
            AddHandler _filter.TextChanged, Sub(s, e) ApplyFilter()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' A DataSet (with the member naming its table), a DataTable or a DataView; Nothing unbinds.
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            _source = dataSource
            Inner.DataSource = Nothing
            Columns.Clear()
            GroupColumn = Nothing
            _row = 0
            Dim table As DataTable = Nothing
            If TypeOf dataSource Is DataSet Then
                table = If(String.IsNullOrEmpty(dataMember), dataSource.Tables(0), dataSource.Tables(dataMember))
            ElseIf TypeOf dataSource Is System.Data.DataView Then
                table = dataSource.Table
            ElseIf TypeOf dataSource Is DataTable Then
                table = dataSource
            End If
            If TypeOf dataSource Is DataSet AndAlso Not String.IsNullOrEmpty(dataMember) AndAlso BindingContext IsNot Nothing Then
                ' A member of a DataSet shows the form's own view of it, so its sort reaches the form's bindings.
                View = CType(BindingContext(dataSource, dataMember), CurrencyManager).List
            Else
                View = If(table Is Nothing, Nothing, New System.Data.DataView(table))
            End If
            If table IsNot Nothing Then
                For Each dc As DataColumn In table.Columns
                    Dim gc As New DataGridViewTextBoxColumn With {.Name = dc.ColumnName, .HeaderText = dc.ColumnName, .DataPropertyName = dc.ColumnName}
                    Inner.Columns.Add(gc)
                    Dim col As New C1DataColumn(Me, dc.ColumnName, gc) With {.CheckBox = dc.DataType Is GetType(Boolean)}
                    Columns.Add(col)
                    Split.DisplayColumns.Add(New C1DisplayColumn(col))
                Next
                ApplyFilter()
                ApplySort()
            End If
            Inner.DataSource = View
        End Sub

        ' What was bound: the DataSet given to SetDataBinding, or the table set here.
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                SetDataBinding(value, Nothing)
            End Set
        End Property

        Public Sub ClearFields()
            Columns.Clear()
        End Sub

        Public ReadOnly Property Splits(index As Integer) As Split
            Get
                ' Every index gives back the same single Split, unlike the real grid, whose Splits
                ' collection holds a separate Split for each index.
                Return Split
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(View Is Nothing, 0, View.Count)
            End Get
        End Property

        ' The current row, in the order the grid shows.
        Public Property Row As Integer
            Get
                Return _row
            End Get
            Set(value As Integer)
                _row = value
                If value < 0 OrElse value >= Inner.Rows.Count Then Return
                If Inner.CurrentCell IsNot Nothing AndAlso Inner.CurrentCell.RowIndex = value Then Return
                For Each c As DataGridViewCell In Inner.Rows(value).Cells
                    If c.Visible Then
                        Inner.CurrentCell = c
                        Exit For
                    End If
                Next
            End Set
        End Property

        Default Public ReadOnly Property Item(row As Integer) As Object
            Get
                Return View(row)
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer, col As Object) As Object
            Get
                Return View(row)(col)
            End Get
        End Property

        Public ReadOnly Property SelectedRows As DataGridViewSelectedRowCollection
            Get
                Return Inner.SelectedRows
            End Get
        End Property

        Public Property MultiSelect As MultiSelectEnum
            Get
                Return _multiSelect
            End Get
            Set(value As MultiSelectEnum)
                _multiSelect = value
                Inner.MultiSelect = value <> MultiSelectEnum.None
            End Set
        End Property

        ' A box over the grid; the rows shown are those where some column contains its text.
        Public Property FilterBar As Boolean
            Get
                Return _filterBar
            End Get
            Set(value As Boolean)
                _filterBar = value
                _filter.Visible = value
            End Set
        End Property

        ' GroupBy shows the rows sorted by the column that GroupInfo marks, so each group is together.
        Public Property DataView As DataViewEnum
            Get
                Return _dataView
            End Get
            Set(value As DataViewEnum)
                _dataView = value
                ApplySort()
            End Set
        End Property

        Friend Sub ApplySort()
            If View Is Nothing OrElse GroupColumn Is Nothing Then Return
            View.Sort = If(_dataView = DataViewEnum.GroupBy, "[" & GroupColumn.Name.Replace("]", "\]") & "]", "")
        End Sub

        Private Sub ApplyFilter()
            If View Is Nothing Then Return
            Dim text = Regex.Replace(_filter.Text, "[\[\]\*%]", "[$0]").Replace("'", "''")
            Dim parts As New List(Of String)
            For Each dc As DataColumn In View.Table.Columns
                If dc.DataType IsNot GetType(Byte()) Then parts.Add("CONVERT([" & dc.ColumnName.Replace("]", "\]") & "], 'System.String') LIKE '%" & text & "%'")
            Next
            View.RowFilter = If(_filter.Text = "", "", String.Join(" OR ", parts))
        End Sub

        ' A click on a row (cell or row header) selects it: SelChange, then it becomes the current row.
        Private Sub UserSelect(row As Integer)
            DestinationRow = row
            Dim e As New CancelEventArgs
            RaiseEvent SelChange(Me, e)
            If Not e.Cancel Then Me.Row = row
        End Sub

        ' Mono raises no cell event for a row header, so it is found by position.
        Private Sub InnerMouseClick(sender As Object, e As MouseEventArgs)
            Dim hit = Inner.HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.RowHeader AndAlso hit.RowIndex >= 0 Then UserSelect(hit.RowIndex)
        End Sub

        Private Sub InnerCellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            UserSelect(e.RowIndex)
            Dim col = Columns(e.ColumnIndex)
            If Not AllowUpdate OrElse Not col.CheckBox Then Return
            Dim row = View(e.RowIndex).Row
            row(col.Name) = col.ValueItems.Stored(col.CellText(e.RowIndex) <> "True", row.Table.Columns(col.Name).DataType)
        End Sub

        Private Sub InnerCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If View Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= View.Count OrElse e.ColumnIndex >= Columns.Count Then Return
            If FetchRowStyles Then
                Dim a As New FetchRowStyleEventArgs(e.RowIndex)
                RaiseEvent FetchRowStyle(Me, a)
                a.CellStyle.ApplyTo(e.CellStyle)
            End If
            Dim col = Columns(e.ColumnIndex)
            e.Value = col.CellText(e.RowIndex)
            e.FormattingApplied = True
            For Each rs In Split.DisplayColumns(e.ColumnIndex).RegexStyles
                If rs.Key.IsMatch(e.Value) Then rs.Value.ApplyTo(e.CellStyle)
            Next
        End Sub

        ' Check box columns are drawn here, ticked where the cell's text is "True".
        Private Sub InnerCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If View Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= View.Count OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= Columns.Count OrElse Not Columns(e.ColumnIndex).CheckBox Then Return
            e.PaintBackground(e.ClipBounds, True)
            Dim b = e.CellBounds
            ControlPaint.DrawCheckBox(e.Graphics, b.X + (b.Width - 13) \ 2, b.Y + (b.Height - 13) \ 2, 13, 13, If(Columns(e.ColumnIndex).CellText(e.RowIndex) = "True", ButtonState.Checked, ButtonState.Normal))
            e.Handled = True
        End Sub
    End Class

End Namespace
