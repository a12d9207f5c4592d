' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2), drawn with BorderColor/BorderWidth/BorderStyle.</summary>
    Public Class LineShape
        Inherits Shape

        ''' <summary>
        ''' Only the four end coordinates are kept here; the PowerPacks LineShape also exposes them
        ''' as StartPoint and EndPoint, which this stub lacks.
        ''' </summary>
        Private m_x1, m_y1, m_x2, m_y2 As Integer

        Public Sub New()
        End Sub

        Public Property X1 As Integer
            Get
                Return m_x1
            End Get
            Set(value As Integer)
                SetEnd(m_x1, value)
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return m_y1
            End Get
            Set(value As Integer)
                SetEnd(m_y1, value)
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return m_x2
            End Get
            Set(value As Integer)
                SetEnd(m_x2, value)
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return m_y2
            End Get
            Set(value As Integer)
                SetEnd(m_y2, value)
            End Set
        End Property

        Private Sub SetEnd(ByRef field As Integer, value As Integer)
            If field = value Then Return
            InvalidateArea()
            field = value
            InvalidateArea()
        End Sub

        Friend Overrides Function GetBounds() As Rectangle
            Return Rectangle.FromLTRB(Math.Min(m_x1, m_x2), Math.Min(m_y1, m_y2),
                                      Math.Max(m_x1, m_x2) + 1, Math.Max(m_y1, m_y2) + 1)
        End Function

        Friend Overrides Sub Paint(g As Graphics)
            Using pen = CreateBorderPen()
                If pen Is Nothing Then Return
                If m_x1 = m_x2 AndAlso m_y1 = m_y2 Then
                    Using b As New SolidBrush(pen.Color)
                        g.FillRectangle(b, m_x1, m_y1, BorderWidth, BorderWidth)
                    End Using
                Else
                    g.DrawLine(pen, m_x1, m_y1, m_x2, m_y2)
                End If
            End Using
        End Sub

        Friend Overrides Function HitTest(pt As Point) As Boolean
            ' Distance from the point to the segment, with a few pixels of slack.
            Dim tolerance = BorderWidth / 2.0 + 3.0
            Dim dx = CDbl(m_x2 - m_x1), dy = CDbl(m_y2 - m_y1)
            Dim lenSq = dx * dx + dy * dy
            Dim t = 0.0
            If lenSq > 0 Then t = Math.Max(0.0, Math.Min(1.0, ((pt.X - m_x1) * dx + (pt.Y - m_y1) * dy) / lenSq))
            Dim ex = pt.X - (m_x1 + t * dx), ey = pt.Y - (m_y1 + t * dy)
            Return ex * ex + ey * ey <= tolerance * tolerance
        End Function

    End Class

End Namespace
