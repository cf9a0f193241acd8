' Stand-in for the outside sound recorder component, written from the program's callers. It writes
' PCM WAV under the name it is given, because no served package encodes MP3; its one input device
' is a silent stand-in.
Namespace AudioSoundRecorder

    Public Enum enumErrorCodes
        ERR_NOERROR = 0
        ERR_OK = 0
        ERR_GENERIC = -1
    End Enum

    Public Enum enumRecorderStates
        RecorderNotDefined = 0
        RecorderRecording = 1
        RECORD_STATUS_RECORDING = 1
        RecorderStopped = 2
        RecorderPaused = 4
        RECORD_STATUS_PAUSED = 4
    End Enum

    Public Enum enumEncodingFormats
        EncodeWav = 0
        EncodeMP3 = 1
    End Enum

    Public Enum enumMp3EncodeModes
        Mp3Presets = 0
        Mp3Cbr = 1
    End Enum

    Public Enum enumMp3EncodePresets
        PresetDefault = 0
    End Enum

    Public Enum enumAacEncodeModes
        AacDefault = 0
    End Enum

    Public Enum enumOggEncodeModes
        OggQuality = 0
    End Enum

    Public Enum enumWmaEncodeModes
        WmaCbr = 0
    End Enum

    Public Enum enumResampleModes
        Sampling = 0
    End Enum

    Public Enum enumGraphicBarOrientations
        Vertical = 0
        Horizontal = 1
    End Enum

    Public Structure GRAPHIC_BAR_SETTINGS
        Public nOrientation As enumGraphicBarOrientations
        Public bAutomaticDrop As Boolean
    End Structure

    Public Class RecordingDurationEventArgs
        Inherits EventArgs
        Public nDuration As Long
    End Class

    Public Class RecordingSizeEventArgs
        Inherits EventArgs
        Public nDataSize As Long
    End Class

    Public Class RecordingStoppedEventArgs
        Inherits EventArgs
        Public bResult As Boolean
    End Class

    Public Class VUMeterValueChangeEventArgs
        Inherits EventArgs
        Public nPeakLeft As Integer
        Public nPeakRight As Integer
    End Class

    Friend Module StandInTime
        ' Milliseconds as [hh:]mm:ss[.mmm].
        Friend Function MsToText(ByVal nMs As Double, ByVal bShowHours As Boolean, ByVal bShowMs As Boolean) As String
            Dim t = TimeSpan.FromMilliseconds(Math.Max(0, nMs))
            Dim s = If(bShowHours, t.ToString("hh\:mm\:ss"), CInt(Math.Floor(t.TotalMinutes)).ToString("00") & t.ToString("\:ss"))
            Return If(bShowMs, s & t.ToString("\.fff"), s)
        End Function
    End Module

    Public Class EncodeMP3
        Private Shared ReadOnly m_rates As Integer() = {32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320}
        Public EncodeMode As enumMp3EncodeModes
        Public CBR As Long

        Public Function GetMaxBitRates(ByVal nDevice As Integer, ByVal nFormat As Integer) As Integer
            Return m_rates.Length
        End Function

        Public Function GetMaxBitRate(ByVal nDevice As Integer, ByVal nFormat As Integer, ByVal nIndex As Integer) As Integer
            Return m_rates(nIndex)
        End Function

        Public Function GetLameEncodingBitratesCount(ByVal nMode As Short, ByVal nFrequency As Short) As Short
            Return CShort(m_rates.Length)
        End Function

        Public Function GetLameEncodingBitrate(ByVal nMode As Short, ByVal nFrequency As Short, ByVal nIndex As Short) As Integer
            Return m_rates(nIndex)
        End Function
    End Class

    Public Class EncodeFormatsMan
        Public ForRecording As enumEncodingFormats
        Public ResampleMode As enumResampleModes
        Public ResampleFormat As Short
        Public ReadOnly Property MP3 As New EncodeMP3
    End Class

    Public Class VUMeterMan
        Friend Created As Boolean

        ' No window is drawn: the peaks go out through the recorder's VUMeterValueChange event.
        Public Sub Create(ByVal hWndParent As IntPtr)
            Created = True
        End Sub
    End Class

    ' Bars are not drawn; each bar keeps its settings.
    Public Class GraphicBarsMan
        Private ReadOnly m_bars As New Dictionary(Of IntPtr, GRAPHIC_BAR_SETTINGS)

        Public Function AddAudioGraphicBar(ByVal hWndParent As IntPtr, ByVal nLeft As Integer, ByVal nTop As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As IntPtr
            Dim id As New IntPtr(m_bars.Count + 1)
            m_bars(id) = New GRAPHIC_BAR_SETTINGS
            Return id
        End Function

        Public Sub SetGraphicBarRange(ByVal hWnd As IntPtr, ByVal nMin As Integer, ByVal nMax As Integer)
        End Sub

        Public Sub GetGraphicBarSettings(ByVal hWnd As IntPtr, ByRef settings As GRAPHIC_BAR_SETTINGS)
            settings = m_bars(hWnd)
        End Sub

        Public Sub SetGraphicBarSettings(ByVal hWnd As IntPtr, ByVal settings As GRAPHIC_BAR_SETTINGS)
            m_bars(hWnd) = settings
        End Sub

        Public Sub SetVuMeterPeak(ByVal hWnd As IntPtr, ByVal nPeak As Integer)
        End Sub
    End Class

    Public Class AudioSoundRecorder
        Inherits Control

        Private Const DeviceName As String = "Silent input (stand-in)"
        Private Const ChannelName As String = "Silent line (stand-in)"
        Private Const FormatName As String = "44100 Hz, 16 bits, Stereo"
        Private ReadOnly m_format As New NAudio.Wave.WaveFormat(44100, 16, 2)
        Private WithEvents m_timer As New Timer With {.Interval = 100}
        Private ReadOnly m_clock As New System.Diagnostics.Stopwatch
        Private m_writer As NAudio.Wave.WaveFileWriter
        Private m_file As String
        Private m_frames As Long
        Private m_state As enumRecorderStates = enumRecorderStates.RecorderNotDefined
        Private m_error As enumErrorCodes
        Private m_device As Integer
        Private m_silenceThreshold As Integer

        Public Event RecordingStarted As EventHandler
        Public Event RecordingPaused As EventHandler
        Public Event RecordingResumed As EventHandler
        Public Event RecordingStopped As EventHandler(Of RecordingStoppedEventArgs)
        Public Event RecordingDuration As EventHandler(Of RecordingDurationEventArgs)
        Public Event RecordingSize As EventHandler(Of RecordingSizeEventArgs)
        Public Event VUMeterValueChange As EventHandler(Of VUMeterValueChangeEventArgs)

        Public ReadOnly Property DisplayVUMeter As New VUMeterMan
        Public ReadOnly Property GraphicBarsManager As New GraphicBarsMan
        Public ReadOnly Property EncodeFormats As New EncodeFormatsMan

        Public DiscardSilenceMode As Boolean
        Public EncodingFormatForRecording As enumEncodingFormats
        Public EncodingFormatForPlayback As enumEncodingFormats
        Public EncodingFormatForEditing As enumEncodingFormats
        Public AacCustomParams As String
        Public AacEncodeMode As enumAacEncodeModes
        Public AacQuality As Single
        Public AacUseCustomParams As Boolean
        Public FlacCompressionLevel As Integer
        Public Mp3Bitrate As Integer
        Public Mp3CustomParams As String
        Public Mp3UseCustomParams As Boolean
        Public Mp3EncodeMode As enumMp3EncodeModes
        Public Mp3EncodePreset As enumMp3EncodePresets
        Public Mp3VbrQuality As Integer
        Public OggCustomParams As String
        Public OggUseCustomParams As Boolean
        Public OggEncodeMode As enumOggEncodeModes
        Public OggQuality As Single
        Public OggBitrate As Integer
        Public WmaProfileIndex As Integer
        Public WmaEncodeMode As enumWmaEncodeModes
        Public WmaQuality As Integer

        Public Sub InitRecordingSystem()
            If m_state = enumRecorderStates.RecorderNotDefined Then m_state = enumRecorderStates.RecorderStopped
            m_timer.Start()
        End Sub

        Public Function GetInputDevicesCount() As Short
            Return 1
        End Function

        Public Function GetInputDeviceName(ByVal nDevice As Short) As String
            Return DeviceName
        End Function

        Public Function GetInputDeviceDesc(ByVal nDevice As Short) As String
            Return DeviceName
        End Function

        Public Function GetInputDeviceChannelsCount(ByVal nDevice As Short) As Short
            Return 1
        End Function

        Public Function GetInputDeviceChannelName(ByVal nDevice As Short, ByVal nChannel As Short) As String
            Return ChannelName
        End Function

        Public Function GetInputDeviceChannelDesc(ByVal nDevice As Short, ByVal nChannel As Short) As String
            Return ChannelName
        End Function

        Public Function GetInputDeviceChannelDefault(ByVal nDevice As Short) As Short
            Return 0
        End Function

        Public Function GetInputDeviceChannel(ByVal nDevice As Short) As Integer
            Return 0
        End Function

        Public Function GetInputDeviceChannelVolume(ByVal nDevice As Short, ByVal nChannel As Short) As Integer
            Return 100
        End Function

        Public Function GetCurrentInputChannelVolume(ByVal nDevice As Integer, ByVal nChannel As Integer) As Integer
            Return GetInputDeviceChannelVolume(CShort(nDevice), CShort(nChannel))
        End Function

        ' -1 while the recording system is not initialised (formats still being listed).
        Public Function GetInputDeviceFormatCount(ByVal nDevice As Short) As Integer
            Return If(m_state = enumRecorderStates.RecorderNotDefined, -1, 1)
        End Function

        Public Function GetInputDeviceFormatName(ByVal nDevice As Short, ByVal nFormat As Short) As String
            Return FormatName
        End Function

        Public Function GetSupportedRecordFormatsCount(ByVal nDevice As Short) As Short
            Return 1
        End Function

        Public Function GetSupportedRecordFormatDesc(ByVal nDevice As Short, ByVal nFormat As Short) As String
            Return FormatName
        End Function

        Public Function VerifyDirectSoundInputDevice(ByVal nDevice As Short) As enumErrorCodes
            Return If(nDevice = 0, enumErrorCodes.ERR_NOERROR, enumErrorCodes.ERR_GENERIC)
        End Function

        Public Function SetCurrentInputDevice(ByVal nDevice As Integer) As enumErrorCodes
            m_error = VerifyDirectSoundInputDevice(CShort(nDevice))
            Return m_error
        End Function

        Public Function SetCurrentInputChannel(ByVal nDevice As Integer, ByVal nChannel As Integer) As enumErrorCodes
            m_error = If(nChannel = 0, VerifyDirectSoundInputDevice(CShort(nDevice)), enumErrorCodes.ERR_GENERIC)
            Return m_error
        End Function

        Public Function Start(ByVal nDevice As Integer, ByVal nChannel As Integer, ByVal strFileName As String) As enumErrorCodes
            m_error = SetCurrentInputChannel(nDevice, nChannel)
            If m_state <> enumRecorderStates.RecorderStopped Then m_error = enumErrorCodes.ERR_GENERIC
            If m_error <> enumErrorCodes.ERR_NOERROR Then Return m_error
            Try
                m_writer = New NAudio.Wave.WaveFileWriter(strFileName, m_format)
            Catch ex As Exception
                m_error = enumErrorCodes.ERR_GENERIC
                Return m_error
            End Try
            m_file = strFileName
            m_frames = 0
            m_clock.Restart()
            m_state = enumRecorderStates.RecorderRecording
            RaiseEvent RecordingStarted(Me, EventArgs.Empty)
            Return m_error
        End Function

        Public Sub Pause()
            If m_state <> enumRecorderStates.RecorderRecording Then Return
            WriteSilence()
            m_clock.Stop()
            m_state = enumRecorderStates.RecorderPaused
            RaiseEvent RecordingPaused(Me, EventArgs.Empty)
        End Sub

        Public Sub [Resume]()
            If m_state <> enumRecorderStates.RecorderPaused Then Return
            m_clock.Start()
            m_state = enumRecorderStates.RecorderRecording
            RaiseEvent RecordingResumed(Me, EventArgs.Empty)
        End Sub

        Public Sub [Stop]()
            If m_state <> enumRecorderStates.RecorderRecording And m_state <> enumRecorderStates.RecorderPaused Then Return
            If m_state = enumRecorderStates.RecorderRecording Then WriteSilence()
            m_writer.Dispose()
            m_writer = Nothing
            m_clock.Reset()
            m_state = enumRecorderStates.RecorderStopped
            RaiseEvent RecordingSize(Me, New RecordingSizeEventArgs With {.nDataSize = New IO.FileInfo(m_file).Length})
            RaiseEvent RecordingStopped(Me, New RecordingStoppedEventArgs With {.bResult = True})
        End Sub

        Public Sub StopRecording()
            [Stop]()
        End Sub

        Public ReadOnly Property Status As enumRecorderStates
            Get
                Return m_state
            End Get
        End Property

        Public ReadOnly Property RecorderState As enumRecorderStates
            Get
                Return m_state
            End Get
        End Property

        Public ReadOnly Property GetRecorderStatus As enumRecorderStates
            Get
                Return m_state
            End Get
        End Property

        Public ReadOnly Property GetLastErrorCode As enumErrorCodes
            Get
                Return m_error
            End Get
        End Property

        Public Function SampleTimeToString(ByVal nDuration As Long, ByVal bShowHours As Boolean, ByVal bShowMs As Boolean) As String
            Return MsToText(nDuration, bShowHours, bShowMs)
        End Function

        Public Sub SetSilenceDetectionThreshold(ByVal nThreshold As Integer)
            m_silenceThreshold = nThreshold
        End Sub

        ' The silent input: zero samples up to the recording clock. Their peak (0) is below any
        ' threshold above 0, so with DiscardSilenceMode on they are taken in but not written.
        Private Sub WriteSilence()
            Dim nDue = CLng(m_clock.Elapsed.TotalSeconds * m_format.SampleRate) - m_frames
            If nDue <= 0 Then Return
            Dim buffer(CInt(nDue) * m_format.BlockAlign - 1) As Byte
            If Not (DiscardSilenceMode And m_silenceThreshold > 0) Then m_writer.Write(buffer, 0, buffer.Length)
            m_writer.Flush()
            m_frames += nDue
        End Sub

        Private Sub m_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_timer.Tick
            If m_state = enumRecorderStates.RecorderRecording Then
                WriteSilence()
                RaiseEvent RecordingDuration(Me, New RecordingDurationEventArgs With {.nDuration = m_frames * 1000 \ m_format.SampleRate})
                RaiseEvent RecordingSize(Me, New RecordingSizeEventArgs With {.nDataSize = New IO.FileInfo(m_file).Length})
            End If
            ' Every VU meter event carries zero peaks for both channels, because the stub's input
            ' is silent, whereas a recorder reading a real input device reports the levels it
            ' measures.
            If DisplayVUMeter.Created And m_state <> enumRecorderStates.RecorderStopped Then RaiseEvent VUMeterValueChange(Me, New VUMeterValueChangeEventArgs)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                m_timer.Dispose()
                If m_writer IsNot Nothing Then m_writer.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
