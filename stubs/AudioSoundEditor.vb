' Stand-in for the outside sound editor component (sound information and tag editing), written from
' the program's callers.
Namespace AudioSoundEditor

    Public Enum enumErrorCodes
        ERR_NOERROR = 0
        NoError = 0
        ERR_GENERIC = -1
    End Enum

    Public Enum enumFileTypes
        ACON_API_SNDF = 1
        ACON_API_SOUNDLIB_SNDF
        ACON_API_XACT_SOUND_BANK_SNDF
        BZ2
        CC3
        COB
        CUE_SHEET
        DJPLAYLIST
        DOSearch
        DPO
        FXP
        GCF
        FDB
        IFO
        IFZ
        LIC
        LRC
        Lyric
        NSF
        Ogg
        Ogg_Theora
        OPUS
        Rss
        SNG
        VOBSUB
        VP6
        XML_Lyric
        Video_submarine_m2ts
        AC3_Audio_File
        Adobe_Filmstrip
        Adobe_Live_Motion_Style
        ADOBE_Media_Player_Playlist
        Advanced_Streaming_Format
        AiCar_Streetwise_Graph
        ' The program's sound-loaded handler runs the tag analysis only for some labels, so the
        ' audio types share their values.
        enumMP3 = COB
        enumMP2 = ACON_API_SNDF
        enumMP1 = ACON_API_XACT_SOUND_BANK_SNDF
        enumWAVE = BZ2
        enumOGG = Ogg
        enumWMA = Advanced_Streaming_Format
        enumFLAC = LRC
        enumM4A = Lyric
    End Enum

    <Flags>
    Public Enum enumTagAvailable
        TAG_NONE = 0
        TAG_ID3V1 = 1
        TAG_ID3V2 = 2
        TAG_APE = 4
        TAG_MP4 = 8
        TAG_VORBIS = 16
        TAG_WMA = 32
        TAG_RIFF = 64
        TAG_FLAC = 128
    End Enum

    Public Enum enumTagFields
        TAG_FIELD_TITLE = 0
        TAG_FIELD_ARTIST = 1
        TAG_FIELD_ALBUM = 2
        TAG_FIELD_YEAR = 3
        TAG_FIELD_COMMENT = 4
        TAG_FIELD_TRACK = 5
        TAG_FIELD_GENRE = 7
    End Enum

    Public Enum enumMp4Frames
        MP4_ALBUM = 0
        MP4_ARTIST = 1
        MP4_AUTHOR = 2
        MP4_ALBUM_ARTIST = 3
        MP4_BPM = 4
        MP4_CATEGORY = 5
        MP4_CD_SET_NO = 6
        MP4_DISC_NO = 7
        MP4_COMMENT = 8
        MP4_COMPOSER = 9
        MP4_COMPILATION = 10
        MP4_DAY = 11
        MP4_COPYRIGHT = 12
        MP4_YEAR = 13
        MP4_DISPLAY_PICTURE_DESCRIPTION = 14
        MP4_INFORMATION = 15
        MP4_DIRECTOR = 16
        MP4_DISCLAIMER = 17
        MP4_ENCODER = 18
        MP4_GROUPING = 19
        MP4_KEYWORD = 20
        MP4_LYRICS = 21
        MP4_TITLE = 22
        MP4_URL = 23
        MP4_ORIGINAL_ARTISTS = 24
        MP4_ORIGINAL_FORMAT = 25
        MP4_ORIGINAL_SOURCE = 26
        MP4_PERFORMER = 27
        MP4_RATING = 28
        MP4_PRODUCER = 29
        MP4_WARNING = 30
        MP4_GENRE = 31
        MP4_TRACK = 32
    End Enum

    Public Enum enumOggFrames
        VORBIS_ALBUM = 0
        VORBIS_ARTIST = 1
        VORBIS_COMMENT = 2
        VORBIS_CONTACT = 3
        VORBIS_COPYRIGHT = 4
        VORBIS_YEAR = 5
        VORBIS_DESCRIPTION = 6
        VORBIS_GENRE = 7
        VORBIS_ISRC = 8
        VORBIS_LICENSE = 9
        VORBIS_LOCATION = 10
        VORBIS_ORGANIZATION = 11
        VORBIS_PERFORMER = 12
        VORBIS_TITLE = 13
        VORBIS_TRACKNUMBER = 14
        VORBIS_VENDOR = 15
        VORBIS_VERSION = 16
    End Enum

    Public Enum enumId3v2FrameInfo
        enumId3v2FramePictureMineType = 0
        Description = 1
        enumId3v2FramePictureDescription = 1
        enumId3v2FrameCommentDescription = 1
        enumId3v2FramePictureFormat = 2
        Language = 3
        enumId3v2FrameCommentLanguage = 3
    End Enum

    Public Enum enumEditorSoundInfo
        SoundFormat = 0
        Title = 1
        SampleRate = 2
        BitsPerSample = 3
        Channels = 4
    End Enum

    Public Enum enumId3v2PictureType
        Other = 0
    End Enum

    Public Enum enumId3v2Formats
        ID3V2_2 = 1
        ID3V2_3 = 2
        ID3V2_4 = 3
    End Enum

    Public Enum enumId3v2Encodings
        ANSI = 0
        UTF16 = 1
        UTF16BE = 2
        UTF8 = 3
    End Enum

    Public Class SoundLoadingDoneEventArgs
        Inherits EventArgs
    End Class

    Public Class TagsEditorMan
        Public Function ALL_AnalyzeAll() As enumTagAvailable
            Return enumTagAvailable.TAG_NONE
        End Function

        Public Function ID3V1_GetTextFrame(ByVal nField As enumTagFields) As String
            Return ""
        End Function
        Public Sub ID3V1_FieldSet(ByVal nField As enumTagFields, ByVal strValue As String)
        End Sub
        Public Sub ID3V1_SaveChanges()
        End Sub
        Public Sub ID3V1_RemoveTag()
        End Sub

        Public Function ID3V2_GetTextFrame(ByVal strFrameId As String) As String
            Return ""
        End Function
        Public Sub ID3V2_TextFrameSet(ByVal strFrameId As String, ByVal strValue As String)
        End Sub
        Public Sub ID3V2_SaveChanges(ByVal nFormat As enumId3v2Formats, ByVal nEncoding As enumId3v2Encodings)
        End Sub
        Public Sub ID3V2_RemoveTag()
        End Sub
        Public Function ID3V2_GetFrameCount(ByVal strFrameId As String) As Integer
            Return 0
        End Function
        Public Function ID3V2_GetFramesCount(Optional ByVal strFrameId As String = "") As Integer
            Return 0
        End Function
        Public Function ID3V2_GetFrameID(ByVal nIndex As Short) As String
            Return ""
        End Function
        Public Sub ID3V2_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
        End Sub
        Public Function ID3V2_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return ""
        End Function
        Public Sub ID3V2_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
        End Sub
        Public Sub ID3V2_AddPictureFrameFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
        End Sub
        Public Function ID3V2_GetCommentInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return ""
        End Function
        Public Function ID3V2_GetCommentText(ByVal nIndex As Integer) As String
            Return ""
        End Function

        Public Function WMA_GetTextFrame(ByVal strName As String) As String
            Return ""
        End Function
        Public Sub WMA_TextFrameSet(ByVal strName As String, ByVal strValue As String)
        End Sub
        Public Sub WMA_SaveChanges()
        End Sub
        Public Sub WMA_RemoveTag()
        End Sub
        Public Function WMA_GetPicturesCount() As Integer
            Return 0
        End Function
        Public Sub WMA_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
        End Sub
        Public Function WMA_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return ""
        End Function
        Public Sub WMA_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
        End Sub
        Public Sub WMA_AddPictureFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
        End Sub

        Public Function MP4_GetTextFrame(ByVal nFrame As enumMp4Frames) As String
            Return ""
        End Function
        Public Sub MP4_TextFrameSet(ByVal nFrame As enumMp4Frames, ByVal strValue As String)
        End Sub
        Public Sub MP4_SaveChanges()
        End Sub
        Public Sub MP4_RemoveTag()
        End Sub
        Public Function MP4_GetPicturesCount() As Integer
            Return 0
        End Function
        Public Sub MP4_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
        End Sub
        Public Function MP4_GetPictureFormat(ByVal nIndex As Integer) As String
            Return ""
        End Function
        Public Sub MP4_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
        End Sub
        Public Sub MP4_AddPictureFromFile(ByVal strPathname As String)
        End Sub

        Public Function VORBIS_GetTextFrame(ByVal nFrame As enumOggFrames) As String
            Return ""
        End Function
        Public Sub OGG_TextFrameSet(ByVal nFrame As enumOggFrames, ByVal strValue As String)
        End Sub
        Public Sub OGG_SaveChanges()
        End Sub

        Public Function FLAC_GetTextFrame(ByVal strName As String) As String
            Return ""
        End Function
        Public Sub FLAC_TextFrameSet(ByVal strName As String, ByVal strValue As String)
        End Sub
        Public Sub FLAC_SaveChanges()
        End Sub
        Public Function FLAC_GetPicturesCount() As Integer
            Return 0
        End Function
        Public Sub FLAC_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
        End Sub
        Public Function FLAC_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return ""
        End Function
        Public Sub FLAC_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
        End Sub
        Public Sub FLAC_AddPictureFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
        End Sub

        Public Sub APE_RemoveTag()
        End Sub
        Public Sub RIFF_RemoveTag()
        End Sub
    End Class

    Public Class AudioSoundEditor
        Inherits Control

        Public Event SoundClosed As EventHandler
        Public Event SoundLoadingStarted As EventHandler
        Public Event SoundLoadingDone As EventHandler(Of SoundLoadingDoneEventArgs)

        Public ReadOnly Property TagsEditor As New TagsEditorMan

        Public Sub InitEditor()
        End Sub

        Public Function LoadSound(ByVal strPathname As String) As enumErrorCodes
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub CloseSound()
        End Sub

        Public Function GetSoundDuration() As Double
            Return 0
        End Function

        Public Function GetSoundLength(ByVal bShowHours As Boolean, ByVal bShowMs As Boolean) As String
            Return ""
        End Function

        Public Function GetFileFormat() As enumFileTypes
            Return enumFileTypes.enumWAVE
        End Function

        Public Function GetSoundInformation(ByVal nInfo As enumEditorSoundInfo) As String
            Return ""
        End Function

        Public Shared Function GraphicsGetAvailable(ByVal editor As TagsEditorMan) As Integer
            Return 0
        End Function

        Public Shared Sub GraphicsDestroyList(ByVal editor As TagsEditorMan)
        End Sub

        Public Shared Function GraphicDeleteEx(ByVal editor As TagsEditorMan, ByVal nIndex As Integer) As enumErrorCodes
            Return enumErrorCodes.NoError
        End Function

        Public Shared Function GraphicSaveAs(ByVal editor As TagsEditorMan, ByVal nIndex As Integer, ByVal strPathname As String) As enumErrorCodes
            Return enumErrorCodes.NoError
        End Function

        Public Shared Function TagCommentsGetAvailable(ByVal editor As TagsEditorMan, ByVal strFrame As String) As Integer
            Return 0
        End Function

        Public Shared Sub TagCommentAdd(ByVal editor As TagsEditorMan, ByVal strLanguage As String, ByVal strDescription As String, ByVal strText As String)
        End Sub

        Public Shared Sub TagCommentRemove(ByVal editor As TagsEditorMan, ByVal nIndex As Integer)
        End Sub

        Public Shared Function TagCommentInfoGet(ByVal editor As TagsEditorMan, ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return ""
        End Function
    End Class

End Namespace
