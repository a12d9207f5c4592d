' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>An ellipse inscribed in Location/Size.</summary>
    Public Class OvalShape
        Inherits SimpleShape

        Public Sub New()
        End Sub

        Friend Overrides Sub FillFigure(g As Graphics, brush As Brush, bounds As Rectangle)
            Dim old = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.FillEllipse(brush, bounds)
            g.SmoothingMode = old
        End Sub

        Friend Overrides Sub DrawFigure(g As Graphics, pen As Pen, outline As RectangleF)
            Dim old = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.DrawEllipse(pen, outline)
            g.SmoothingMode = old
        End Sub

        Friend Overrides Function HitTest(pt As Point) As Boolean
            Dim b = GetBounds()
            If b.Width <= 0 OrElse b.Height <= 0 Then Return False
            Dim rx = b.Width / 2.0, ry = b.Height / 2.0
            Dim dx = (pt.X + 0.5 - (b.X + rx)) / rx
            Dim dy = (pt.Y + 0.5 - (b.Y + ry)) / ry
            Return dx * dx + dy * dy <= 1.0
        End Function

    End Class

End Namespace
