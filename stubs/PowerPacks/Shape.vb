' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Base of all shapes. A shape is not a control: its ShapeContainer paints it
    ''' and passes mouse clicks on it to the Click event.
    ''' </summary>
    Public MustInherit Class Shape
        Inherits Component

        Private m_parent As ShapeContainer
        Private m_visible As Boolean = True
        Private m_borderColor As Color = SystemColors.WindowText
        Private m_borderStyle As DashStyle = DashStyle.Solid
        Private m_borderWidth As Integer = 1

        ''' <summary>Raised when the shape is clicked with the mouse.</summary>
        Public Event Click As EventHandler

        Public Property Name As String = ""

        ''' <summary>The container that draws this shape. Setting it moves the shape to that container's Shapes.</summary>
        <Browsable(False)>
        Public Property Parent As ShapeContainer
            Get
                Return m_parent
            End Get
            Set(value As ShapeContainer)
                If value Is m_parent Then Return
                If m_parent IsNot Nothing Then m_parent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                If value = m_visible Then Return
                m_visible = value
                InvalidateArea()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return m_borderColor
            End Get
            Set(value As Color)
                If value = m_borderColor Then Return
                m_borderColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Dash pattern of the outline (of the line, for a LineShape).</summary>
        Public Property BorderStyle As DashStyle
            Get
                Return m_borderStyle
            End Get
            Set(value As DashStyle)
                If value = m_borderStyle Then Return
                m_borderStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Width in pixels of the outline (of the line, for a LineShape); at least 1.</summary>
        Public Property BorderWidth As Integer
            Get
                Return m_borderWidth
            End Get
            Set(value As Integer)
                If value < 1 Then value = 1
                If value = m_borderWidth Then Return
                InvalidateArea()
                m_borderWidth = value
                InvalidateArea()
            End Set
        End Property

        ''' <summary>Marks the shape's area of the container to be repainted.</summary>
        Public Sub Invalidate()
            If m_visible Then InvalidateArea()
        End Sub

        ''' <summary>Repaints the shape's area of the container now.</summary>
        Public Sub Refresh()
            InvalidateArea()
            If m_parent IsNot Nothing AndAlso m_parent.IsHandleCreated Then m_parent.Update()
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Parent = Nothing
            MyBase.Dispose(disposing)
        End Sub

        ' ---- used by the container and the derived shapes ----

        Friend Sub SetParentField(container As ShapeContainer)
            m_parent = container
        End Sub

        Friend Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        ''' <summary>Invalidates the area the shape covers, whether or not it is visible.</summary>
        Friend Sub InvalidateArea()
            If m_parent Is Nothing Then Return
            Dim r = GetBounds()
            Dim pad = m_borderWidth + 2
            r.Inflate(pad, pad)
            m_parent.Invalidate(r)
        End Sub

        ''' <summary>A pen for the outline, or Nothing when the outline is not drawn.</summary>
        Friend Function CreateBorderPen() As Pen
            If m_borderColor.A = 0 Then Return Nothing
            Dim pen As New Pen(m_borderColor, m_borderWidth)
            pen.DashStyle = If(m_borderStyle = DashStyle.Custom, DashStyle.Solid, m_borderStyle)
            Return pen
        End Function

        ''' <summary>The rectangle the shape occupies in container coordinates (without the outline's spread).</summary>
        Friend MustOverride Function GetBounds() As Rectangle

        Friend MustOverride Sub Paint(g As Graphics)

        ''' <summary>True when the point (container coordinates) is on the shape.</summary>
        Friend MustOverride Function HitTest(pt As Point) As Boolean

    End Class

End Namespace
