''' <summary>
''' Rotary knob turned by dragging the mouse up (more) or down (less). The range sweeps 270
''' degrees; with MinValue = -MaxValue, 0 points straight up. Image is drawn turned with it,
''' over a plain dial.
''' </summary>
Public Class MyKnob
    Inherits Control

    Public Event ValueChanged As EventHandler

    Private m_Value As Integer
    ''' <summary>
    ''' The default range of -130 to 130 puts 0 at its midpoint, so a new knob with Value 0 points
    ''' straight up.
    ''' </summary>
    Private m_MinValue As Integer = -130
    Private m_MaxValue As Integer = 130
    Private m_Image As Image
    Private m_DragY As Integer
    Private m_DragValue As Integer
    Private m_Dragging As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values are clamped, and an unchanged value returns before the repaint
            ' and the event, so ValueChanged fires only on a real change.
            value = Math.Max(m_MinValue, Math.Min(m_MaxValue, value))
            If value = m_Value Then Return
            m_Value = value
            Invalidate()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property MinValue() As Integer
        Get
            Return m_MinValue
        End Get
        Set(ByVal value As Integer)
            m_MinValue = value
            ' Assigning through the property re-clamps the current value into the new bounds and
            ' raises ValueChanged if that moved it.
            Me.Value = m_Value
            Invalidate()
        End Set
    End Property

    Public Property MaxValue() As Integer
        Get
            Return m_MaxValue
        End Get
        Set(ByVal value As Integer)
            m_MaxValue = value
            Me.Value = m_Value
            Invalidate()
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return m_Image
        End Get
        Set(ByVal value As Image)
            m_Image = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' One pixel less than the short side keeps the dial's outline inside the control; a
        ' control this small paints nothing.
        Dim size As Integer = Math.Min(Width, Height) - 1
        If size <= 0 Then Return
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.TranslateTransform(Width / 2.0F, Height / 2.0F)
        ' The angle is (Value - MinValue) * 270 / range - 135 degrees. With the defaults, Value 0
        ' gives 130 * 270 / 260 - 135 = 0. Math.Max keeps the divisor at least 1 when the bounds
        ' are equal.
        g.RotateTransform(CSng((m_Value - m_MinValue) * 270.0 / Math.Max(1, m_MaxValue - m_MinValue) - 135.0))
        Dim r As New Rectangle(-size \ 2, -size \ 2, size, size)
        ' The plain dial shows through wherever the image is transparent.
        Using b As New SolidBrush(Color.FromArgb(255, 80, 80, 80))
            g.FillEllipse(b, r)
        End Using
        g.DrawEllipse(Pens.Black, r)
        g.DrawLine(Pens.White, 0, 0, 0, -size \ 2)
        If m_Image IsNot Nothing Then g.DrawImage(m_Image, r)
        g.ResetTransform()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button <> MouseButtons.Left Then Return
        m_Dragging = True
        m_DragY = e.Y
        ' The drag is measured from the press point and the value at that moment, so each move
        ' sets an absolute value instead of adding up steps.
        m_DragValue = m_Value
    End Sub

    ''' <summary>
    ''' With the default range of 260, a drag of 50 pixels upward adds 50 * 260 \ 200 = 65. The
    ''' setter clamps at the ends.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' 200 pixels of travel sweep the whole range.
        If m_Dragging Then Value = m_DragValue + CInt(CLng(m_DragY - e.Y) * (m_MaxValue - m_MinValue) \ 200)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        m_Dragging = False
    End Sub

End Class
