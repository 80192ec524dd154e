' Stand-in for the Visual Basic PowerPacks shapes (Microsoft.VisualBasic.PowerPacks), which no
' package registry serves here. It holds only the members that Form1.Designer.vb uses: a container
' control that paints the outlines of its shapes.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                item.Draw(e.Graphics, New Rectangle(item.Location, item.Size))
            Next
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Property Location As Point
        Public Property Name As String
        Public Property Size As Size

        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
    End Class

    Public Class OvalShape
        Inherits Shape

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.DrawEllipse(Pens.Black, bounds)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.DrawRectangle(Pens.Black, bounds)
        End Sub
    End Class

End Namespace
