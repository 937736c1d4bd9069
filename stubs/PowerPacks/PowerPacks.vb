' Stand-in for Microsoft.VisualBasic.PowerPacks, which no registry serves: only the members that
' src/Form1.Designer.vb calls. ShapeContainer paints each of its LineShapes in its BorderColor.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        ' The lines follow the form's automatic scaling, as the controls around them do.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each line As LineShape In Shapes.OfType(Of LineShape)()
                line.X1 *= factor.Width : line.X2 *= factor.Width
                line.Y1 *= factor.Height : line.Y2 *= factor.Height
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes.OfType(Of LineShape)()
                Using pen As New Pen(line.BorderColor)
                    e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                End Using
            Next
        End Sub
    End Class
End Namespace
