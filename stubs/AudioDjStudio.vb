' Stand-in for the outside audio engine, written from the program's callers. It decodes sounds but plays
' them to no device: a clock moves each player's position, and events are raised on the UI thread.
' The clock ticks through BeginInvoke, since a Forms timer does not tick on a later UI thread under mono.
Namespace AudioDjStudio

    Public Class AudioDjStudio
        Inherits Control

        Public Delegate Sub PlayerEventHandler(sender As Object, e As PlayerEventArgs)
        Public Delegate Sub SoundLoadedEventHandler(sender As Object, e As SoundLoadedEventArgs)
        Public Delegate Sub SoundDurationChangedEventHandler(sender As Object, e As SoundDurationChangedEventArgs)
        Public Delegate Sub SoundSyncLoadedEventHandler(sender As Object, e As SoundSyncLoadedEventArgs)
        Public Delegate Sub TriggerReachedEventHandler(sender As Object, e As TriggerReachedEventArgs)
        Public Delegate Sub PlayListLoadDoneEventHandler(sender As Object, e As PlayListLoadDoneEventArgs)
        Public Delegate Sub BPMAvailableEventHandler(sender As Object, e As BPMAvailableEventArgs)
        Public Delegate Sub BeatsAvailableOfflineEventHandler(sender As Object, e As BeatsAvailableOfflineEventArgs)
        Public Delegate Sub CdTrackEventHandler(sender As Object, e As CdTrackEventArgs)
        Public Delegate Sub CdTrackPercEventHandler(sender As Object, e As CdTrackPercEventArgs)
        Public Delegate Sub WaveAnalysisPercEventHandler(sender As Object, e As WaveAnalysisPercEventArgs)
        Public Delegate Sub WaveAnalysisDoneEventHandler(sender As Object, e As WaveAnalysisDoneEventArgs)
        Public Delegate Sub WaveScrollerMouseNotificationEventHandler(sender As Object, e As WaveScrollerMouseNotificationEventArgs)
        Public Delegate Sub WaveScrollerManualScrollEventHandler(sender As Object, e As WaveScrollerMabualScrollEventArgs)
        Public Delegate Sub VUMeterValueChangeEventHandler(sender As Object, e As VUMeterValueChangeEventArgs)
        Public Delegate Sub AudioExtractFromVideoPercEventHandler(sender As Object, e As AudioExtractFromVideoPercEventArgs)
        Public Delegate Sub AudioExtractFromVideoDoneEventHandler(sender As Object, e As AudioExtractFromVideoDoneEventArgs)

        Public Event SoundLoaded As SoundLoadedEventHandler
        Public Event PlayListSoundLoadFailure As SoundLoadedEventHandler
        Public Event SoundDone As PlayerEventHandler
        Public Event SoundStopped As PlayerEventHandler
        Public Event SoundClosed As PlayerEventHandler
        Public Event SoundDurationChanged As SoundDurationChangedEventHandler
        Public Event SoundSyncLoaded As SoundSyncLoadedEventHandler
        Public Event TriggerReached As TriggerReachedEventHandler
        Public Event PlayListLoadDone As PlayListLoadDoneEventHandler
        Public Event BPMAvailable As BPMAvailableEventHandler
        Public Event BeatsAvailableOffline As BeatsAvailableOfflineEventHandler
        Public Event CdReadTrackStart As CdTrackEventHandler
        Public Event CdReadTrackPercentage As CdTrackPercEventHandler
        Public Event CdReadTrackStop As CdTrackEventHandler
        Public Event WaveAnalysisStart As PlayerEventHandler
        Public Event WaveAnalysisPerc As WaveAnalysisPercEventHandler
        Public Event WaveAnalysisDone As WaveAnalysisDoneEventHandler
        Public Event WaveScrollerMouseNotification As WaveScrollerMouseNotificationEventHandler
        Public Event WaveScrollerManualScroll As WaveScrollerManualScrollEventHandler
        Public Event VUMeterValueChange As VUMeterValueChangeEventHandler
        Public Event AudioExtractFromVideoStart As PlayerEventHandler
        Public Event AudioExtractFromVideoPerc As AudioExtractFromVideoPercEventHandler
        Public Event AudioExtractFromVideoDone As AudioExtractFromVideoDoneEventHandler

        ''' <summary>
        ''' Only these two fixed names exist, so every device count and description below reports
        ''' them; the real component lists the output devices actually present on the system.
        ''' </summary>
        Private Shared ReadOnly DeviceNames As String() = {"Stand-in master output", "Stand-in monitor output"}
        Friend Decks(39) As Deck
        Private ReadOnly m_pending As New Queue(Of Action)
        Private ReadOnly m_clock As Threading.Timer
        Private ReadOnly m_uptime As Stopwatch = Stopwatch.StartNew()
        Private m_tickQueuedAt As Long = -1
        Private m_scale As enumScaleUnits
        Private m_horScrollText As enumScaleUnits
        Private m_lastError As String = "No Error"
        Private Shared ReadOnly ErrorTexts As New Dictionary(Of enumErrorCodes, String) From {
            {enumErrorCodes.ERR_NOERROR, "No Error"}, {enumErrorCodes.ERR_INVALID_FORMAT, "Invalid File Format"},
            {enumErrorCodes.ERR_FILE_NOT_FOUND, "Can Not Locate The File"}, {enumErrorCodes.ERR_INVALID_PLAYER, "The Given Player Number Is Invalid"},
            {enumErrorCodes.ERR_NOT_PLAYING, "The Specific Deck Is Not Playing"}, {enumErrorCodes.ERR_NO_SOUND, "No Audio Stored In The Selected Deck"},
            {enumErrorCodes.ERR_CUE_EXISTS, "Cue Already Exists"}, {enumErrorCodes.ERR_CUE_NOT_FOUND, "Cue Not Found"}}
        Private ReadOnly m_playlists As New Dictionary(Of Integer, List(Of String))

        Public ReadOnly Property Effects As EffectsMan
        Public ReadOnly Property TagsReader As New TagsReaderMan(Me)
        Public ReadOnly Property DisplayWaveform As Waveform
        Public ReadOnly Property DisplayWaveformScroller As WaveformScroller
        Public ReadOnly Property DisplayVideoPlayer As VideoPlayer
        Public ReadOnly Property DisplayVideoMixer As New VideoMixer
        Public ReadOnly Property DisplayVUMeter As New VUMeter
        Public ReadOnly Property GraphicBarsManager As New GraphicBarsMan
        Public ReadOnly Property Fader As New FaderMan

        Public Sub New()
            For i = 0 To Decks.Length - 1
                Decks(i) = New Deck(CShort(i))
            Next
            Effects = New EffectsMan(Me)
            DisplayWaveform = New Waveform(Me)
            DisplayWaveformScroller = New WaveformScroller(Me)
            DisplayVideoPlayer = New VideoPlayer(Me)
            m_clock = New Threading.Timer(AddressOf ClockCallback, Nothing, 25, 25)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_clock.Dispose()
            MyBase.Dispose(disposing)
        End Sub

