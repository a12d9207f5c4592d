' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>Base of the shapes that fill a rectangle given by Location and Size (ovals and rectangles).</summary>
    Public MustInherit Class SimpleShape
        Inherits Shape

        Private m_location As Point = Point.Empty
        Private m_size As Size = New Size(75, 23)
        Private m_backColor As Color = SystemColors.Control
        Private m_backStyle As BackStyle = BackStyle.Transparent
        Private m_fillColor As Color = Color.Black
        Private m_fillStyle As FillStyle = FillStyle.Transparent

        ''' <summary>Top-left corner in the container's coordinates.</summary>
        Public Property Location As Point
            Get
                Return m_location
            End Get
            Set(value As Point)
                If value = m_location Then Return
                InvalidateArea()
                m_location = value
                InvalidateArea()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_size
            End Get
            Set(value As Size)
                If value = m_size Then Return
                InvalidateArea()
                m_size = value
                InvalidateArea()
            End Set
        End Property

        ''' <summary>
        ''' Painted under the whole shape when BackStyle is Opaque, and between the
        ''' lines of a hatched FillStyle.
        ''' </summary>
        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(value As Color)
                If value = m_backColor Then Return
                m_backColor = value
                Invalidate()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return m_backStyle
            End Get
            Set(value As BackStyle)
                If value = m_backStyle Then Return
                m_backStyle = value
                Invalidate()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return m_fillColor
            End Get
            Set(value As Color)
                If value = m_fillColor Then Return
                m_fillColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Transparent: no fill; a hatch/PercentNN value: FillColor hatch over BackColor; Solid (or an unknown value): FillColor.</summary>
        Public Property FillStyle As FillStyle
            Get
                Return m_fillStyle
            End Get
            Set(value As FillStyle)
                If value = m_fillStyle Then Return
                m_fillStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Bounds come only from Location and Size; the PowerPacks SimpleShape also has Left, Top,
        ''' Width, Height and Bounds properties, which this stub lacks.
        ''' </summary>
        Friend Overrides Function GetBounds() As Rectangle
            Return New Rectangle(m_location, m_size)
        End Function

        ''' <summary>
        ''' Paints only BackColor, a solid or hatched fill and the outline; the PowerPacks
        ''' SimpleShape also offers a gradient fill and a background image, which this stub does
        ''' not.
        ''' </summary>
        Friend Overrides Sub Paint(g As Graphics)
            Dim bounds = GetBounds()
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return

            If m_backStyle = BackStyle.Opaque AndAlso m_backColor.A <> 0 Then
                Using b As New SolidBrush(m_backColor)
                    FillFigure(g, b, bounds)
                End Using
            End If

            If m_fillStyle <> FillStyle.Transparent Then
                Dim hatch = FillStyleMap.ToHatch(m_fillStyle)
                Using b As Brush = If(hatch.HasValue,
                                      CType(New HatchBrush(hatch.Value, m_fillColor, m_backColor), Brush),
                                      New SolidBrush(m_fillColor))
                    FillFigure(g, b, bounds)
                End Using
            End If

            Using pen = CreateBorderPen()
                If pen IsNot Nothing Then
                    ' Keep the whole outline inside Location/Size.
                    Dim w = CSng(BorderWidth)
                    Dim r As New RectangleF(bounds.X + w / 2.0F, bounds.Y + w / 2.0F,
                                            Math.Max(0.0F, bounds.Width - w), Math.Max(0.0F, bounds.Height - w))
                    DrawFigure(g, pen, r)
                End If
            End Using
        End Sub

        Friend MustOverride Sub FillFigure(g As Graphics, brush As Brush, bounds As Rectangle)

        Friend MustOverride Sub DrawFigure(g As Graphics, pen As Pen, outline As RectangleF)

    End Class

End Namespace
