' Stand-in for the outside audio engine (waveform, scrolling waveform, VU meter, graphic bars, video
' player and video mixer), written from the program's callers. Video is not rendered.
Imports System.Drawing.Drawing2D

Namespace AudioDjStudio

    Friend Structure WaveLine
        Public PosMs As Double
        Public LineColor As Color
        Public Mode As enumWaveformLineModes
        Public Width As Integer
    End Structure

    Public Class Waveform
        Private ReadOnly m_engine As AudioDjStudio
        Private ReadOnly m_line As New Dictionary(Of Integer, Color)
        Private ReadOnly m_back As New Dictionary(Of Integer, Color)
        Private ReadOnly m_lines As New Dictionary(Of Integer, Dictionary(Of Integer, WaveLine))

        Friend Sub New(engine As AudioDjStudio)
            m_engine = engine
        End Sub

        Public Property ColorLine(nPlayer As Short) As Color
            Get
                Return If(m_line.ContainsKey(nPlayer), m_line(nPlayer), Color.Lime)
            End Get
            Set(value As Color)
                m_line(nPlayer) = value
            End Set
        End Property

        Public Property ColorBackground(nPlayer As Short) As Color
            Get
                Return If(m_back.ContainsKey(nPlayer), m_back(nPlayer), Color.Black)
            End Get
            Set(value As Color)
                m_back(nPlayer) = value
            End Set
        End Property

        Public Function GetColorWaveform(nPlayer As Short) As Color
            Return ColorLine(nPlayer)
        End Function

        ' The pulse colour the program sends near the end of a track tints the background.
        Public Sub SetImage(nPlayer As Integer, pulse As Color)
            ColorBackground(CShort(nPlayer)) = pulse
        End Sub

        ' Drops the analysed peaks of the player and paints its background with the colour.
        Public Sub Clear(nPlayer As Short, back As Color)
            ColorBackground(nPlayer) = back
            Dim d = m_engine.Deck(nPlayer)
            If d IsNot Nothing Then d.Peaks = Nothing
        End Sub

        Friend Function Lines(nPlayer As Integer) As Dictionary(Of Integer, WaveLine)
            If Not m_lines.ContainsKey(nPlayer) Then m_lines(nPlayer) = New Dictionary(Of Integer, WaveLine)
            Return m_lines(nPlayer)
        End Function

        Public Sub BitmapViewVerticalLineAdd(nPlayer As Short, nId As Integer, fPosition As Double, lineColor As Color, nMode As enumWaveformLineModes, nWidth As Integer)
            Dim d = m_engine.Deck(nPlayer)
            If d Is Nothing Then Return
            Lines(nPlayer)(nId) = New WaveLine With {.PosMs = m_engine.FromUnits(d, fPosition), .LineColor = lineColor, .Mode = nMode, .Width = Math.Max(1, nWidth)}
        End Sub

        Public Function BitmapViewVerticalLineRemove(nPlayer As Short, nId As Short) As enumErrorCodes
            Return If(Lines(nPlayer).Remove(nId), enumErrorCodes.ERR_NOERROR, enumErrorCodes.ERR_INVALID_PLAYER)
        End Function

        Public Sub WaveformVerticalLineAdd(nPlayer As Integer, nId As Integer, nPosition As Integer, lineColor As Color, nMode As enumWaveformLineModes, nWidth As Integer)
            BitmapViewVerticalLineAdd(CShort(nPlayer), nId, nPosition, lineColor, nMode, nWidth)
        End Sub

        Public Sub WaveformVerticalLineRemove(nPlayer As Integer, nId As Integer)
            BitmapViewVerticalLineRemove(CShort(nPlayer), CShort(nId))
        End Sub

        ' Peaks of the whole sound, one per 2^(7-resolution) ms, with WaveAnalysis events.
        Public Function AnalyzeFullSound(nPlayer As Short, nResolution As enumWaveformResolutions) As enumErrorCodes
            Dim d = m_engine.Deck(nPlayer)
            If d Is Nothing OrElse d.Status = enumPlayerStatus.SOUND_NONE Then Return enumErrorCodes.ERR_NO_SOUND
            Dim peakMs = CSng(2 ^ Math.Max(0, Math.Min(7, 7 - CInt(nResolution))))
            Dim count = If(d.EnvL Is Nothing, 0, CInt(Math.Ceiling(d.DurationMs / peakMs)))
            Dim peaks(Math.Max(0, count) - 1) As Single
            For k = 0 To count - 1
                peaks(k) = EnvelopePeak(d, k * peakMs, (k + 1) * peakMs)
            Next
            d.Peaks = peaks
            d.PeakMs = peakMs
            m_engine.Post(Sub() m_engine.RaiseWaveAnalysis(nPlayer, -1, 0, 0))
            For perc = 25 To 100 Step 25
                Dim p = perc
                m_engine.Post(Sub() m_engine.RaiseWaveAnalysis(nPlayer, p, 0, 0))
            Next
            m_engine.Post(Sub() m_engine.RaiseWaveAnalysis(nPlayer, 101, count, peakMs))
            Return enumErrorCodes.ERR_NOERROR
        End Function

        ' Loudest value (0..1) of the envelope between two times.
        Friend Shared Function EnvelopePeak(d As Deck, fFromMs As Double, fToMs As Double) As Single
            If d.EnvL Is Nothing Then Return 0
            Dim a = CInt(Math.Max(0, fFromMs * d.EnvRate / 1000)), b = CInt(Math.Min(d.EnvL.Length - 1, fToMs * d.EnvRate / 1000))
            Dim m = 0
            For i = a To b
                m = Math.Max(m, Math.Max(CInt(d.EnvL(i)), CInt(d.EnvR(i))))
            Next
            Return m / 32767.0F
        End Function

        Public Function BitmapViewDrawToHdc(nPlayer As Short, hDC As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer, nStereoMode As enumWaveformStereoModes, bShowLines As Boolean, bFlag As Boolean, nStartMs As Integer, nEndMs As Integer) As enumErrorCodes
            Dim d = m_engine.Deck(nPlayer)
            If d Is Nothing OrElse hDC = IntPtr.Zero OrElse nWidth <= 0 OrElse nHeight <= 0 Then Return enumErrorCodes.ERR_INVALID_PLAYER
            Using g = Graphics.FromHdc(hDC)
                Draw(g, d, New Rectangle(x, y, nWidth, nHeight), nStartMs, If(nEndMs < 0, d.DurationMs, nEndMs), bShowLines)
            End Using
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Friend Sub Draw(g As Graphics, d As Deck, r As Rectangle, fFromMs As Double, fToMs As Double, bShowLines As Boolean)
            Using back As New SolidBrush(ColorBackground(d.Index)), pen As New Pen(ColorLine(d.Index))
                g.FillRectangle(back, r)
                If fToMs <= fFromMs Then Return
                Dim msPerPixel = (fToMs - fFromMs) / r.Width, mid = r.Top + r.Height \ 2
                For px = 0 To r.Width - 1
                    Dim t0 = fFromMs + px * msPerPixel, t1 = t0 + msPerPixel
                    Dim v As Single = 0
                    If d.Peaks IsNot Nothing AndAlso d.PeakMs > 0 AndAlso msPerPixel >= d.PeakMs Then
                        For k = CInt(Math.Max(0, t0 / d.PeakMs)) To CInt(Math.Min(d.Peaks.Length - 1, t1 / d.PeakMs))
                            v = Math.Max(v, d.Peaks(k))
                        Next
                    ElseIf d.Peaks IsNot Nothing Then
                        v = EnvelopePeak(d, t0, t1)
                    End If
                    Dim h = CInt(v * (r.Height \ 2))
                    If h > 0 Then g.DrawLine(pen, r.Left + px, mid - h, r.Left + px, mid + h)
                Next
                If Not bShowLines Then Return
                For Each l In Lines(d.Index).Values
                    If l.PosMs < fFromMs OrElse l.PosMs > fToMs Then Continue For
                    Dim lx = r.Left + CInt((l.PosMs - fFromMs) / msPerPixel)
                    Using lp As New Pen(l.LineColor, l.Width)
                        If l.Mode <> enumWaveformLineModes.LINE_MODE_SOLID Then lp.DashStyle = If(l.Mode = enumWaveformLineModes.LINE_MODE_DOT, DashStyle.Dot, DashStyle.Dash)
                        g.DrawLine(lp, lx, r.Top, lx, r.Bottom)
                    End Using
                Next
            End Using
        End Sub
    End Class

    ' A scrolling view of one player's waveform around its position.
    Friend Class ScrollerView
        Inherits Control
        Private ReadOnly m_engine As AudioDjStudio
        Public ReadOnly Player As Short
        Public ViewMs As Integer = 10000
        Public Settings As New WAVEFORM_SCROLLER_SETTINGS With {.colorWaveform = Color.Lime, .colorPositionLine = Color.White, .colorBorder = Color.Black, .nPositionLineWidth = 1}
        Private m_dragX As Integer = -1

        Public Sub New(engine As AudioDjStudio, nPlayer As Short)
            m_engine = engine
            Player = nPlayer
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        Private ReadOnly Property MsPerPixel As Double
            Get
                Return ViewMs / Math.Max(1, Width)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim d = m_engine.Deck(Player)
            Dim r = ClientRectangle
            Using back As New SolidBrush(m_engine.DisplayWaveform.ColorBackground(Player)), pen As New Pen(Settings.colorWaveform)
                e.Graphics.FillRectangle(back, r)
                If d Is Nothing OrElse d.Status = enumPlayerStatus.SOUND_NONE Then Return
                Dim pos = d.PosMs, mid = r.Height \ 2
                For px = 0 To r.Width - 1
                    Dim t0 = pos + (px - r.Width / 2) * MsPerPixel
                    Dim h = CInt(Waveform.EnvelopePeak(d, t0, t0 + MsPerPixel) * mid)
                    If t0 >= 0 AndAlso h > 0 Then e.Graphics.DrawLine(pen, px, mid - h, px, mid + h)
                Next
                Using lp As New Pen(Settings.colorPositionLine, Math.Max(1, Settings.nPositionLineWidth)), border As New Pen(Settings.colorBorder)
                    e.Graphics.DrawLine(lp, r.Width \ 2, 0, r.Width \ 2, r.Height)
                    e.Graphics.DrawRectangle(border, 0, 0, r.Width - 1, r.Height - 1)
                End Using
            End Using
        End Sub

        Private Function TimeAt(x As Integer) As Double
            Dim d = m_engine.Deck(Player)
            Return If(d Is Nothing, 0, Math.Max(0, d.PosMs + (x - Width / 2) * MsPerPixel))
        End Function

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If e.Button = MouseButtons.Left Then m_engine.RaiseScrollerMouse(Player, enumMouseActions.mctMouseDblClick_Left, CInt(TimeAt(e.X)))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then m_dragX = e.X
        End Sub

        ' Dragging scrubs the sound and reports the new position.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim d = m_engine.Deck(Player)
            If m_dragX < 0 OrElse e.X = m_dragX OrElse d Is Nothing OrElse d.Status = enumPlayerStatus.SOUND_NONE Then Return
            d.PosMs = Math.Max(0, Math.Min(d.DurationMs, d.PosMs - (e.X - m_dragX) * MsPerPixel))
            m_dragX = e.X
            Invalidate()
            m_engine.RaiseScrollerScroll(Player, CInt(d.PosMs))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            m_dragX = -1
        End Sub
    End Class

    Public Class WaveformScroller
        Private ReadOnly m_engine As AudioDjStudio
        Private ReadOnly m_views As New Dictionary(Of IntPtr, ScrollerView)

        Friend Sub New(engine As AudioDjStudio)
            m_engine = engine
        End Sub

        Public Function Create(nPlayer As Short, hWndParent As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer) As IntPtr
            Dim parent = Control.FromHandle(hWndParent)
            If parent Is Nothing OrElse m_engine.Deck(nPlayer) Is Nothing Then Return IntPtr.Zero
            Dim v As New ScrollerView(m_engine, nPlayer) With {.Bounds = New Rectangle(x, y, nWidth, nHeight)}
            parent.Controls.Add(v)
            v.BringToFront()
            m_views(v.Handle) = v
            Return v.Handle
        End Function

        Private Function View(hWnd As IntPtr) As ScrollerView
            Return If(m_views.ContainsKey(hWnd), m_views(hWnd), Nothing)
        End Function

        Public Function SetViewLength(hWnd As IntPtr, nMs As Integer) As enumErrorCodes
            Dim v = View(hWnd)
            If v Is Nothing OrElse nMs <= 0 Then Return enumErrorCodes.ERR_INVALID_PLAYER
            v.ViewMs = nMs
            v.Invalidate()
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub SetViewTimeInMs(hWnd As IntPtr, nMs As Integer)
            SetViewLength(hWnd, nMs)
        End Sub

        Public Function GetGraphicalSettings(hWnd As IntPtr, ByRef settings As WAVEFORM_SCROLLER_SETTINGS) As enumErrorCodes
            Dim v = View(hWnd)
            If v Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            settings = v.Settings
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function SetGraphicalSettings(hWnd As IntPtr, ByRef settings As WAVEFORM_SCROLLER_SETTINGS) As enumErrorCodes
            Dim v = View(hWnd)
            If v Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            v.Settings = settings
            v.Invalidate()
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub GetSettings(hWnd As IntPtr, ByRef settings As WAVEFORM_SCROLLER_SETTINGS)
            GetGraphicalSettings(hWnd, settings)
        End Sub

        Public Sub SetSettings(hWnd As IntPtr, settings As WAVEFORM_SCROLLER_SETTINGS)
            SetGraphicalSettings(hWnd, settings)
        End Sub

        Public Sub Move(hWnd As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer)
            Dim v = View(hWnd)
            If v IsNot Nothing Then v.Bounds = New Rectangle(x, y, nWidth, nHeight)
        End Sub

        Public Sub Refresh(hWnd As IntPtr)
            Dim v = View(hWnd)
            If v IsNot Nothing Then v.Refresh()
        End Sub

        Friend Sub RefreshAll()
            For Each v In m_views.Values
                If v.Visible AndAlso m_engine.GetPlayerStatus(v.Player) = enumPlayerStatus.SOUND_PLAYING Then v.Invalidate()
            Next
        End Sub
    End Class

    Public Class VUMeter
        Private ReadOnly m_windows As New Dictionary(Of Integer, IntPtr)
        ' Silent updates each meter still has to report (a sound level sets it anew).
        Private ReadOnly m_quiet As New Dictionary(Of Integer, Integer)

        ' The meter of a player reports its peaks through VUMeterValueChange and draws them into the window.
        Public Function Create(nPlayer As Short, hWnd As IntPtr) As enumErrorCodes
            m_windows(nPlayer) = hWnd
            m_quiet(nPlayer) = 1
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Friend Sub Update(engine As AudioDjStudio, d As Deck)
            If Not m_quiet.ContainsKey(d.Index) Then Return
            Dim l = 0, r = 0
            If d.Status = enumPlayerStatus.SOUND_PLAYING Then
                d.PeakAt(50, l, r)
                Dim gain = d.Volume * d.StreamVolume / 10000.0
                l = CInt(l * gain)
                r = CInt(r * gain)
            End If
            If l + r = 0 AndAlso m_quiet(d.Index) = 0 Then Return
            ' Silence is reported for the 13 updates a bar with automatic drop takes to fall from full to zero.
            m_quiet(d.Index) = If(l + r > 0, 13, m_quiet(d.Index) - 1)
            Draw(m_windows(d.Index), l, r)
            engine.RaiseVU(d.Index, l, r)
        End Sub

        Private Shared Sub Draw(hWnd As IntPtr, nLeft As Integer, nRight As Integer)
            Dim c = If(hWnd = IntPtr.Zero, Nothing, Control.FromHandle(hWnd))
            If c Is Nothing OrElse Not c.Visible OrElse c.Width <= 0 OrElse c.Height < 2 Then Return
            Using g = c.CreateGraphics()
                g.Clear(Color.Black)
                g.FillRectangle(Brushes.Lime, 0, 0, c.Width * nLeft \ 32767, c.Height \ 2 - 1)
                g.FillRectangle(Brushes.Lime, 0, c.Height \ 2, c.Width * nRight \ 32767, c.Height \ 2)
            End Using
        End Sub
    End Class

    ' A level bar drawn into a child window of the given parent.
    Friend Class BarView
        Inherits Control
        Public Settings As New GRAPHIC_BAR_SETTINGS With {.colorStart = Color.Lime, .colorEnd = Color.Red, .bAutomaticDrop = True}
        Public Minimum As Integer, Maximum As Integer = 32767, Value As Integer

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            BackColor = Color.Black
        End Sub

        Public Sub SetLevel(nValue As Integer)
            nValue = Math.Max(Minimum, Math.Min(Maximum, nValue))
            ' With automatic drop a falling level sinks by a step per update instead of jumping.
            If Settings.bAutomaticDrop AndAlso nValue < Value Then nValue = Math.Max(nValue, Value - (Maximum - Minimum) \ 12)
            If nValue = Value Then Return
            Value = nValue
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim frac = If(Maximum > Minimum, (Value - Minimum) / (Maximum - Minimum), 0)
            Dim vertical = Settings.nOrientation = enumGraphicBarOrientations.GRAPHIC_BAR_ORIENT_VERTICAL
            Dim full = ClientRectangle
            If full.Width <= 0 OrElse full.Height <= 0 Then Return
            Dim bar = If(vertical, New Rectangle(0, CInt(full.Height * (1 - frac)), full.Width, CInt(full.Height * frac)), New Rectangle(0, 0, CInt(full.Width * frac), full.Height))
            If bar.Width <= 0 OrElse bar.Height <= 0 Then Return
            Using b As New LinearGradientBrush(full, Settings.colorStart, Settings.colorEnd, If(vertical, LinearGradientMode.Vertical, LinearGradientMode.Horizontal))
                If vertical Then b.RotateTransform(180)
                e.Graphics.FillRectangle(b, bar)
            End Using
        End Sub
    End Class

    Public Class GraphicBarsMan
        Private ReadOnly m_bars As New Dictionary(Of IntPtr, BarView)

        Public Function Create(hWndParent As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer) As IntPtr
            Dim parent = Control.FromHandle(hWndParent)
            If parent Is Nothing Then Return IntPtr.Zero
            Dim b As New BarView With {.Bounds = New Rectangle(x, y, nWidth, nHeight)}
            parent.Controls.Add(b)
            b.BringToFront()
            m_bars(b.Handle) = b
            Return b.Handle
        End Function

        Private Function Bar(hWnd As IntPtr) As BarView
            Return If(m_bars.ContainsKey(hWnd), m_bars(hWnd), Nothing)
        End Function

        Public Function SetRange(hWnd As IntPtr, nMin As Integer, nMax As Integer) As enumErrorCodes
            Dim b = Bar(hWnd)
            If b Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            b.Minimum = nMin
            b.Maximum = nMax
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function SetValue(hWnd As IntPtr, nValue As Integer) As enumErrorCodes
            Dim b = Bar(hWnd)
            If b Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            b.SetLevel(nValue)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function GetGraphicalSettings(hWnd As IntPtr, ByRef settings As GRAPHIC_BAR_SETTINGS) As enumErrorCodes
            Dim b = Bar(hWnd)
            If b Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            settings = b.Settings
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function SetGraphicalSettings(hWnd As IntPtr, settings As GRAPHIC_BAR_SETTINGS) As enumErrorCodes
            Dim b = Bar(hWnd)
            If b Is Nothing Then Return enumErrorCodes.ERR_INVALID_PLAYER
            b.Settings = settings
            b.Invalidate()
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub GetSettings(hWnd As IntPtr, ByRef settings As GRAPHIC_BAR_SETTINGS)
            GetGraphicalSettings(hWnd, settings)
        End Sub

        Public Sub SetSettings(hWnd As IntPtr, settings As GRAPHIC_BAR_SETTINGS)
            SetGraphicalSettings(hWnd, settings)
        End Sub
    End Class

    ' Video of a player follows the same clock as its sound; nothing is rendered.
    Public Class VideoPlayer
        Private ReadOnly m_engine As AudioDjStudio

        Friend Sub New(engine As AudioDjStudio)
            m_engine = engine
        End Sub

        ''' <summary>
        ''' Empty here, so the window never shows any video; the real video player draws the loaded
        ''' video into each window added this way.
        ''' </summary>
        Public Sub VideoWindowAdd(nPlayer As Integer, nIndex As Integer, hWnd As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer)
        End Sub

        ''' <summary>
        ''' Empty here, so no player is ever routed into a mixer; in the real library this sends the
        ''' player's video into the mixer, and the alpha and layer rectangles stored by the mixer
        ''' below then apply to it.
        ''' </summary>
        Public Sub AttachToVideoMixer(nPlayer As Integer, nMixer As Integer)
        End Sub

        Public Sub AudioRendererModeSet(nPlayer As Integer, nMode As enumAudioRendererModes)
        End Sub

        Public Sub KeepAspectRatio(nPlayer As Integer, bKeep As Boolean)
        End Sub

        ' The sound of the loaded media is already decoded, so extraction reports at once.
        Public Sub IsExtractAudio(nPlayer As Integer, bExtract As Boolean)
            Dim p = CShort(nPlayer)
            If Not bExtract OrElse m_engine.GetPlayerStatus(p) = enumPlayerStatus.SOUND_NONE Then Return
            m_engine.Post(Sub() m_engine.RaiseAudioExtract(p, -1))
            m_engine.Post(Sub() m_engine.RaiseAudioExtract(p, 100))
            m_engine.Post(Sub() m_engine.RaiseAudioExtract(p, 101))
        End Sub

        Public Function LoadForTempoChange(nPlayer As Short, strPath As String) As enumErrorCodes
            Return m_engine.LoadSound(nPlayer, strPath)
        End Function

        Public Function Play(nPlayer As Short) As enumErrorCodes
            Return m_engine.PlaySound(nPlayer)
        End Function

        Public Function PlayDisableLoop(nPlayer As Short) As enumErrorCodes
            Return m_engine.PlaySoundDisableLoop(nPlayer)
        End Function

        Public Function PlayRangeWithLoop(nPlayer As Short, nStart As Integer, nEnd As Integer, nLoops As Integer) As enumErrorCodes
            Return m_engine.PlaySoundRangeLoop(nPlayer, nStart, nEnd, nLoops)
        End Function

        Public Function Pause(nPlayer As Short) As enumErrorCodes
            Return m_engine.PauseSound(nPlayer)
        End Function

        Public Function [Resume](nPlayer As Short) As enumErrorCodes
            Return m_engine.ResumeSound(nPlayer)
        End Function

        Public Sub SetPause(nPlayer As Short)
            Pause(nPlayer)
        End Sub

        Public Sub SetResume(nPlayer As Short)
            [Resume](nPlayer)
        End Sub

        Public Sub [Stop](nPlayer As Short)
            m_engine.StopSound(nPlayer)
        End Sub

        Public Sub Close(nPlayer As Short)
            m_engine.CloseSound(nPlayer)
        End Sub

        Public Function Seek(nPlayer As Short, fPosition As Double) As enumErrorCodes
            Return m_engine.SeekSound(nPlayer, fPosition)
        End Function

        Public Sub SetNewPos(nPlayer As Short, nPosition As UInteger)
            Seek(nPlayer, nPosition)
        End Sub

        Public Function IsSeekable(nPlayer As Short) As Boolean
            Return m_engine.GetPlayerStatus(nPlayer) <> enumPlayerStatus.SOUND_NONE
        End Function

        Public Function PositionGet(nPlayer As Short, ByRef fPosition As Double, bApplyTempo As Boolean) As enumErrorCodes
            Return m_engine.SoundPositionGet(nPlayer, fPosition, bApplyTempo)
        End Function

        Public Sub GetNewPos(nPlayer As Short, ByRef fPosition As Double, bApplyTempo As Boolean)
            PositionGet(nPlayer, fPosition, bApplyTempo)
        End Sub

        Public Sub GetPlaybackPosition(nPlayer As Short, ByRef fPosition As Double, bApplyTempo As Boolean)
            PositionGet(nPlayer, fPosition, bApplyTempo)
        End Sub

        Public Function DurationGet(nPlayer As Short, ByRef fDuration As Double, bApplyTempo As Boolean) As enumErrorCodes
            Return m_engine.SoundDurationGet(nPlayer, fDuration, bApplyTempo)
        End Function

        Public Sub GetDuration(nPlayer As Integer, ByRef fDuration As Double, bApplyTempo As Boolean)
            DurationGet(CShort(nPlayer), fDuration, bApplyTempo)
        End Sub

        Public Sub GetCustomLength(nPlayer As Integer, ByRef fDuration As Double, bApplyTempo As Boolean)
            DurationGet(CShort(nPlayer), fDuration, bApplyTempo)
        End Sub

        Public Sub VideoLoop(nPlayer As Short, nIn As Integer, nOut As Integer, nLoops As Integer)
            m_engine.AudioLoop(nPlayer, nIn, nOut, nLoops)
        End Sub

        Public Sub VideoLoopStop(nPlayer As Integer)
            m_engine.AudioLoopStop(nPlayer)
        End Sub

        Public Sub VideoLoopReset(nPlayer As Integer)
            m_engine.AudioLoopReset(nPlayer)
        End Sub

        Public Sub CuePoint_SetActive(nPlayer As Integer)
        End Sub

        Public Sub CuePoint_SetInactive(nPlayer As Integer)
        End Sub

        Public Sub CuePoint_SetSelectPoint(nPlayer As Integer, nPoint As Long)
            m_engine.CuePoint_SetSelectPoint(nPlayer, nPoint)
        End Sub
    End Class

    ' Video mixer: keeps its output rectangle, layer alpha and rectangles and OSD pictures; renders nothing.
    Public Class VideoMixer
        Private Class Mixer
            Public Bounds As Rectangle
            Public OsdOn As Boolean
            Public ReadOnly Alpha As New Dictionary(Of Integer, Integer)
            Public ReadOnly Layers As New Dictionary(Of Integer, Rectangle)
            Public ReadOnly Pictures As New Dictionary(Of Integer, Image)
            Public NextItem As Integer = 1
        End Class

        Private ReadOnly m_mixers As New Dictionary(Of Integer, Mixer)
        Private m_nextId As Integer = 1

        ''' <summary>
        ''' The window handle and background colour are ignored and nothing is painted; the real
        ''' mixer shows its output in that window.
        ''' </summary>
        Public Function Create(hWnd As IntPtr, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer, back As Color) As Integer
            m_mixers(m_nextId) = New Mixer With {.Bounds = New Rectangle(x, y, nWidth, nHeight)}
            m_nextId += 1
            Return m_nextId - 1
        End Function

        Private Function M(nMixer As Integer) As Mixer
            If Not m_mixers.ContainsKey(nMixer) Then m_mixers(nMixer) = New Mixer
            Return m_mixers(nMixer)
        End Function

        Public Sub Destroy(nMixer As Integer)
            If m_mixers.ContainsKey(nMixer) Then
                For Each p In m_mixers(nMixer).Pictures.Values
                    p.Dispose()
                Next
                m_mixers.Remove(nMixer)
            End If
        End Sub

        Public Sub Move(nMixer As Integer, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer)
            M(nMixer).Bounds = New Rectangle(x, y, nWidth, nHeight)
        End Sub

        Public Sub SetAlphaValue(nMixer As Integer, nPlayer As Integer, nAlpha As Integer)
            M(nMixer).Alpha(nPlayer) = Math.Max(0, Math.Min(100, nAlpha))
        End Sub

        Public Function PlayerAlphaSet(nMixer As Integer, nPlayer As Short, nAlpha As Integer) As enumErrorCodes
            SetAlphaValue(nMixer, nPlayer, nAlpha)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub LayerKeepAspectRatio(nMixer As Integer, nLayer As Integer)
        End Sub

        Public Sub LayerMove(nMixer As Integer, nLayer As Integer, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer)
            M(nMixer).Layers(nLayer) = New Rectangle(x, y, nWidth, nHeight)
        End Sub

        Public Sub PlayerNormalizedRectSet(nMixer As Integer, nPlayer As Integer, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer)
            LayerMove(nMixer, nPlayer, x, y, nWidth, nHeight)
        End Sub

        Public Sub PlayerNormalizedRectSetIdeal(nMixer As Integer, nPlayer As Integer)
            LayerMove(nMixer, nPlayer, 0, 0, 100, 100)
        End Sub

        Public Sub OSDEnable(nMixer As Integer, bEnable As Boolean, bFlag As Boolean)
            M(nMixer).OsdOn = bEnable
        End Sub

        Public Function OSDKeyColorGet(nMixer As Integer) As Color
            Return Color.Magenta
        End Function

        Private Function AddPicture(nMixer As Integer, img As Image) As Integer
            Dim mx = M(nMixer)
            mx.Pictures(mx.NextItem) = img
            mx.NextItem += 1
            Return mx.NextItem - 1
        End Function

        Private Sub ChangePicture(nMixer As Integer, nItem As Integer, img As Image)
            OSDItemRemove(nMixer, nItem)
            M(nMixer).Pictures(nItem) = img
        End Sub

        Private Shared Function FromBytes(data As Byte(), nLength As Integer) As Image
            Using ms As New MemoryStream(data, 0, Math.Min(nLength, data.Length))
                Return New Bitmap(Image.FromStream(ms))
            End Using
        End Function

        Public Function OSDItemPictureFileAdd(nMixer As Integer, strPath As String, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer, bFlag As Boolean) As Integer
            Return AddPicture(nMixer, New Bitmap(strPath))
        End Function

        Public Sub OSDItemPictureFileChange(nMixer As Integer, nItem As Integer, strPath As String)
            ChangePicture(nMixer, nItem, New Bitmap(strPath))
        End Sub

        Public Function OSDItemPictureMemoryAdd(nMixer As Integer, data As Byte(), nLength As Integer, x As Integer, y As Integer, nWidth As Integer, nHeight As Integer, bFlag As Boolean) As Integer
            Return AddPicture(nMixer, FromBytes(data, nLength))
        End Function

        Public Sub OSDItemPictureMemoryChange(nMixer As Integer, nItem As Integer, data As Byte(), nLength As Integer)
            ChangePicture(nMixer, nItem, FromBytes(data, nLength))
        End Sub

        Public Sub OSDItemRemove(nMixer As Integer, nItem As Integer)
            Dim mx = M(nMixer)
            If Not mx.Pictures.ContainsKey(nItem) Then Return
            mx.Pictures(nItem).Dispose()
            mx.Pictures.Remove(nItem)
        End Sub

        Public Sub OSDItemChangeAlignment(nMixer As Integer, nItem As Integer, nAlignment As enumRectAlignment)
        End Sub

        Public Sub OSDItemAlphaSet(nMixer As Integer, nItem As Integer, nAlpha As Short)
        End Sub

        ' The OSD picture as an HBITMAP of the asked size (0 = its own size).
        Public Sub OSDItemBitmapGet(nMixer As Integer, nItem As Integer, ByRef hBitmap As IntPtr, nStart As Integer, nRenderWidth As Integer, nWidth As Integer, nHeight As Integer)
            hBitmap = IntPtr.Zero
            Dim mx = M(nMixer)
            If Not mx.Pictures.ContainsKey(nItem) Then Return
            Dim img = mx.Pictures(nItem)
            Using b As New Bitmap(img, If(nWidth > 0, nWidth, img.Width), If(nHeight > 0, nHeight, img.Height))
                hBitmap = b.GetHbitmap()
            End Using
        End Sub
    End Class

End Namespace