#Region "clock and events"
        Friend Sub Post(a As Action)
            m_pending.Enqueue(a)
        End Sub

        ' Queues one tick at a time on the UI thread (a tick lost with a destroyed handle is retried after 1 s).
        Private Sub ClockCallback(state As Object)
            Dim now = m_uptime.ElapsedMilliseconds, queued = Threading.Interlocked.Read(m_tickQueuedAt)
            If Not IsHandleCreated OrElse (queued >= 0 AndAlso now - queued < 1000) Then Return
            Threading.Interlocked.Exchange(m_tickQueuedAt, now)
            Try
                BeginInvoke(New MethodInvoker(AddressOf Tick))
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Tick()
            Threading.Interlocked.Exchange(m_tickQueuedAt, -1)
            For Each d In Decks
                If d.Status = enumPlayerStatus.SOUND_PLAYING Then Advance(d)
                DisplayVUMeter.Update(Me, d)
            Next
            DisplayWaveformScroller.RefreshAll()
            While m_pending.Count > 0
                m_pending.Dequeue()()
            End While
        End Sub

        ' Wraps a loop or ends the sound when the clock passes the end of the playing range.
        Private Sub Advance(d As Deck)
            Dim pos = d.PosMs, first = d.RangeStart, last = d.RangeLast
            Dim forward = d.Speed >= 0
            If (forward AndAlso pos < last) OrElse (Not forward AndAlso pos > first) Then Return
            If d.LoopsLeft <> 1 AndAlso last - first > 1 Then
                If d.LoopsLeft > 1 Then d.LoopsLeft -= 1
                d.PosMs = If(forward, first + (pos - last) Mod (last - first), last - (first - pos) Mod (last - first))
                Post(Sub() RaiseEvent TriggerReached(Me, New TriggerReachedEventArgs(d.Index)))
            Else
                d.Hold(enumPlayerStatus.SOUND_STOPPED)
                d.ResetRange()
                d.PosMs = 0
                Post(Sub() RaiseEvent SoundDone(Me, New PlayerEventArgs(d.Index)))
            End If
        End Sub

        Friend Sub RaiseVU(nPlayer As Short, nLeft As Integer, nRight As Integer)
            RaiseEvent VUMeterValueChange(Me, New VUMeterValueChangeEventArgs(nPlayer, nLeft, nRight))
        End Sub

        Friend Sub RaiseScrollerMouse(nPlayer As Short, action As enumMouseActions, nPosMs As Integer)
            RaiseEvent WaveScrollerMouseNotification(Me, New WaveScrollerMouseNotificationEventArgs(nPlayer, action, nPosMs))
        End Sub

        Friend Sub RaiseScrollerScroll(nPlayer As Short, nPosMs As Integer)
            RaiseEvent WaveScrollerManualScroll(Me, New WaveScrollerMabualScrollEventArgs(nPlayer, nPosMs))
        End Sub

        Friend Sub RaiseWaveAnalysis(nPlayer As Short, nPerc As Integer, nPeaks As Integer, fPeakMs As Single)
            Select Case nPerc
                Case -1 : RaiseEvent WaveAnalysisStart(Me, New PlayerEventArgs(nPlayer))
                Case 101 : RaiseEvent WaveAnalysisDone(Me, New WaveAnalysisDoneEventArgs(nPlayer, nPeaks, fPeakMs))
                Case Else : RaiseEvent WaveAnalysisPerc(Me, New WaveAnalysisPercEventArgs(nPlayer, nPerc))
            End Select
        End Sub

        Friend Sub RaiseAudioExtract(nPlayer As Short, nPerc As Integer)
            Select Case nPerc
                Case -1 : RaiseEvent AudioExtractFromVideoStart(Me, New PlayerEventArgs(nPlayer))
                Case 101 : RaiseEvent AudioExtractFromVideoDone(Me, New AudioExtractFromVideoDoneEventArgs(nPlayer))
                Case Else : RaiseEvent AudioExtractFromVideoPerc(Me, New AudioExtractFromVideoPercEventArgs(nPlayer, nPerc))
            End Select
        End Sub

        Private Function Fail(code As enumErrorCodes) As enumErrorCodes
            m_lastError = ErrorTexts(code)
            Return code
        End Function

        Friend Function Deck(nPlayer As Integer) As Deck
            If nPlayer < 0 OrElse nPlayer >= Decks.Length Then Return Nothing
            Return Decks(nPlayer)
        End Function

        Private Function Loaded(nPlayer As Integer) As Deck
            Dim d = Deck(nPlayer)
            If d Is Nothing OrElse d.Status = enumPlayerStatus.SOUND_NONE Then Return Nothing
            Return d
        End Function
