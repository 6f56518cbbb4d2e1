' Stand-in for the Visual Basic Power Packs shapes (namespace Microsoft.VisualBasic.PowerPacks): a
' ShapeContainer control that draws the LineShapes it holds.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            ' Every line is drawn black and one pixel wide here; the Power Packs LineShape takes
            ' its BorderColor and BorderWidth.
            g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly _owner As Control
        Friend ReadOnly Items As New List(Of Shape)

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            Items.AddRange(shapes)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In Shapes.Items
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
