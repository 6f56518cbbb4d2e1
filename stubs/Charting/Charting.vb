' Stand-in for the Windows Forms chart control (namespace
' System.Windows.Forms.DataVisualization.Charting), whose Mono build throws NotImplementedException.
' The Chart draws its first series simply: a doughnut of the values, or else an area under them.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Area
        Doughnut
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
        Grayscale
        Excel
        EarthTones
        SemiTransparent
        SeaGreen
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property XValue As Double
        Public Property YValues As Double()
    End Class

    Public Class DataPointCollection
        Inherits System.Collections.ObjectModel.Collection(Of DataPoint)
        Friend Chart As Chart

        ' X is taken as a number when it is one, else as the point's label.
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint With {.AxisLabel = Convert.ToString(xValue), .XValue = If(IsNumeric(xValue), CDbl(xValue), Count + 1), .YValues = {CDbl(yValue)}})
            Return Count - 1
        End Function

        Public Function AddY(yValue As Object) As Integer
            Return AddXY(Count + 1, yValue)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart?.Invalidate()
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)
        Private ReadOnly _chart As Chart

        Friend Sub New(chart As Chart)
            _chart = chart
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Points.Chart = _chart
            _chart.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Colors As Color() = {Color.SteelBlue, Color.SeaGreen, Color.Goldenrod, Color.IndianRed, Color.SlateGray, Color.MediumPurple, Color.Peru, Color.CadetBlue}
        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        ''' <summary>
        ''' The palette is only stored here; colours always come from the fixed Colors array,
        ''' whereas the library's Chart colours series and points from the chosen palette.
        ''' </summary>
        Public Property Palette As ChartColorPalette
        Public Property BorderlineColor As Color

        Public Sub New()
            Series = New SeriesCollection(Me)
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If Not BorderlineColor.IsEmpty Then g.DrawRectangle(New Pen(BorderlineColor), 0, 0, Width - 1, Height - 1)
            ' Only the first series is drawn here, unlike the library's Chart, which draws every
            ' series; later series are kept but never shown.
            If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
            Dim pts = Series(0).Points
            Dim plot As New Rectangle(8, 8, Math.Max(1, Width * 2 \ 3 - 16), Math.Max(1, Height - 16))
            If Series(0).ChartType = SeriesChartType.Doughnut Then
                Dim size = Math.Min(plot.Width, plot.Height)
                Dim circle As New Rectangle(plot.X, plot.Y, size, size)
                Dim total = pts.Sum(Function(p) Math.Abs(p.YValues(0)))
                Dim angle = -90.0F
                For i = 0 To pts.Count - 1
                    Dim sweep = If(total = 0, 0, CSng(360 * Math.Abs(pts(i).YValues(0)) / total))
                    g.FillPie(New SolidBrush(Colors(i Mod Colors.Length)), circle, angle, sweep)
                    angle += sweep
                Next
                circle.Inflate(-size \ 4, -size \ 4)
                g.FillEllipse(New SolidBrush(BackColor), circle)
            Else
                Dim max = Math.Max(pts.Max(Function(p) p.YValues(0)), 1.0)
                Dim poly As New List(Of PointF) From {New PointF(plot.Left, plot.Bottom)}
                For i = 0 To pts.Count - 1
                    poly.Add(New PointF(plot.Left + CSng(plot.Width * i / Math.Max(1, pts.Count - 1)), plot.Bottom - CSng(plot.Height * pts(i).YValues(0) / max)))
                Next
                poly.Add(New PointF(plot.Right, plot.Bottom))
                g.FillPolygon(New SolidBrush(Colors(0)), poly.ToArray())
            End If
            ' The legend: each point's label and value.
            For i = 0 To pts.Count - 1
                ' The legend is drawn here whether or not the Legends list holds anything, while
                ' the library's Chart shows a legend only when one has been added.
                Dim y = 8 + i * (Font.Height + 2)
                g.FillRectangle(New SolidBrush(Colors(i Mod Colors.Length)), Width * 2 \ 3, y, 10, 10)
                g.DrawString(pts(i).AxisLabel & ": " & pts(i).YValues(0), Font, Brushes.Black, Width * 2 \ 3 + 14, y)
            Next
        End Sub
    End Class

End Namespace