#End Region

#Region "engine init and output devices"
        Public Function GetOutputDevicesCount() As Integer
            Return DeviceNames.Length
        End Function

        Public Function InitSoundSystem(nPlayers As Short, nDevice0 As Short, nDevice1 As Short, nDevice2 As Short, nDevice3 As Short) As enumErrorCodes
            If nPlayers < 4 Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            Dim old = Decks.Length
            ReDim Preserve Decks(nPlayers - 1)
            For i = old To nPlayers - 1
                Decks(i) = New Deck(CShort(i))
            Next
            Dim devices = {nDevice0, nDevice1, nDevice2, nDevice3}
            For i = 0 To 3
                Decks(i).Device = devices(i)
            Next
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Sub SetRendererExtentions(nValue As Integer)
        End Sub

        ''' <summary>
        ''' Here the value only resets the period of the clock that moves play positions and
        ''' refreshes the meters and scrollers, whereas the real component uses it as the update
        ''' interval of its audio buffers.
        ''' </summary>
        Public WriteOnly Property BufferUpdateTime As Short
            Set(value As Short)
                If value > 0 Then m_clock.Change(value, value)
            End Set
        End Property

        Public Sub SetSmoothingTimeOnSeekOps(nPlayer As Short, nMs As Integer)
        End Sub

        Public Sub SetForwardRewindGranularity(nPlayer As Integer, nMs As Integer)
        End Sub

        Public Function StreamOutputDeviceSet(nPlayer As Short, nDevice As Short) As enumErrorCodes
            If Deck(nPlayer) Is Nothing OrElse nDevice < 0 OrElse nDevice >= DeviceNames.Length Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            Decks(nPlayer).Device = nDevice
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Function StreamOutputDeviceGet(nPlayer As Short) As Short
            Return OutputDevice(nPlayer)
        End Function

        Public Property OutputDevice(nPlayer As Integer) As Short
            Get
                Return If(Deck(nPlayer) Is Nothing, 0S, Decks(nPlayer).Device)
            End Get
            Set(value As Short)
                StreamOutputDeviceSet(CShort(nPlayer), value)
            End Set
        End Property

        Public Function GetOutputDeviceDesc(nDevice As Short) As String
            Return If(nDevice >= 0 AndAlso nDevice < DeviceNames.Length, DeviceNames(nDevice), "")
        End Function

        Public ReadOnly Property GetTotalPlaybackDevices As Integer
            Get
                Return DeviceNames.Length
            End Get
        End Property

        Public Function GetPlaybackName(nDevice As Short) As String
            Return GetOutputDeviceDesc(nDevice)
        End Function

        Public Function GetPlaybackCurrent(nPlayer As Integer) As Integer
            Return OutputDevice(nPlayer)
        End Function

        ' Text of the result of the last call.
        Public ReadOnly Property LastErrorCode As String
            Get
                Return m_lastError
            End Get
        End Property
#End Region

#Region "load, play, stop, close"
        Public Function LoadSound(nPlayer As Short, strPath As String) As enumErrorCodes
            Return LoadInto(nPlayer, strPath, Nothing, Nothing)
        End Function

        Public Function LoadSoundFromZip(nPlayer As Short, strZipPath As String, strPassword As String, strEntry As String, bFlag As Boolean) As enumErrorCodes
            Return LoadInto(nPlayer, strZipPath, strPassword, strEntry)
        End Function

        Public Function OpenFile(nPlayer As Integer, strPath As String, strZipPassword As String, strZipEntry As String, bFlag As Boolean) As enumErrorCodes
            Return If(String.IsNullOrEmpty(strZipEntry), LoadSound(CShort(nPlayer), strPath), LoadSoundFromZip(CShort(nPlayer), strPath, strZipPassword, strZipEntry, bFlag))
        End Function

        Public Function Player_LoadMedia(nPlayer As Integer, strPath As String, Optional strZipPassword As String = "", Optional strZipEntry As String = "", Optional bFlag As Boolean = False) As enumErrorCodes
            Return OpenFile(nPlayer, strPath, strZipPassword, strZipEntry, bFlag)
        End Function

        Private Function LoadInto(nPlayer As Integer, strPath As String, strPassword As String, strEntry As String) As enumErrorCodes
            Dim d = Deck(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            If Not File.Exists(strPath) Then Return Fail(enumErrorCodes.ERR_FILE_NOT_FOUND)
            d.Unload()
            Dim code = If(strEntry Is Nothing, SoundDecoder.Load(d, strPath), SoundDecoder.LoadFromZip(d, strPath, strPassword, strEntry))
            If code <> enumErrorCodes.ERR_NOERROR Then Return Fail(code)
            Post(Sub() RaiseEvent SoundLoaded(Me, New SoundLoadedEventArgs(d.Index)))
            Return Fail(code)
        End Function

        Public Function PlaySound(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            If d.Status <> enumPlayerStatus.SOUND_PLAYING Then d.ResetRange()
            d.Play()
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Function PlaySoundDisableLoop(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d IsNot Nothing Then d.LoopsLeft = 1
            Return PlaySound(nPlayer)
        End Function

        Public Function PlaySoundEnableLoop(nPlayer As Short, nStart As Integer, nEnd As Integer, nLoops As Integer) As enumErrorCodes
            Return PlayRange(nPlayer, nStart, nEnd, nLoops)
        End Function

        Public Function PlaySoundRangeLoop(nPlayer As Short, nStart As Integer, nEnd As Integer, nLoops As Integer) As enumErrorCodes
            Return PlayRange(nPlayer, nStart, nEnd, nLoops)
        End Function

        Public Sub Player_PlayEx(nPlayer As Integer, nStart As Integer, nEnd As Integer, nLoops As Integer)
            PlayRange(nPlayer, nStart, nEnd, nLoops)
        End Sub

        Public Sub PlayRepeat(nPlayer As Integer, fStart As Double, fEnd As Double, nLoops As Integer)
            PlayRange(nPlayer, fStart, fEnd, nLoops)
        End Sub

        ' Plays [start, end] (end -1 = to the end of the sound), nLoops times (-1 = forever).
        Private Function PlayRange(nPlayer As Integer, fStart As Double, fEnd As Double, nLoops As Integer) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            d.RangeStart = Math.Max(0, FromUnits(d, fStart))
            d.RangeEnd = If(fEnd < 0, -1, FromUnits(d, fEnd))
            d.LoopsLeft = If(nLoops = 0, 1, nLoops)
            d.PosMs = If(d.Speed < 0, d.RangeLast, d.RangeStart)
            d.Play()
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Function PauseSound(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing OrElse d.Status <> enumPlayerStatus.SOUND_PLAYING Then Return Fail(enumErrorCodes.ERR_NOT_PLAYING)
            d.Hold(enumPlayerStatus.SOUND_PAUSED)
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Function ResumeSound(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing OrElse d.Status <> enumPlayerStatus.SOUND_PAUSED Then Return Fail(enumErrorCodes.ERR_NOT_PLAYING)
            d.Play()
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Sub StopSound(nPlayer As Short)
            Dim d = Loaded(nPlayer)
            If d Is Nothing OrElse d.Status = enumPlayerStatus.SOUND_STOPPED Then Return
            d.Hold(enumPlayerStatus.SOUND_STOPPED)
            d.ResetRange()
            d.PosMs = 0
            Post(Sub() RaiseEvent SoundStopped(Me, New PlayerEventArgs(d.Index)))
        End Sub

        Public Sub StopPlayer(nPlayer As Short)
            StopSound(nPlayer)
        End Sub

        Public Sub ClickedStop(nPlayer As Short)
            StopSound(nPlayer)
        End Sub

        Public Sub CloseSound(nPlayer As Short)
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return
            d.Unload()
            Post(Sub() RaiseEvent SoundClosed(Me, New PlayerEventArgs(d.Index)))
        End Sub

        Public Function GetLoadedSoundFile(nPlayer As Short) As String
            Dim d = Loaded(nPlayer)
            Return If(d Is Nothing, "", d.Path)
        End Function

        Public Function GetCurrentPlayingSongCoverName(nPlayer As Integer) As String
            Return GetLoadedSoundFile(CShort(nPlayer))
        End Function
#End Region

#Region "player state"
        Public Function GetPlayerStatus(nPlayer As Short) As enumPlayerStatus
            Dim d = Deck(nPlayer)
            Return If(d Is Nothing, enumPlayerStatus.SOUND_NONE, d.Status)
        End Function

        Public Function GetStatus(nPlayer As Integer) As enumPlayerStatus
            Return GetPlayerStatus(CShort(nPlayer))
        End Function

        Public Function Player_GetState(nPlayer As Integer) As enumPlayerStatus
            Return GetPlayerStatus(CShort(nPlayer))
        End Function

        Public Function Player_GetStatus(nPlayer As Integer) As enumPlayerStatus
            Return GetPlayerStatus(CShort(nPlayer))
        End Function

        Public Function PlayerGetStatus(nPlayer As Integer) As Integer
            Return GetPlayerStatus(CShort(nPlayer))
        End Function

        Public Function GetPlayerStatusEx(nPlayer As Integer) As Integer
            Return GetPlayerStatus(CShort(nPlayer))
        End Function
#End Region

#Region "time units, positions, durations"
        Public Property ScaleUnits As enumScaleUnits
            Get
                Return m_scale
            End Get
            Set(value As enumScaleUnits)
                m_scale = value
            End Set
        End Property

        Public Function ActiveScales_Get() As enumScaleUnits
            Return m_scale
        End Function

        Public Sub ActiveScales_Set(nScale As enumScaleUnits)
            m_scale = nScale
        End Sub

        ' Unit of the time ruler of the scrolling waveforms; positions keep using ScaleUnits.
        Public ReadOnly Property GetHorScrollbarText As enumScaleUnits
            Get
                Return m_horScrollText
            End Get
        End Property

        Public Sub SetHorScrollbarText(nScale As enumScaleUnits)
            m_horScrollText = nScale
        End Sub

        Friend Function ToUnits(d As Deck, fMs As Double) As Double
            Select Case CInt(m_scale)
                Case 1 : Return fMs / 1000
                Case 2 : Return fMs / 60000
                Case 4 : Return If(d.DurationMs > 0, fMs * 100 / d.DurationMs, 0)
                Case Else : Return fMs
            End Select
        End Function

        Friend Function FromUnits(d As Deck, fValue As Double) As Double
            Select Case CInt(m_scale)
                Case 1 : Return fValue * 1000
                Case 2 : Return fValue * 60000
                Case 4 : Return fValue * d.DurationMs / 100
                Case Else : Return fValue
            End Select
        End Function

        Private Function Timed(d As Deck, fMs As Double, bApplyTempo As Boolean) As Double
            If bApplyTempo AndAlso Math.Abs(d.Speed) > 0.0001 Then fMs /= Math.Abs(d.Speed)
            Return ToUnits(d, fMs)
        End Function

        Public Function SoundDurationGet(nPlayer As Short, ByRef fDuration As Double, bApplyTempo As Boolean) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            fDuration = 0
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            fDuration = Timed(d, d.DurationMs, bApplyTempo)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub GetSoundDuration(nPlayer As Integer, ByRef fDuration As Double, bApplyTempo As Boolean)
            SoundDurationGet(CShort(nPlayer), fDuration, bApplyTempo)
        End Sub

        Public Sub GetLength(nPlayer As Integer, ByRef fDuration As Double, bApplyTempo As Boolean)
            SoundDurationGet(CShort(nPlayer), fDuration, bApplyTempo)
        End Sub

        Public Sub Player_GetTotalTime(nPlayer As Integer, ByRef fDuration As Double, bApplyTempo As Boolean)
            SoundDurationGet(CShort(nPlayer), fDuration, bApplyTempo)
        End Sub

        Public Function GetSoundFileDuration(strPath As String) As Integer
            Return CInt(SoundDecoder.FileDurationMs(strPath))
        End Function

        Public Function SoundPositionGet(nPlayer As Short, ByRef fPosition As Double, bApplyTempo As Boolean) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            fPosition = 0
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            fPosition = Timed(d, d.PosMs, bApplyTempo)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub PositionGet(nPlayer As Integer, ByRef fPosition As Double, bApplyTempo As Boolean)
            SoundPositionGet(CShort(nPlayer), fPosition, bApplyTempo)
        End Sub

        Public Sub GetPlaybackPosition(nPlayer As Short, ByRef fPosition As Double, bApplyTempo As Boolean)
            SoundPositionGet(nPlayer, fPosition, bApplyTempo)
        End Sub

        Public Function GetPosition(nPlayer As Integer) As Double
            Dim f As Double
            SoundPositionGet(CShort(nPlayer), f, False)
            Return f
        End Function

        Public Function GetCurrentPos(nPlayer As Short) As Double
            Return GetPosition(nPlayer)
        End Function

        Public Function GetPlaybackTime(nPlayer As Short) As Integer
            Return CInt(GetPosition(nPlayer))
        End Function

        ' Position in the unit named by strFormat: "mp3frames", "cdframes", "bars" or milliseconds.
        Public Function Player_GetCurrentPosition(nPlayer As Integer, strFormat As String) As Double
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return 0
            Select Case LCase(strFormat)
                Case "mp3frames" : Return Math.Floor(d.PosMs * d.SampleRate / 1152000)
                Case "cdframes" : Return Math.Floor(d.PosMs * 75 / 1000)
                Case "bars" : Return If(d.Bpm > 0, Math.Floor(d.PosMs * d.Bpm / 240000), 0)
                Case Else : Return Math.Round(d.PosMs)
            End Select
        End Function

        Public Function SoundPositionStringGet(nPlayer As Short, bShowHours As Boolean, bShowMs As Boolean, strSep As String, strMsSep As String, nMsDigits As Integer, bApplyTempo As Boolean) As String
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return ""
            Dim f = d.PosMs
            If bApplyTempo AndAlso Math.Abs(d.Speed) > 0.0001 Then f /= Math.Abs(d.Speed)
            Return FromMsToFormattedTime(f, bShowHours, bShowMs, strSep, strMsSep, nMsDigits)
        End Function

        Public Function FromMsToFormattedTime(fMs As Double, bShowHours As Boolean, bShowMs As Boolean, strSep As String, strMsSep As String, nMsDigits As Integer) As String
            If String.IsNullOrEmpty(strSep) Then strSep = ":"
            Dim t = TimeSpan.FromMilliseconds(Math.Max(0, fMs))
            Dim s = If(bShowHours, CInt(Math.Floor(t.TotalHours)) & strSep & t.Minutes.ToString("00"), CInt(Math.Floor(t.TotalMinutes)).ToString("00")) & strSep & t.Seconds.ToString("00")
            If bShowMs Then
                Dim n = Math.Max(1, Math.Min(3, If(nMsDigits <= 0, 3, nMsDigits)))
                s &= strMsSep & t.Milliseconds.ToString("000").Substring(0, n)
            End If
            Return s
        End Function

        Public Function FormatTime(fMs As Double, bShowHours As Boolean, bShowMs As Boolean, strSep As String, strMsSep As String, nMsDigits As Integer) As String
            Return FromMsToFormattedTime(fMs, bShowHours, bShowMs, strSep, strMsSep, nMsDigits)
        End Function

        Public Function SoundInfoGet(nPlayer As Short, ByRef info As SoundInfo2) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            info.nFrequency = d.SampleRate
            info.nChannels = CShort(d.Channels)
            info.nDurationInMs = CInt(d.DurationMs)
            Return enumErrorCodes.ERR_NOERROR
        End Function
#End Region

#Region "seek and jog"
        Public Function SeekSound(nPlayer As Short, fPosition As Double) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            d.PosMs = Math.Max(0, Math.Min(d.DurationMs, FromUnits(d, fPosition)))
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Sub Player_SetCurrentPos(nPlayer As Integer, nPosition As UInteger)
            SeekSound(CShort(nPlayer), nPosition)
        End Sub

        ' Jog spin: the given speed factor ("0" holds the position) until JogSpinStop gives it back.
        Public Sub JogSpinSeek(nPlayer As Integer, strSpeed As String)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.SetSpeed(Sub() d.Jog = Val(strSpeed))
        End Sub

        Public Sub JogSpinStop(nPlayer As Integer, strSpeed As String)
            JogSpinSeek(nPlayer, strSpeed)
        End Sub
#End Region

#Region "volume and sample rate"
        Private Shared Function Level(f As Single) As Single
            Return Math.Max(0, Math.Min(100, f))
        End Function

        ''' <summary>
        ''' The nScale argument is ignored and the volume is just clamped to 0 through 100, while
        ''' the real component reads the value according to the given volume scale, linear or
        ''' logarithmic.
        ''' </summary>
        Public Sub SetVolume(nPlayer As Integer, fVolume As Single, nScale As enumVolumeScales)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.Volume = Level(fVolume)
        End Sub

        Public Sub SetPlayerVolume(nPlayer As Integer, fVolume As Single, nScale As enumVolumeScales)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.Volume = Level(fVolume)
        End Sub

        Public Function GetPlayerVolume(nPlayer As Integer, nScale As enumVolumeScales) As Single
            Dim d = Deck(nPlayer)
            Return If(d Is Nothing, 0, d.Volume)
        End Function

        Public Sub StreamVolumeLevelSet(nPlayer As Integer, fVolume As Single, nScale As enumVolumeScales)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.StreamVolume = Level(fVolume)
        End Sub

        Public Function StreamVolumeLevelGet(nPlayer As Integer, nScale As enumVolumeScales) As Single
            Dim d = Deck(nPlayer)
            Return If(d Is Nothing, 0, d.StreamVolume)
        End Function

        Public Function StreamVolumeDirectSoundBufferSet(nPlayer As Short, fVolume As Single, nScale As enumVolumeScales) As enumErrorCodes
            If Deck(nPlayer) Is Nothing Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            StreamVolumeLevelSet(nPlayer, fVolume, nScale)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function GetSampleRate(nPlayer As Short) As Integer
            Dim d = Deck(nPlayer)
            Return If(d Is Nothing, 0, If(d.PlayRate > 0, d.PlayRate, d.SampleRate))
        End Function

        Public Sub SetSampleRate(nPlayer As Short, nRate As Integer)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing AndAlso nRate > 0 Then d.SetSpeed(Sub() d.PlayRate = nRate)
        End Sub

        Public Sub SampleRate__Player_SetValue(nPlayer As Short, nRate As Integer)
            SetSampleRate(nPlayer, nRate)
        End Sub
