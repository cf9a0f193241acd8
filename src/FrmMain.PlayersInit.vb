' Prepares the AudioDjStudio component and the form's player displays, and holds two of the event
' handlers it wires up. Players_Init subscribes the form to the component's events, adds it to the
' form and checks that an output device exists. It then initialises the sound system, VU meters,
' waveform scrollers, fader, equalizers, cue and loop state, and stream routing to the master and
' monitor devices, and finally the video windows and mixer. A local step marker is appended to
' every logged error so a failure can be traced to its step. Most display steps sit in inner Try
' blocks that log and carry on, while any other exception aborts with False.
Imports System.Management
Imports AudioDjStudio

Partial Public Class FrmMain
  Inherits Form

#Region "Declarations"

#End Region

#Region "Form Initialization"

#Region "Setup the AudioDJStudio Player Objects"

  ''' <summary>
  ''' Returns True only when every step outside the inner Try blocks completes; it returns False
  ''' when no output device exists or an exception reaches the outer handler, after the user has
  ''' been shown a message box.
  ''' </summary>
  Private Function Players_Init() As Boolean

    Dim nCountOfDevices As Integer
    Dim MasterOutputDeviceIndex As Short
    Dim MonitorOutputDeviceIndex As Short
    Dim OutputDeviceChannel, OutputNum, EqualizerIndex, OutputDevice, OutputDeviceIndex, OutputDevicePort As Integer

    ' Records the last step reached. Block 7 uses 77, 777 and 7777 as sub-steps, and no step sets
    ' 6, so a logged value of 7777 means the first scroller was created and the second one failed.
    Dim breakingPoint As Integer = 0

    Try

      breakingPoint = 0

      ' AddHandler adds a new subscription on every call, so running this function twice would
      ' make each handler fire twice per event; the subscriptions come first, so every later step
      ' here already has its handlers attached.
      AddHandler DJStudio.BPMAvailable, AddressOf DJStudio_BPMAvailable
      AddHandler DJStudio.BeatsAvailableOffline, AddressOf DJStudio_BeatsAvailableOffline
      AddHandler DJStudio.CdReadTrackStart, AddressOf DJStudio_CdReadTrackStart
      AddHandler DJStudio.CdReadTrackPercentage, AddressOf DJStudio_CdReadTrackPercentage
      AddHandler DJStudio.CdReadTrackStop, AddressOf DJStudio_CdReadTrackStop
      AddHandler DJStudio.PlayListLoadDone, AddressOf DJStudio_PlayListLoadDone 'Run each time a playlist has finished loading (varies depending on the size of the playlist)
      AddHandler DJStudio.PlayListSoundLoadFailure, AddressOf DJStudio_PlayListSoundLoadFailure
      AddHandler DJStudio.SoundDone, AddressOf DJStudio_SoundDone
      AddHandler DJStudio.SoundStopped, AddressOf DJStudio_SoundStopped
      AddHandler DJStudio.SoundClosed, AddressOf DJStudio_SoundClosed
      AddHandler DJStudio.SoundLoaded, AddressOf DJStudio_SoundLoaded
      AddHandler DJStudio.SoundDurationChanged, AddressOf DJStudio_SoundDurationChanged
      AddHandler DJStudio.SoundSyncLoaded, AddressOf DJStudio_SoundSyncLoaded
      AddHandler DJStudio.TriggerReached, AddressOf DJStudio_TriggerReached
      AddHandler DJStudio.WaveAnalysisStart, AddressOf DJStudio_WaveAnalysisStart
      AddHandler DJStudio.WaveAnalysisPerc, AddressOf DJStudio_WaveAnalysisPerc
      AddHandler DJStudio.WaveAnalysisDone, AddressOf DJStudio_WaveAnalysisDone
      AddHandler DJStudio.WaveScrollerMouseNotification, AddressOf DJStudio_WaveScrollerMouseNotification
      AddHandler DJStudio.WaveScrollerManualScroll, AddressOf DJStudio_WaveScrollerManualScroll
      AddHandler DJStudio.VUMeterValueChange, AddressOf DJStudio_VUMeterValueChange
      AddHandler DJStudio.AudioExtractFromVideoStart, AddressOf DJStudio_AudioExtractFromVideoStart
      AddHandler DJStudio.AudioExtractFromVideoPerc, AddressOf DJStudio_AudioExtractFromVideoPerc
      AddHandler DJStudio.AudioExtractFromVideoDone, AddressOf DJStudio_AudioExtractFromVideoDone

      Me.Controls.Add(DJStudio)

      breakingPoint = 1
      ' Kept for later, where the saved master and monitor indexes are checked against it; zero
      ' devices ends initialisation here before the sound system is touched.
      nCountOfDevices = DJStudio.GetOutputDevicesCount()
      If nCountOfDevices = 0 Then
        ' there is an issue, namely, there is no device available for the output stream
        ' it could be that the sound card driver is not loaded
        MyMessageBox(Me, My.Resources.GlobalString.FrmMain_Players_Init_DJMusicMixerWillNowCloseIfYouAreSureThatASoundCardIsInstalledTryToPlugACoupleOfSpeakersIntoTheSoundCardBeforeLaunchingAgainThisProgram, My.Resources.GlobalString.FrmMain_Players_Init_NoOutputDeviceDetected, MessageBoxButtons.OK, MessageBoxIcon.None, My.Resources.messagebox_nosound)
        Return False
      End If

      breakingPoint = 2
      ' The loops below configure indexes 0 to 39, forty entries, which matches the first argument
      ' passed here.
      DJStudio.InitSoundSystem(40, 0, 0, 0, 0)

      breakingPoint = 3
      DJStudio.SetRendererExtentions(50)

      breakingPoint = 4
      TimerHighRes.Enabled = True
      Timer_DrawCurrentPos_PLAYER1.Enabled = True
      Timer_DrawCurrentPos_PLAYER2.Enabled = True

      breakingPoint = 5
      ' A failure while creating the VU meters is logged with marker 5 and initialisation
      ' continues, so a deck can end up without meters while everything else still works.
      Try
        'VU Meter
        DJStudio.DisplayVUMeter.Create(0, Label_VU_Temp_Player1.Handle)
        DJStudio.DisplayVUMeter.Create(1, Label_VU_Temp_Player2.Handle)

        ' The left and right meters of a deck are created in the same panel with the same player
        ' index; only the PictureBox differs.
        m_hWndVuMeterLeft(0) = CreateVuMeter(PictureVuMeterLeft_PLAYER1, Panel_VUMeter_PLAYER1.Handle, 0)
        m_hWndVuMeterRight(0) = CreateVuMeter(PictureVuMeterRight_PLAYER1, Panel_VUMeter_PLAYER1.Handle, 0)

        m_hWndVuMeterLeft(1) = CreateVuMeter(PictureVuMeterLeft_PLAYER2, Panel_VUMeter_PLAYER2.Handle, 1)
        m_hWndVuMeterRight(1) = CreateVuMeter(PictureVuMeterRight_PLAYER2, Panel_VUMeter_PLAYER2.Handle, 1)

      Catch ex As Exception
        LogsForm_Add(ex.Message + "breakingPoint = " + breakingPoint.ToString)
      End Try

      '***********************************Waveform and VU meter colors**********************************
      breakingPoint = 7
      ' Failures in the colour and scroller setup are logged and skipped; the marker shows how far
      ' the block got.
      Try

        DJStudio.DisplayWaveform.ColorLine(0) = Color.DodgerBlue
        DJStudio.DisplayWaveform.ColorLine(1) = Color.Red
        DJStudio.DisplayWaveform.ColorLine(4) = Color.Black

        DJStudio.DisplayWaveform.ColorBackground(0) = Color.Black
        DJStudio.DisplayWaveform.ColorBackground(1) = Color.Black
        breakingPoint = 77

        ' scrolling waveform
        '	The viewing range of the scrolling Waveform when the scrolling waveform feature is enabled (in milliseconds). 
        ' for example, 10000 means that you will see all of the waveform that falls within a 10 second interval
        ' 30000 means you will see a 30 second window of the waveform.
        m_nScrollingWaveformViewInMs = 10000

        breakingPoint = 777

        'scrolling waveform
        m_hWndWaveformScroller(0) = CreateWaveformScroller(PictureBox_ScrollingWave_PLAYER1, 0, Panel_WavePanel_PLAYER1.Handle)
        breakingPoint = 7777
        m_hWndWaveformScroller(1) = CreateWaveformScroller(PictureBox_ScrollingWave_PLAYER2, 1, Panel_WavePanel_PLAYER2.Handle)

      Catch ex As Exception
        LogsForm_Add(ex.Message + "breakingPoint = " + breakingPoint.ToString)
      End Try
      '*****************************************************************************************************

      breakingPoint = 8

      'REM Initialize Fade in
      DJStudio.Fader.Init(AudioDjStudio.enumFadeTypes.FADE_SINGLE, 0, 1)
      ' Setting the fade-in seek position is done right after Fader.Init, before any sound is
      ' loaded.
      DJStudio.Fader.FadeInSeekPos = -1
      breakingPoint = 9

      ' Only the two decks, indexes 0 and 1, get this granularity setting.
      DJStudio.SetForwardRewindGranularity(0, 5000)
      DJStudio.SetForwardRewindGranularity(1, 5000)
      breakingPoint = 10

      ' All five pixel-position slots are reset to -1, and the scroll start and end of both decks
      ' are reset to 0, before the timers started above draw anything.
      m_nCurrentPosInPixels(0) = -1
      m_nCurrentPosInPixels(1) = -1
      m_nCurrentPosInPixels(2) = -1
      m_nCurrentPosInPixels(3) = -1
      m_nCurrentPosInPixels(4) = -1
      m_nWaveformScrollStartPosInMs(0) = 0
      m_nWaveformScrollEndPosInMs(0) = 0
      m_nWaveformScrollStartPosInMs(1) = 0
      m_nWaveformScrollEndPosInMs(1) = 0

      m_bEnableRefreshWaveformFull(0) = False
      m_bEnableRefreshWaveformFull(1) = False
      breakingPoint = 11

      ' Each of the 40 indexes gets sound direction enabled, and the next loop sets seek smoothing
      ' to 0 for each of them.
      For OutputDeviceChannel = 0 To 39
        DJStudio.Effects.SoundDirectionEnable(CShort(OutputDeviceChannel), True)
      Next
      breakingPoint = 12

      For OutputNum = 0 To 39
        DJStudio.SetSmoothingTimeOnSeekOps(CShort(OutputNum), 0)
      Next
      breakingPoint = 13

      ' Cues are cleared for the two decks only, not for all 40 indexes.
      ClearAll_CUEs(0)
      ClearAll_CUEs(1)
      breakingPoint = 14

      ' Both decks start at entry 4 of LOOP_BeatTimeArray (half a beat) with looping off.
      LOOP_BeatTime(0) = 4
      LOOP_BeatTime(1) = 4
      LOOP_Status(0) = False
      LOOP_Status(1) = False
      Loop_Play(0, My.Resources.FrmMain_Players_Init_NoLoopStprtExit, False)
      Loop_Play(1, My.Resources.FrmMain_Players_Init_NoLoopStprtExit, False)
      breakingPoint = 15

      ' Enable equalizer
      For EqualizerIndex = 0 To 39
        ' Equalizers are enabled before bands are added to them in the next loop.
        DJStudio.Effects.EqualizerEnable(CShort(EqualizerIndex), True)
      Next
      breakingPoint = 16

      For OutputDevice = 0 To 39

'                                                            Value Range		      Default value
' eEqnBandCenter                Center frequency, in Hz.  80 - (1/2)SamplingRate  0.0
' eEqnBandQFactor               Q factor                  1    -   16                1
' eEqnBandGain                  Gain db                   -15  -   +15              0

        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 100, 1.0, 0)
        ' Every index gets the same 15 bands from 100 Hz to 15 kHz with Q 1.0 and 0 dB gain, so
        ' the initial curve is flat: 40 × 15 = 600 calls in all.
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 300, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 500, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 800, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 1000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 1500, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 2000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 2500, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 3500, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 5000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 6000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 8000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 10000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 12000, 1.0, 0)
        DJStudio.Effects.EqualizerBandAdd(CShort(OutputDevice), 15000, 1.0, 0)

      Next
      breakingPoint = 17

      Try

        ' This width is shared by both pulse images and by any code that reads RowPulseColorWidth
        ' later.
        RowPulseColorWidth = 30

        ' The images are built from the background colours set in block 7; if that block failed
        ' before setting them, the component's current values are used instead.
        PLAYER1_PulseColorImage = MakePulseColor(RowPulseColorWidth, DJStudio.DisplayWaveform.ColorBackground(0), Color.Red)
        PLAYER2_PulseColorImage = MakePulseColor(RowPulseColorWidth, DJStudio.DisplayWaveform.ColorBackground(1), Color.Red)

      Catch ex As Exception
        LogsForm_Add(ex.Message + "breakingPoint = " + breakingPoint.ToString)
      End Try

      breakingPoint = 18

      MasterOutputDeviceIndex = My.Settings.OutputDevice_Master
      MonitorOutputDeviceIndex = My.Settings.OutputDevice_Monitor

      ' A saved index beyond the last device falls back to 0 and is written back to the settings.
      ' For example, saved master 3 with 2 devices gives 3 > 1, so master becomes 0.
      If MasterOutputDeviceIndex > nCountOfDevices - 1 Then
        MasterOutputDeviceIndex = 0
        My.Settings.OutputDevice_Master = MasterOutputDeviceIndex
      End If

      breakingPoint = 19
      If MonitorOutputDeviceIndex > nCountOfDevices - 1 Then
        MonitorOutputDeviceIndex = 0
        My.Settings.OutputDevice_Monitor = MonitorOutputDeviceIndex
      End If

      ' Master and monitor are split only when more than one device exists. With 3 devices and
      ' both at 0, the monitor becomes 2; with both at 2, it becomes 0. With both at 1, neither
      ' branch matches and they stay shared. The monitor value is saved in every case that enters
      ' this block.
      If MasterOutputDeviceIndex = MonitorOutputDeviceIndex And nCountOfDevices > 1 Then
        If MasterOutputDeviceIndex = 0 Then
          MonitorOutputDeviceIndex = CShort(nCountOfDevices - 1)
        End If
        If MasterOutputDeviceIndex = nCountOfDevices - 1 Then
          MonitorOutputDeviceIndex = 0
        End If
        My.Settings.OutputDevice_Monitor = MonitorOutputDeviceIndex
      End If

      breakingPoint = 20
      ' Streams 0–3 and 5–36 go to the master device and stream 4 to the monitor device; indexes
      ' 37–39 are not routed here.
      For OutputDeviceIndex = 0 To 3
        DJStudio.StreamOutputDeviceSet(CShort(OutputDeviceIndex), MasterOutputDeviceIndex)
      Next

      breakingPoint = 21
      For OutputDevicePort = 5 To 36
        DJStudio.StreamOutputDeviceSet(CShort(OutputDevicePort), MasterOutputDeviceIndex)
      Next

      breakingPoint = 22
      DJStudio.StreamOutputDeviceSet(4, MonitorOutputDeviceIndex)

      '************** Add the VideoWindows ********************
      DJStudio.DisplayVideoPlayer.VideoWindowAdd(0, 0, Label_VideoPosition1.Handle, 0, 0, Label_VideoPosition1.Width, Label_VideoPosition1.Height)
      ' Each video window fills its label from the origin, using the label's size at the moment
      ' this runs.
      DJStudio.DisplayVideoPlayer.VideoWindowAdd(1, 0, Label_VideoPosition2.Handle, 0, 0, Label_VideoPosition2.Width, Label_VideoPosition2.Height)

      ' Both video players are attached to one mixer drawn on frmMixer's client area, so they
      ' share the ID stored here.
      m_VideoMixerUniqueID = DJStudio.DisplayVideoMixer.Create(frmMixer.Handle, 0, 0, frmMixer.ClientSize.Width, frmMixer.ClientSize.Height, Color.Black)
      DJStudio.DisplayVideoPlayer.AttachToVideoMixer(0, m_VideoMixerUniqueID)
      DJStudio.DisplayVideoPlayer.AttachToVideoMixer(1, m_VideoMixerUniqueID)

      ' Both video players are set to have no audio renderer of their own.
      DJStudio.DisplayVideoPlayer.AudioRendererModeSet(0, AudioDjStudio.enumAudioRendererModes.AUDIO_RENDERER_MODE_NONE)
      DJStudio.DisplayVideoPlayer.AudioRendererModeSet(1, AudioDjStudio.enumAudioRendererModes.AUDIO_RENDERER_MODE_NONE)

      Return True  'return true if everthing went well

    Catch ex As Exception
      ' Only exceptions outside the inner Try blocks reach here; they are logged with the marker,
      ' shown to the user with no caption, and reported as a failed initialisation.
      LogsForm_Add(ex.Message + "breakingPoint = " + breakingPoint.ToString)

      MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, Nothing)  ' Warns of an Error 
      Return False ' Says somthing went wrong
    End Try

  End Function

  '*****************************************************************************************

  Private Sub DJStudio_AudioExtractFromVideoStart(sender As Object, e As AudioDjStudio.PlayerEventArgs)
    ' The event data is not used; the handler only writes a log line, and only in admin mode.
    If AdminMode Then
      LogsForm_Add("Admin/Staff Mode")
    End If
  End Sub

  ''' <summary>
  ''' Works the same way as the start handler: the percentage carried in e is ignored and a log line
  ''' is written only in admin mode.
  ''' </summary>
  Private Sub DJStudio_AudioExtractFromVideoPerc(sender As Object, e As AudioDjStudio.AudioExtractFromVideoPercEventArgs)
    If AdminMode Then
      LogsForm_Add("Admin/Staff Mode")
    End If
  End Sub

#End Region

#End Region

End Class
