' Stand-in for the outside audio engine (enums, event data, structures), written from the program's callers.
Namespace AudioDjStudio

    Public Enum enumErrorCodes
        ERR_NOERROR = 0
        NOERROR = 0
        ERROR_SUCCESS = 0
        ERR_INVALID_FORMAT = -16
        ERR_FILE_NOT_FOUND = -17
        ERR_INVALID_PLAYER = -20
        ERR_NOT_PLAYING = -34
        ERR_NO_SOUND = -42
        ERR_CUE_EXISTS = -112
        ERR_CUE_NOT_FOUND = -113
    End Enum

    Public Enum enumPlayerStatus
        SOUND_NONE = 0
        Uninitialized = 0
        SOUND_PLAYING = 1
        psPlaying = 1
        STATUS_PlAYING = 1
        Play = 1
        SOUND_PAUSED = 2
        SOUND_STOPPED = 3
        STATUS_STOPPED = 3
    End Enum

    Public Enum enumScaleUnits
        SCALE_MILLISECONDS = 0
        SU_MILLISEC = 0
        Seconds = 1
        TimelineScaleMinute = 2
    End Enum

    <Flags>
    Public Enum enumTagAvailable
        AudioDjStudio_Id3v1Tag = 1
        AudioDjStudio_Id3v2Tag = 2
        AudioDjStudio_OggCommentTags = 8
        AudioDjStudio_WmaTag = 16
        AudioDjStudio_MP4tag = 32
        AudioDjStudio_ApeTag = 64
        AudioDjStudio_FlacTag = 256
    End Enum

    Public Enum enumTagFields
        Title = 0
        Artist = 1
        Album = 2
        Year = 3
        Comment = 4
        Track = 5
        AlbumArtist = 6
        Genre = 7
        Grouping = 8
    End Enum

    Public Enum enumMp4Frames
        Album = 0
        Artist = 1
        AlbumArtist = 2
        Comment = 8
        Grouping = 9
        Year = 13
        Title = 22
        Genre = 31
        Track = 32
    End Enum

    Public Enum enumOggFrames
        Album = 0
        Artist = 1
        Comments = 2
        Year = 5
        Genre = 7
        Title = 13
        Track = 14
    End Enum

    Public Enum enumVolumeScales
        SCALE_LINEAR = 0
    End Enum

    Public Enum enumDirectXEffects
        Chorus = 0
        DX_EFFECT_CHORUS = 0
        Distortion = 1
        DX_EFFECT_DISTORTION = 1
        Echo = 2
        DX_EFFECT_ECHO = 2
        Flanger = 3
        DX_EFFECT_FLANGER = 3
        Gargle = 4
        DX_EFFECT_GARGLE = 4
        I3DL2Reverb = 5
        DX_EFFECT_WAVES_REVERB = 5
    End Enum

    Public Enum enumSoundDirections
        SOUND_DIRECTION_FORWARD = 0
        SOUND_DIRECTION_BACKWARD = 1
    End Enum

    Public Enum enumChannelMasks
        CHANNEL_ALL = 255
    End Enum

    ' A resolution r gives one peak every 2^(7-r) ms.
    Public Enum enumWaveformResolutions
        WAVEFORM_RESOLUTION_MEDIUM = 3
    End Enum

    Public Enum enumWaveformStereoModes
        WAVEFORM_STEREO_ITU_MONO = 0
    End Enum

    Public Enum enumWaveformLineModes
        LINE_MODE_SOLID = 0
        LINE_MODE_DOT = 1
    End Enum

    Public Enum enumWaveScrollerAutoUpdate
        WAVE_SCROLLER_AUTO_UPDATE_MEDIUM = 1
    End Enum

    Public Enum enumGraphicBarShapes
        GRAPHIC_BAR_SHAPE_RECTANGULAR = 0
    End Enum

    Public Enum enumGraphicBarOrientations
        GRAPHIC_BAR_ORIENT_VERTICAL = 0
    End Enum

    Public Enum enumMouseActions
        mctMouseDblClick_Left = 2
    End Enum

    Public Enum enumFadeTypes
        FADE_SINGLE = 0
    End Enum

    Public Enum enumAudioRendererModes
        AUDIO_RENDERER_MODE_NONE = 0
    End Enum

    Public Enum enumRectAlignment
        RECT_GCS_LEFT_TOP = 0
        RECT_GCS_CENTER_TOP = 1
        RECT_GCS_RIGHT_TOP = 2
        RECT_GCS_LEFT_CENTER = 3
        RECT_GCS_CENTER_CENTER = 4
        RECT_GCS_RIGHT_CENTER = 5
        RECT_GCS_LEFT_BOTTOM = 6
        RECT_GCS_CENTER_BOTTOM = 7
        RECT_GCS_RIGHT_BOTTOM = 8
    End Enum

    Public Enum enumTextAlignment
        TEXT_ALIGN_LEFT = 0
    End Enum

    Public Enum enumPlayListModes
        PLAYLIST_MODE_APPEND = 1
    End Enum

    Public Enum enumPlayListFormats
        PLAYLIST_FORMAT_M3U = 0
        PLAYLIST_FORMAT_PLS = 1
    End Enum

    Public Enum enumPlayListStrings
        PLAYLIST_STRING_PATHNAME = 0
    End Enum

    ' Text frame names handed to the tags reader.
    Public Class WMATags
        Public Const WMAYear_Tag As String = "WM/Year"
        Public Const WMAArtist_Tag As String = "Author"
        Public Const WMA_Item_Tag As String = "Title"
        Public Const WMAalbum_Tag As String = "WM/AlbumTitle"
        Public Const WMAGenre_Tag As String = "WM/Genre"
    End Class

    Public Class WMA_TagFrame
        Public Const AudioDjStudio_WmaYear As String = "WM/Year"
        Public Const AudioDjStudio_WmaArtist As String = "Author"
        Public Const AudioDjStudio_WmaTitle As String = "Title"
        Public Const AudioDjStudio_WmaAlbum As String = "WM/AlbumTitle"
        Public Const AudioDjStudio_WmaDescription As String = "Description"
        Public Const AudioDjStudio_WmaGenre As String = "WM/Genre"
        Public Const AudioDjStudio_WmaTrack As String = "WM/TrackNumber"
    End Class

    Public Class ID3V2_TextFrames
        Public Const Year As String = "TYER"
        Public Const Track As String = "TRCK"
        Public Const LeadArtist As String = "TPE1"
        Public Const AlbumArtist As String = "TPE2"
        Public Const Title As String = "TIT2"
        Public Const Album As String = "TALB"
        Public Const Genre As String = "TCON"
    End Class

    Public Class FLAC_TagFrame
        Public Const YearTag As String = "DATE"
        Public Const TitleTag As String = "TITLE"
        Public Const ArtistTag As String = "ARTIST"
        Public Const AlbumTag As String = "ALBUM"
        Public Const CommentTag As String = "COMMENT"
        Public Const GenreTag As String = "GENRE"
        Public Const TrackTag As String = "TRACKNUMBER"
    End Class

    ' Brackets around numeric ID3v2 genres, e.g. "(17)".
    Public Class ID3V2_Genres
        Public Const Album_Artist As String = "("
        Public Const AlbumArtist As String = ")"
    End Class

    Public Class PlayerEventArgs
        Inherits EventArgs
        Public nPlayerIndex As Short
        Public Sub New(nPlayer As Short)
            nPlayerIndex = nPlayer
        End Sub
    End Class

    Public Class SoundLoadedEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Class SoundDurationChangedEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Class SoundSyncLoadedEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Class TriggerReachedEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Class PlayListLoadDoneEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Class BPMAvailableEventArgs
        Inherits PlayerEventArgs
        Public fBPM As Single
        Public Sub New(nPlayer As Short, bpm As Single)
            MyBase.New(nPlayer)
            fBPM = bpm
        End Sub
    End Class

    Public Class BeatsAvailableOfflineEventArgs
        Inherits PlayerEventArgs
        Public nBeatsDetected As Integer
        Public Sub New(nPlayer As Short, nBeats As Integer)
            MyBase.New(nPlayer)
            nBeatsDetected = nBeats
        End Sub
    End Class

    Public Class CdTrackEventArgs
        Inherits EventArgs
    End Class

    Public Class CdTrackPercEventArgs
        Inherits EventArgs
    End Class

    Public Class WaveAnalysisPercEventArgs
        Inherits PlayerEventArgs
        Public nPercentage As Integer
        Public Sub New(nPlayer As Short, nPerc As Integer)
            MyBase.New(nPlayer)
            nPercentage = nPerc
        End Sub
    End Class

    Public Class WaveAnalysisDoneEventArgs
        Inherits PlayerEventArgs
        Public nTotalPeaksDetected As Integer
        Public fPeakDurationInMs As Single
        Public Sub New(nPlayer As Short, nPeaks As Integer, fPeakMs As Single)
            MyBase.New(nPlayer)
            nTotalPeaksDetected = nPeaks
            fPeakDurationInMs = fPeakMs
        End Sub
    End Class

    Public Class WaveScrollerMouseNotificationEventArgs
        Inherits PlayerEventArgs
        Public nAction As enumMouseActions
        Public nPressPosInMs As Integer
        Public Sub New(nPlayer As Short, action As enumMouseActions, nPosMs As Integer)
            MyBase.New(nPlayer)
            nAction = action
            nPressPosInMs = nPosMs
        End Sub
    End Class

    Public Class WaveScrollerMabualScrollEventArgs
        Inherits PlayerEventArgs
        Public nNewPosInMs As Integer
        Public Sub New(nPlayer As Short, nPosMs As Integer)
            MyBase.New(nPlayer)
            nNewPosInMs = nPosMs
        End Sub
    End Class

    Public Class VUMeterValueChangeEventArgs
        Inherits PlayerEventArgs
        Public nPeakLeft As Integer
        Public nPeakRight As Integer
        Public Sub New(nPlayer As Short, nLeft As Integer, nRight As Integer)
            MyBase.New(nPlayer)
            nPeakLeft = nLeft
            nPeakRight = nRight
        End Sub
    End Class

    Public Class AudioExtractFromVideoPercEventArgs
        Inherits PlayerEventArgs
        Public nPercentage As Integer
        Public Sub New(nPlayer As Short, nPerc As Integer)
            MyBase.New(nPlayer)
            nPercentage = nPerc
        End Sub
    End Class

    Public Class AudioExtractFromVideoDoneEventArgs
        Inherits PlayerEventArgs
        Public Sub New(nPlayer As Short)
            MyBase.New(nPlayer)
        End Sub
    End Class

    Public Structure GRAPHIC_BAR_SETTINGS
        Public nShape As enumGraphicBarShapes
        Public nOrientation As enumGraphicBarOrientations
        Public bAppearance3d As Boolean
        Public bSmoothing As Boolean
        Public colorStart As Color
        Public colorEnd As Color
        Public bAutomaticDrop As Boolean
    End Structure

    Public Structure WAVEFORM_SCROLLER_SETTINGS
        Public colorWaveform As Color
        Public colorPositionLine As Color
        Public nStereoVisualizationMode As enumWaveformStereoModes
        Public colorBorder As Color
        Public nPositionLineWidth As Integer
        Public nUpdateSpeed As enumWaveScrollerAutoUpdate
        Public bAppearance3d As Boolean
        Public bUseHalfColorsForPeaks As Boolean
    End Structure

    Public Structure SoundInfo2
        Public nFrequency As Integer
        Public nChannels As Short
        Public nDurationInMs As Integer
    End Structure

    Public Class ADJ_LOGFONT
    End Class

    ' Effect parameter sets handed to EffectsMan.
    Public Class EffectsChorus
    End Class

    Public Class EffectsCompressor
    End Class

    Public Class EffectsDistortion
    End Class

    Public Class EffectsEcho
    End Class

    Public Class EffectsFlanger
        Public WetDryMix As Single = 50
    End Class

    Public Class EffectsGargle
        Public RateHz As Integer = 20
    End Class

    Public Class EffectsParamEq
    End Class

    Public Class EffectsInteractive3DLevel2Reverb
    End Class

    Public Class EffectsWavesReverb
    End Class

End Namespace
