' Stand-in for Microsoft.VisualBasic.PowerPacks shapes, written for this project.
' It is not Microsoft's code; it provides only what the mivobex sources use.
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' A transparent control, docked to fill its parent, that paints the shapes in
    ''' Shapes and raises a shape's Click when it is clicked. Mouse actions that hit
    ''' no shape are passed on to the parent control. (Derives from UserControl for
    ''' its Load event.)
    ''' </summary>
    Public Class ShapeContainer
        Inherits UserControl

        Private ReadOnly m_shapes As ShapeCollection
        Private m_lastMouse As Point

        Public Sub New()
            m_shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
            TabStop = False
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return m_shapes
            End Get
        End Property

        ''' <summary>The topmost visible shape at a point (container coordinates), or Nothing.</summary>
        Friend Function ShapeAt(pt As Point) As Shape
            For Each s In m_shapes
                If s.Visible AndAlso s.HitTest(pt) Then Return s
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For i = m_shapes.Count - 1 To 0 Step -1
                Dim s = m_shapes(i)
                If Not s.Visible Then Continue For
                Dim area = s.GetBounds()
                Dim pad = s.BorderWidth + 2
                area.Inflate(pad, pad)
                If Not e.ClipRectangle.IntersectsWith(area) Then Continue For
                s.Paint(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each s In m_shapes.ToArray()
                    s.Dispose()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' ---- mouse: a shape's Click, or pass the action to the parent ----

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            m_lastMouse = e.Location
            MyBase.OnMouseDown(e)
            If ShapeAt(e.Location) Is Nothing Then ForwardMouse("OnMouseDown", e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            m_lastMouse = e.Location
            MyBase.OnMouseMove(e)
            ForwardMouse("OnMouseMove", e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If ShapeAt(e.Location) Is Nothing Then ForwardMouse("OnMouseUp", e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim s = ShapeAt(m_lastMouse)
            If s IsNot Nothing Then
                s.RaiseClick()
            Else
                Forward("OnClick", e)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If ShapeAt(e.Location) Is Nothing Then ForwardMouse("OnMouseClick", e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If ShapeAt(m_lastMouse) Is Nothing Then Forward("OnDoubleClick", e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If ShapeAt(e.Location) Is Nothing Then ForwardMouse("OnMouseDoubleClick", e)
        End Sub

        Private Sub ForwardMouse(method As String, e As MouseEventArgs)
            Forward(method, New MouseEventArgs(e.Button, e.Clicks, e.X + Left, e.Y + Top, e.Delta), GetType(MouseEventArgs))
        End Sub

        ''' <summary>Calls the parent's protected On... method, as if the parent had been clicked.</summary>
        Private Sub Forward(method As String, e As EventArgs, Optional argType As Type = Nothing)
            Dim p = Parent
            If p Is Nothing Then Return
            Dim mi = GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing,
                                               {If(argType, GetType(EventArgs))}, Nothing)
            If mi IsNot Nothing Then mi.Invoke(p, New Object() {e})
        End Sub

    End Class

End Namespace
