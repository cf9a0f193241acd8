''' <summary>
''' Self-drawn fader. It lies vertical when it is taller than wide (MaxValue at the top), else
''' horizontal (MaxValue at the right). Scroll is raised only while the user drags it;
''' ValueChanged on every change of Value, also when code sets it.
''' </summary>
Public Class MyTrackBar
    Inherits Control

    Public Event Scroll As ScrollEventHandler
    Public Event ValueChanged As EventHandler

    Private m_Value As Integer
    Private m_MinValue As Integer = 0
    Private m_MaxValue As Integer = 100
    Private m_SliderSize As New Size(10, 30)
    Private m_SliderWidthHigh As Integer = 4
    Private m_SliderWidthLow As Integer = 4
    ''' <summary>
    ''' The value is -1 while no drag is running. Otherwise it is the distance along the long side
    ''' from the slider's top or left edge to the point where it was grabbed.
    ''' </summary>
    Private m_DragOffset As Integer = -1

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            ' The value is clamped to the range, and an unchanged value returns early, so neither
            ' a repaint nor ValueChanged happens.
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
            ' Reassigning re-clamps the current value into the new bounds and raises ValueChanged
            ' only if it moved.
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

    Public Property SliderSize() As Size
        Get
            Return m_SliderSize
        End Get
        Set(ByVal value As Size)
            m_SliderSize = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Thickness of the groove on the MaxValue side of the slider.</summary>
    Public Property SliderWidthHigh() As Integer
        Get
            Return m_SliderWidthHigh
        End Get
        Set(ByVal value As Integer)
            m_SliderWidthHigh = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Thickness of the groove on the MinValue side of the slider.</summary>
    Public Property SliderWidthLow() As Integer
        Get
            Return m_SliderWidthLow
        End Get
        Set(ByVal value As Integer)
            m_SliderWidthLow = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Name of the effect the fader drives (read by TrackBar_Effect_PLAYER_Scroll).</summary>
    Public Property Data_Retrieve_Value() As String = ""

    ''' <summary>
    ''' A square control counts as horizontal.
    ''' </summary>
    Private ReadOnly Property IsVertical() As Boolean
        Get
            Return Height > Width
        End Get
    End Property

    ' Free run of the slider along the long side, in pixels.
    Private ReadOnly Property Travel() As Integer
        Get
            ' A vertical fader 130 pixels high with a 30-pixel slider has 100 pixels of travel.
            ' Math.Max keeps the travel at least 1, since DragTo divides by it.
            Return Math.Max(1, If(IsVertical, Height - m_SliderSize.Height, Width - m_SliderSize.Width))
        End Get
    End Property

    Private Function SliderRect() As Rectangle
        Dim range As Integer = Math.Max(1, m_MaxValue - m_MinValue)
        If IsVertical Then
            ' Vertical position grows downward from MaxValue. With range 0..100 and travel 100,
            ' Value 75 puts the slider's top at (100 - 75) * 100 \ 100 = 25. Long arithmetic keeps
            ' the product from overflowing.
            Return New Rectangle((Width - m_SliderSize.Width) \ 2, CInt(CLng(m_MaxValue - m_Value) * Travel \ range), m_SliderSize.Width, m_SliderSize.Height)
        End If
        ' Horizontal position grows rightward from MinValue in the same proportion.
        Return New Rectangle(CInt(CLng(m_Value - m_MinValue) * Travel \ range), (Height - m_SliderSize.Height) \ 2, m_SliderSize.Width, m_SliderSize.Height)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim s As Rectangle = SliderRect()
        Dim high, low As Rectangle
        If IsVertical Then
            ' The groove toward MaxValue gets the high colours and the rest gets the low colours.
            ' Each is centred across the control with its own thickness and stops at the slider.
            high = New Rectangle((Width - m_SliderWidthHigh) \ 2, 0, m_SliderWidthHigh, s.Top)
            low = New Rectangle((Width - m_SliderWidthLow) \ 2, s.Bottom, m_SliderWidthLow, Height - s.Bottom)
        Else
            low = New Rectangle(0, (Height - m_SliderWidthLow) \ 2, s.Left, m_SliderWidthLow)
            high = New Rectangle(s.Right, (Height - m_SliderWidthHigh) \ 2, Width - s.Right, m_SliderWidthHigh)
        End If
        FillGradient(e.Graphics, high, Color_Slider_HighA, Color_Slider_HighB)
        FillGradient(e.Graphics, low, Color_Slider_LowA, Color_Slider_LowB)
        Using b As New SolidBrush(Color.FromArgb(255, 200, 200, 200))
            e.Graphics.FillRectangle(b, s)
        End Using
        If IsVertical Then
            e.Graphics.DrawLine(Pens.Black, s.Left, s.Top + s.Height \ 2, s.Right - 1, s.Top + s.Height \ 2)
        Else
            e.Graphics.DrawLine(Pens.Black, s.Left + s.Width \ 2, s.Top, s.Left + s.Width \ 2, s.Bottom - 1)
        End If
    End Sub

    Private Sub FillGradient(ByVal g As Graphics, ByVal r As Rectangle, ByVal a As Color, ByVal b As Color)
        ' LinearGradientBrush throws on an empty rectangle, which happens when the slider sits at
        ' either end, so such a groove is skipped.
        If r.Width <= 0 Or r.Height <= 0 Then Return
        Using br As New Drawing2D.LinearGradientBrush(r, a, b, If(IsVertical, Drawing2D.LinearGradientMode.Vertical, Drawing2D.LinearGradientMode.Horizontal))
            g.FillRectangle(br, r)
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button <> MouseButtons.Left Then Return
        Dim s As Rectangle = SliderRect()
        ' A press on the slider keeps its grip point; a press beside it centres the slider there.
        If s.Contains(e.Location) Then
            m_DragOffset = If(IsVertical, e.Y - s.Top, e.X - s.Left)
        Else
            ' A press beside the slider grips it at its middle and jumps it there at once, so the
            ' press alone can change Value and raise Scroll.
            m_DragOffset = If(IsVertical, s.Height \ 2, s.Width \ 2)
            DragTo(e.Location)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Moves drag the slider only after a left press on this control has set the offset, and
        ' only while the left button is still held.
        If m_DragOffset >= 0 And e.Button = MouseButtons.Left Then DragTo(e.Location)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Releasing any button ends the drag.
        m_DragOffset = -1
    End Sub

    Private Sub DragTo(ByVal p As Point)
        ' The slider's leading edge is the pointer minus the grip offset, clamped to 0..Travel.
        ' For a vertical fader with range 0..100, travel 100, offset 15 and pointer Y 40, this
        ' gives pos 25 and v 25, so Value is 75, which SliderRect maps back to top 25.
        Dim pos As Integer = Math.Max(0, Math.Min(Travel, If(IsVertical, p.Y, p.X) - m_DragOffset))
        Dim v As Integer = CInt(CLng(pos) * (m_MaxValue - m_MinValue) \ Travel)
        Dim old As Integer = m_Value
        ' The setter raises ValueChanged first. Scroll follows only when the clamped value
        ' actually changed, and it carries the old and new values.
        Value = If(IsVertical, m_MaxValue - v, m_MinValue + v)
        If m_Value <> old Then
            RaiseEvent Scroll(Me, New ScrollEventArgs(ScrollEventType.ThumbTrack, old, m_Value, If(IsVertical, ScrollOrientation.VerticalScroll, ScrollOrientation.HorizontalScroll)))
        End If
    End Sub

End Class
