' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>A rectangle covering Location/Size.</summary>
    Public Class RectangleShape
        Inherits SimpleShape

        Public Sub New()
        End Sub

        Friend Overrides Sub FillFigure(g As Graphics, brush As Brush, bounds As Rectangle)
            g.FillRectangle(brush, bounds)
        End Sub

        Friend Overrides Sub DrawFigure(g As Graphics, pen As Pen, outline As RectangleF)
            g.DrawRectangle(pen, outline.X, outline.Y, outline.Width, outline.Height)
        End Sub

        Friend Overrides Function HitTest(pt As Point) As Boolean
            Return GetBounds().Contains(pt)
        End Function

    End Class

End Namespace
