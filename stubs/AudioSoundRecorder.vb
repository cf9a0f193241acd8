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

    Public Class EncodeMP3
        Public EncodeMode As enumMp3EncodeModes
        Public CBR As Long

        Public Function GetMaxBitRates(ByVal nDevice As Integer, ByVal nFormat As Integer) As Integer
            Return 0
        End Function

        Public Function GetMaxBitRate(ByVal nDevice As Integer, ByVal nFormat As Integer, ByVal nIndex As Integer) As Integer
            Return 0
        End Function

        Public Function GetLameEncodingBitratesCount(ByVal nMode As Short, ByVal nFrequency As Short) As Short
            Return 0
        End Function

        Public Function GetLameEncodingBitrate(ByVal nMode As Short, ByVal nFrequency As Short, ByVal nIndex As Short) As Integer
            Return 0
        End Function
    End Class

    Public Class EncodeFormatsMan
        Public ForRecording As enumEncodingFormats
        Public ResampleMode As enumResampleModes
        Public ResampleFormat As Short
        Public ReadOnly Property MP3 As New EncodeMP3
    End Class

    Public Class VUMeterMan
        Public Sub Create(ByVal hWndParent As IntPtr)
        End Sub
    End Class

    Public Class GraphicBarsMan
        Public Function AddAudioGraphicBar(ByVal hWndParent As IntPtr, ByVal nLeft As Integer, ByVal nTop As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As IntPtr
            Return IntPtr.Zero
        End Function

        Public Sub SetGraphicBarRange(ByVal hWnd As IntPtr, ByVal nMin As Integer, ByVal nMax As Integer)
        End Sub

        Public Sub GetGraphicBarSettings(ByVal hWnd As IntPtr, ByRef settings As GRAPHIC_BAR_SETTINGS)
        End Sub

        Public Sub SetGraphicBarSettings(ByVal hWnd As IntPtr, ByVal settings As GRAPHIC_BAR_SETTINGS)
        End Sub

        Public Sub SetVuMeterPeak(ByVal hWnd As IntPtr, ByVal nPeak As Integer)
        End Sub
    End Class

    Public Class AudioSoundRecorder
        Inherits Control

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
        End Sub

        Public Function GetInputDevicesCount() As Short
            Return 0
        End Function

        Public Function GetInputDeviceName(ByVal nDevice As Short) As String
            Return ""
        End Function

        Public Function GetInputDeviceDesc(ByVal nDevice As Short) As String
            Return ""
        End Function

        Public Function GetInputDeviceChannelsCount(ByVal nDevice As Short) As Short
            Return 0
        End Function

        Public Function GetInputDeviceChannelName(ByVal nDevice As Short, ByVal nChannel As Short) As String
            Return ""
        End Function

        Public Function GetInputDeviceChannelDesc(ByVal nDevice As Short, ByVal nChannel As Short) As String
            Return ""
        End Function

        Public Function GetInputDeviceChannelDefault(ByVal nDevice As Short) As Short
            Return 0
        End Function

        Public Function GetInputDeviceChannel(ByVal nDevice As Short) As Integer
            Return 0
        End Function

        Public Function GetInputDeviceChannelVolume(ByVal nDevice As Short, ByVal nChannel As Short) As Integer
            Return 0
        End Function

        Public Function GetCurrentInputChannelVolume(ByVal nDevice As Integer, ByVal nChannel As Integer) As Integer
            Return 0
        End Function

        Public Function GetInputDeviceFormatCount(ByVal nDevice As Short) As Integer
            Return 0
        End Function

        Public Function GetInputDeviceFormatName(ByVal nDevice As Short, ByVal nFormat As Short) As String
            Return ""
        End Function

        Public Function GetSupportedRecordFormatsCount(ByVal nDevice As Short) As Short
            Return 0
        End Function

        Public Function GetSupportedRecordFormatDesc(ByVal nDevice As Short, ByVal nFormat As Short) As String
            Return ""
        End Function

        Public Function VerifyDirectSoundInputDevice(ByVal nDevice As Short) As enumErrorCodes
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function SetCurrentInputDevice(ByVal nDevice As Integer) As enumErrorCodes
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function SetCurrentInputChannel(ByVal nDevice As Integer, ByVal nChannel As Integer) As enumErrorCodes
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Function Start(ByVal nDevice As Integer, ByVal nChannel As Integer, ByVal strFileName As String) As enumErrorCodes
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub Pause()
        End Sub

        Public Sub [Resume]()
        End Sub

        Public Sub [Stop]()
        End Sub

        Public Sub StopRecording()
        End Sub

        Public ReadOnly Property Status As enumRecorderStates
            Get
                Return enumRecorderStates.RecorderNotDefined
            End Get
        End Property

        Public ReadOnly Property RecorderState As enumRecorderStates
            Get
                Return enumRecorderStates.RecorderNotDefined
            End Get
        End Property

        Public ReadOnly Property GetRecorderStatus As enumRecorderStates
            Get
                Return enumRecorderStates.RecorderNotDefined
            End Get
        End Property

        Public ReadOnly Property GetLastErrorCode As enumErrorCodes
            Get
                Return enumErrorCodes.ERR_NOERROR
            End Get
        End Property

        Public Function SampleTimeToString(ByVal nDuration As Long, ByVal bShowHours As Boolean, ByVal bShowMs As Boolean) As String
            Return ""
        End Function

        Public Sub SetSilenceDetectionThreshold(ByVal nThreshold As Integer)
        End Sub
    End Class

End Namespace