#End Region

#Region "loops and cue points"
        Public Sub AudioLoop(nPlayer As Short, nIn As Integer, nOut As Integer, nLoops As Integer)
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return
            d.RangeStart = Math.Max(0, FromUnits(d, nIn))
            d.RangeEnd = FromUnits(d, nOut)
            d.LoopsLeft = If(nLoops = 0, 1, nLoops)
            If d.PosMs > d.RangeLast OrElse d.PosMs < d.RangeStart Then d.PosMs = d.RangeStart
        End Sub

        Public Sub AudioLoopStop(nPlayer As Integer)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.ResetRange()
        End Sub

        Public Sub AudioLoopReset(nPlayer As Integer)
            AudioLoopStop(nPlayer)
        End Sub

        Public Function CuePointsAdd(nPlayer As Short, strName As String, fPosition As Double) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            strName = If(strName, "")
            If d.Cues.ContainsKey(strName) Then Return Fail(enumErrorCodes.ERR_CUE_EXISTS)
            d.Cues(strName) = FromUnits(d, fPosition)
            m_lastError = "Cue Added"
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub CuePointsSetPos(nPlayer As Short, strName As String, fPosition As Double)
            Dim d = Loaded(nPlayer)
            If d IsNot Nothing AndAlso d.Cues.ContainsKey(If(strName, "")) Then d.Cues(If(strName, "")) = FromUnits(d, fPosition)
        End Sub

        Public Sub CuePointsRemove(nPlayer As Short, strName As String)
            Dim d = Deck(nPlayer)
            If d IsNot Nothing Then d.Cues.Remove(If(strName, ""))
        End Sub

        Public Function CuePointsGetPos(nPlayer As Short, strName As String) As Double
            Dim d = Loaded(nPlayer)
            If d Is Nothing OrElse Not d.Cues.ContainsKey(If(strName, "")) Then
                Fail(enumErrorCodes.ERR_CUE_NOT_FOUND)
                Return 0
            End If
            Return ToUnits(d, d.Cues(strName))
        End Function

        Public Function GetSongCueTime(nPlayer As Integer, strName As String) As Double
            Return CuePointsGetPos(CShort(nPlayer), strName)
        End Function

        ' Jumps to point nPoint, counted from 1: the position nPoint - 1 in ms (the caller passes a beat box's position + 1).
        Public Sub CuePoint_SetSelectPoint(nPlayer As Integer, nPoint As Long)
            Dim d = Loaded(nPlayer)
            If d IsNot Nothing AndAlso nPoint >= 1 Then d.PosMs = Math.Min(nPoint - 1, d.DurationMs)
        End Sub
