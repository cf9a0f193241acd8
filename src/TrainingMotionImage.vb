''' <summary>
''' Hint animation: shows a PictureBox and bobs it Distance pixels back and forth, one pixel per
''' Interval ms, for Duration ms; then it rests where it started and stays shown until Hide.
''' </summary>
Public Class TrainingMotionImage
    Implements IDisposable

    Public Enum DirectionType
        DownUp
    End Enum

    Private ReadOnly m_Picture As PictureBox
    Private ReadOnly m_Direction As DirectionType
    Private ReadOnly m_Distance As Integer
    Private ReadOnly m_Duration As Integer
    Private ReadOnly m_Home As Point
    Private WithEvents m_Timer As New Timer
    Private m_StartTick As Integer
    Private m_Offset As Integer
    Private m_Step As Integer = 1

    Public Sub New(ByVal Picture As PictureBox, ByVal Direction As DirectionType, ByVal Distance As Integer, ByVal Duration As Integer, ByVal Interval As Integer)
        m_Picture = Picture
        m_Direction = Direction
        m_Distance = Distance
        m_Duration = Duration
        m_Home = Picture.Location
        m_Timer.Interval = Interval
    End Sub

    ''' <summary>Starts the motion after Delay ms (at once when Delay is 0 or less).</summary>
    Public Sub Start(ByVal Delay As Integer)
        m_StartTick = Environment.TickCount + Math.Max(0, Delay)
        m_Offset = 0
        m_Step = 1
        m_Timer.Start()
    End Sub

    Public Sub Hide()
        m_Timer.Stop()
        m_Picture.Location = m_Home
        m_Picture.Visible = False
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        Dim elapsed As Integer = Environment.TickCount - m_StartTick
        If elapsed < 0 Then Return
        If elapsed > m_Duration Then
            m_Timer.Stop()
            m_Picture.Location = m_Home
            Return
        End If
        m_Picture.Visible = True
        m_Offset += m_Step
        If m_Offset >= m_Distance Or m_Offset <= 0 Then m_Step = -m_Step
        ' DownUp: the picture sinks from its place and rises back.
        If m_Direction = DirectionType.DownUp Then m_Picture.Location = New Point(m_Home.X, m_Home.Y + m_Offset)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Dispose()
    End Sub

End Class