#End Region

#Region "beats and BPM"
        Public Function BeatsDetectSetRange(nPlayer As Short, nStart As Integer, nEnd As Integer) As enumErrorCodes
            Dim d = Deck(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            d.BeatRangeStart = FromUnits(d, nStart)
            d.BeatRangeEnd = If(nEnd <= 0, -1, FromUnits(d, nEnd))
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub AddItem(nPlayer As Integer, nStart As Integer, nEnd As Integer)
            BeatsDetectSetRange(CShort(nPlayer), nStart, nEnd)
        End Sub

        ''' <summary>
        ''' The three parameters are ignored and only the player number is checked, while in the
        ''' real component they tune the beat detection.
        ''' </summary>
        Public Function BeatsDetectSetParams(nPlayer As Short, fParam1 As Single, fParam2 As Single, fParam3 As Single) As enumErrorCodes
            Return If(Deck(nPlayer) Is Nothing, Fail(enumErrorCodes.ERR_INVALID_PLAYER), enumErrorCodes.ERR_NOERROR)
        End Function

        Public Sub BeatsDetectionSettings(nPlayer As Integer, fParam1 As Single, fParam2 As Single, fParam3 As Single)
            BeatsDetectSetParams(CShort(nPlayer), fParam1, fParam2, fParam3)
        End Sub

        ' Detects the tempo and beat grid, raises BPMAvailable then BeatsAvailableOffline.
        Public Function BeatsDetectRequest(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            BeatDetector.Detect(d)
            Dim bpm = d.Bpm, nBeats = d.Beats.Count
            Post(Sub() RaiseEvent BPMAvailable(Me, New BPMAvailableEventArgs(d.Index, bpm)))
            Post(Sub() RaiseEvent BeatsAvailableOffline(Me, New BeatsAvailableOfflineEventArgs(d.Index, nBeats)))
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub Video_StartPlay(nPlayer As Integer)
            BeatsDetectRequest(CShort(nPlayer))
        End Sub

        Public Function RequestSoundBPM(nPlayer As Short) As enumErrorCodes
            Dim d = Loaded(nPlayer)
            If d Is Nothing Then Return Fail(enumErrorCodes.ERR_NO_SOUND)
            BeatDetector.Detect(d)
            Dim bpm = d.Bpm
            Post(Sub() RaiseEvent BPMAvailable(Me, New BPMAvailableEventArgs(d.Index, bpm)))
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function BeatsDetectGetBeatPos(nPlayer As Short, nBeat As Integer) As Integer
            Dim d = Loaded(nPlayer)
            If d Is Nothing OrElse nBeat < 0 OrElse nBeat >= d.Beats.Count Then Return -1
            Return CInt(ToUnits(d, d.Beats(nBeat)))
        End Function

        Public Function BeatPosition_FromIndex(nPlayer As Short, nBeat As Integer) As Integer
            Return BeatsDetectGetBeatPos(nPlayer, nBeat)
        End Function

        ' Sets the tempo of nPlayer so that its detected BPM matches the one heard on nSource.
        Public Sub Player_SetBPMSyncPlayer(nPlayer As Integer, nSource As Short)
            Dim d = Loaded(nPlayer), s = Loaded(nSource)
            If d Is Nothing OrElse s Is Nothing OrElse d Is s OrElse d.Bpm <= 0 OrElse s.Bpm <= 0 Then Return
            Dim rest = Math.Abs(d.Speed()) / (1 + d.Tempo / 100)
            SetTempo(d, CSng((s.Bpm * Math.Abs(s.Speed()) / (d.Bpm * rest) - 1) * 100))
        End Sub

        ' Changes the tempo of a player and reports the BPM heard at its new speed.
        Friend Sub SetTempo(d As Deck, fPercent As Single)
            d.SetSpeed(Sub() d.Tempo = fPercent)
            If d.Bpm > 0 Then RaiseEvent BPMAvailable(Me, New BPMAvailableEventArgs(d.Index, CSng(Math.Round(d.Bpm * Math.Abs(d.Speed()), 1))))
        End Sub

        Public Function Player_GetSelectedThreadIndex(nPlayer As Integer) As Short
            Return If(Deck(nPlayer) Is Nothing, -1S, CShort(nPlayer))
        End Function
#End Region

#Region "playlists"
        Private Function List(nIndex As Integer) As List(Of String)
            If Not m_playlists.ContainsKey(nIndex) Then m_playlists(nIndex) = New List(Of String)
            Return m_playlists(nIndex)
        End Function

        Public Function PlayListLoad(nPlayer As Integer, strPath As String, nMode As enumPlayListModes) As enumErrorCodes
            Dim code = PlayListLoadSync(CShort(nPlayer), strPath, nMode)
            If code = enumErrorCodes.ERR_NOERROR Then
                For Each item In List(nPlayer).Where(Function(s) Not File.Exists(s)).ToList()
                    Post(Sub() RaiseEvent PlayListSoundLoadFailure(Me, New SoundLoadedEventArgs(CShort(nPlayer))))
                Next
                Post(Sub() RaiseEvent PlayListLoadDone(Me, New PlayListLoadDoneEventArgs(CShort(nPlayer))))
            End If
            Return code
        End Function

        Public Function PlayListLoadSync(nPlayer As Short, strPath As String, nMode As enumPlayListModes) As enumErrorCodes
            If Not File.Exists(strPath) Then Return Fail(enumErrorCodes.ERR_FILE_NOT_FOUND)
            Dim items = PlayListFile.Read(strPath)
            If items Is Nothing Then Return Fail(enumErrorCodes.ERR_INVALID_FORMAT)
            If nMode <> enumPlayListModes.PLAYLIST_MODE_APPEND Then List(nPlayer).Clear()
            List(nPlayer).AddRange(items)
            Return Fail(enumErrorCodes.ERR_NOERROR)
        End Function

        Public Function PlayList_Get_Count(nPlayer As Integer) As Short
            Return CShort(List(nPlayer).Count)
        End Function

        Public Function PlayListGetCount(nPlayer As Short) As Short
            Return PlayList_Get_Count(nPlayer)
        End Function

        Public Function PlayList_GetItemAtIndex(nPlayer As Integer, nItem As Short, nString As enumPlayListStrings) As String
            Dim l = List(nPlayer)
            If nItem < 0 OrElse nItem >= l.Count Then Return ""
            Return If(nString = enumPlayListStrings.PLAYLIST_STRING_PATHNAME, l(nItem), Path.GetFileNameWithoutExtension(l(nItem)))
        End Function

        Public Function PlayListGetItemString(nPlayer As Short, nItem As Short, nString As enumPlayListStrings) As String
            Return PlayList_GetItemAtIndex(nPlayer, nItem, nString)
        End Function

        Public Function PlayListRemoveItem(nPlayer As Short, nItem As Short) As enumErrorCodes
            Dim l = List(nPlayer)
            If nItem < 0 OrElse nItem >= l.Count Then Return Fail(enumErrorCodes.ERR_INVALID_PLAYER)
            l.RemoveAt(nItem)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub PlayList_RemoveItem(nPlayer As Integer, nItem As Short)
            PlayListRemoveItem(CShort(nPlayer), nItem)
        End Sub

        Public Function PlayListAddItem(nPlayer As Short, strPath As String, nPosition As Short) As enumErrorCodes
            Dim l = List(nPlayer)
            l.Insert(If(nPosition < 0 OrElse nPosition > l.Count, l.Count, nPosition), strPath)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function PlayListSave(nPlayer As Short, strPath As String, nFormat As enumPlayListFormats) As enumErrorCodes
            Return If(PlayListFile.Write(strPath, List(nPlayer), nFormat), enumErrorCodes.ERR_NOERROR, Fail(enumErrorCodes.ERR_FILE_NOT_FOUND))
        End Function

        Public Sub PlaylistAddFile(nTable As Integer, strPath As String, nPosition As Integer)
            PlayListAddItem(CShort(nTable), strPath, CShort(nPosition))
        End Sub

        Public Sub PlaylistRemoveFile(nTable As Integer, nItem As Integer)
            PlayListRemoveItem(CShort(nTable), CShort(nItem))
        End Sub

        Public Function GetPlaylistItemCount(nTable As Integer) As Short
            Return PlayList_Get_Count(nTable)
        End Function

        Public Function PlaylistSaveEx(nTable As Integer, strPath As String, nFormat As Integer) As Integer
            Return PlayListSave(CShort(nTable), strPath, CType(nFormat, enumPlayListFormats))
        End Function
#End Region

    End Class

End Namespace
