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

    ' Tags of the loaded sound, read and written through TagLib; changes stay in memory until a
    ' SaveChanges call (or a RemoveTag call) writes them into the file.
    Public Class TagsEditorMan
        Friend File As TagLib.File
        Private Shared ReadOnly m_mp4Atoms As String() = {"©alb", "©ART", "©aut", "aART", "tmpo", "catg", "©set", "disk", "©cmt", "©wrt", "cpil", "©dat", "cprt", "©day", "desc", "©inf", "©dir", "©dis", "©too", "©grp", "©key", "©lyr", "©nam", "©url", "©ope", "©fmt", "©src", "©prf", "rtng", "©prd", "©wrn", "©gen", "trkn"}
        Private Shared ReadOnly m_vorbisFields As String() = {"ALBUM", "ARTIST", "COMMENT", "CONTACT", "COPYRIGHT", "DATE", "DESCRIPTION", "GENRE", "ISRC", "LICENSE", "LOCATION", "ORGANIZATION", "PERFORMER", "TITLE", "TRACKNUMBER", "VENDOR", "VERSION"}
        Private Shared ReadOnly m_tagKinds As TagLib.TagTypes() = {TagLib.TagTypes.Id3v1, TagLib.TagTypes.Id3v2, TagLib.TagTypes.Ape, TagLib.TagTypes.Apple, TagLib.TagTypes.Xiph, TagLib.TagTypes.Asf, TagLib.TagTypes.RiffInfo, TagLib.TagTypes.FlacMetadata}

        Friend Function GetTag(ByVal kind As TagLib.TagTypes, Optional ByVal bCreate As Boolean = False) As TagLib.Tag
            Return If(File Is Nothing, Nothing, File.GetTag(kind, bCreate))
        End Function

        Private Sub RemoveTag(ByVal kind As TagLib.TagTypes)
            File.RemoveTags(kind)
            File.Save()
        End Sub

        Private Shared Function Id(ByVal strId As String) As TagLib.ByteVector
            Return TagLib.ByteVector.FromString(strId, TagLib.StringType.Latin1)
        End Function

        Private Shared Function Num(ByVal n As UInteger, Optional ByVal nCount As UInteger = 0) As String
            Return If(n = 0, "", n & If(nCount = 0, "", "/" & nCount))
        End Function

        Public Function ALL_AnalyzeAll() As enumTagAvailable
            Dim result = enumTagAvailable.TAG_NONE
            If File Is Nothing Then Return result
            For i = 0 To m_tagKinds.Length - 1
                If (File.TagTypesOnDisk And m_tagKinds(i)) <> 0 Then result = result Or CType(1 << i, enumTagAvailable)
            Next
            Return result
        End Function

        ' ID3v1 (and the common fields of any tag)
        Public Function ID3V1_GetTextFrame(ByVal nField As enumTagFields) As String
            Dim tg = GetTag(TagLib.TagTypes.Id3v1)
            If tg Is Nothing Then Return ""
            Select Case nField
                Case enumTagFields.TAG_FIELD_TITLE : Return If(tg.Title, "")
                Case enumTagFields.TAG_FIELD_ARTIST : Return tg.JoinedPerformers
                Case enumTagFields.TAG_FIELD_ALBUM : Return If(tg.Album, "")
                Case enumTagFields.TAG_FIELD_YEAR : Return Num(tg.Year)
                Case enumTagFields.TAG_FIELD_COMMENT : Return If(tg.Comment, "")
                Case enumTagFields.TAG_FIELD_TRACK : Return Num(tg.Track)
                Case Else : Return If(tg.FirstGenre, "")
            End Select
        End Function

        Public Sub ID3V1_FieldSet(ByVal nField As enumTagFields, ByVal strValue As String)
            Dim tg = GetTag(TagLib.TagTypes.Id3v1, True)
            Select Case nField
                Case enumTagFields.TAG_FIELD_TITLE : tg.Title = strValue
                Case enumTagFields.TAG_FIELD_ARTIST : tg.Performers = {strValue}
                Case enumTagFields.TAG_FIELD_ALBUM : tg.Album = strValue
                Case enumTagFields.TAG_FIELD_YEAR : tg.Year = CUInt(Val(strValue))
                Case enumTagFields.TAG_FIELD_COMMENT : tg.Comment = strValue
                Case enumTagFields.TAG_FIELD_TRACK : tg.Track = CUInt(Val(strValue))
                Case enumTagFields.TAG_FIELD_GENRE : tg.Genres = {strValue}
            End Select
        End Sub

        Public Sub ID3V1_SaveChanges()
            File.Save()
        End Sub

        Public Sub ID3V1_RemoveTag()
            RemoveTag(TagLib.TagTypes.Id3v1)
        End Sub

        ' ID3v2 (year is kept in TDRC by TagLib)
        Private Function Id3v2(Optional ByVal bCreate As Boolean = False) As TagLib.Id3v2.Tag
            Return CType(GetTag(TagLib.TagTypes.Id3v2, bCreate), TagLib.Id3v2.Tag)
        End Function

        Public Function ID3V2_GetTextFrame(ByVal strFrameId As String) As String
            If Id3v2() Is Nothing Then Return ""
            Return If(Id3v2().GetTextAsString(Id(If(strFrameId = "TYER", "TDRC", strFrameId))), "")
        End Function

        Public Sub ID3V2_TextFrameSet(ByVal strFrameId As String, ByVal strValue As String)
            If strFrameId.Length <> 4 OrElse Not strFrameId.StartsWith("T") OrElse strFrameId = "TXXX" Then Return
            Id3v2(True).SetTextFrame(Id(If(strFrameId = "TYER", "TDRC", strFrameId)), strValue)
        End Sub

        Public Sub ID3V2_SaveChanges(ByVal nFormat As enumId3v2Formats, ByVal nEncoding As enumId3v2Encodings)
            Id3v2(True).Version = CByte(nFormat + 1)
            TagLib.Id3v2.Tag.DefaultEncoding = CType(nEncoding, TagLib.StringType)
            TagLib.Id3v2.Tag.ForceDefaultEncoding = True
            File.Save()
        End Sub

        Public Sub ID3V2_RemoveTag()
            RemoveTag(TagLib.TagTypes.Id3v2)
        End Sub

        Public Function ID3V2_GetFrameCount(ByVal strFrameId As String) As Integer
            Return If(Id3v2() Is Nothing, 0, Id3v2().GetFrames(Id(strFrameId)).Count())
        End Function

        ' "" counts every frame.
        Public Function ID3V2_GetFramesCount(Optional ByVal strFrameId As String = "") As Integer
            If strFrameId <> "" Then Return ID3V2_GetFrameCount(strFrameId)
            Return If(Id3v2() Is Nothing, 0, Id3v2().GetFrames().Count())
        End Function

        Public Function ID3V2_GetFrameID(ByVal nIndex As Short) As String
            Return Id3v2().GetFrames().ElementAt(nIndex).FrameId.ToString(TagLib.StringType.Latin1)
        End Function

        Public Sub ID3V2_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
            PictureBitmap(TagLib.TagTypes.Id3v2, nIndex, hBitmap, nWidth, nHeight)
        End Sub

        Public Function ID3V2_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return PictureInfo(TagLib.TagTypes.Id3v2, nIndex, nInfo)
        End Function

        Public Sub ID3V2_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
            nSize = Pictures(TagLib.TagTypes.Id3v2)(nIndex).Data.Count
        End Sub

        Public Sub ID3V2_AddPictureFrameFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
            AddPicture(TagLib.TagTypes.Id3v2, strPathname, strDescription, nType)
        End Sub

        Friend Function Comments() As List(Of TagLib.Id3v2.CommentsFrame)
            If Id3v2() Is Nothing Then Return New List(Of TagLib.Id3v2.CommentsFrame)
            Return Id3v2().GetFrames(Of TagLib.Id3v2.CommentsFrame)().ToList()
        End Function

        Public Function ID3V2_GetCommentInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Dim c = Comments()(nIndex)
            Return If(nInfo = enumId3v2FrameInfo.Language, c.Language, c.Description)
        End Function

        Public Function ID3V2_GetCommentText(ByVal nIndex As Integer) As String
            Return Comments()(nIndex).Text
        End Function

        ' WMA: the five content-description fields, then the extended descriptors by name
        Private Function Asf(Optional ByVal bCreate As Boolean = False) As TagLib.Asf.Tag
            Return CType(GetTag(TagLib.TagTypes.Asf, bCreate), TagLib.Asf.Tag)
        End Function

        Public Function WMA_GetTextFrame(ByVal strName As String) As String
            Dim tg = Asf()
            If tg Is Nothing Then Return ""
            Select Case strName
                Case "Title" : Return If(tg.Title, "")
                Case "Author" : Return tg.JoinedPerformers
                Case "Description" : Return If(tg.Comment, "")
                Case "Copyright" : Return If(tg.Copyright, "")
                Case Else : Return If(tg.GetDescriptorString(strName), "")
            End Select
        End Function

        Public Sub WMA_TextFrameSet(ByVal strName As String, ByVal strValue As String)
            Dim tg = Asf(True)
            Select Case strName
                Case "Title" : tg.Title = strValue
                Case "Author" : tg.Performers = {strValue}
                Case "Description" : tg.Comment = strValue
                Case "Copyright" : tg.Copyright = strValue
                Case Else : tg.SetDescriptorString(strValue, strName)
            End Select
        End Sub

        Public Sub WMA_SaveChanges()
            File.Save()
        End Sub

        Public Sub WMA_RemoveTag()
            RemoveTag(TagLib.TagTypes.Asf)
        End Sub

        Public Function WMA_GetPicturesCount() As Integer
            Return Pictures(TagLib.TagTypes.Asf).Length
        End Function

        Public Sub WMA_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
            PictureBitmap(TagLib.TagTypes.Asf, nIndex, hBitmap, nWidth, nHeight)
        End Sub

        Public Function WMA_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return PictureInfo(TagLib.TagTypes.Asf, nIndex, nInfo)
        End Function

        Public Sub WMA_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
            nSize = Pictures(TagLib.TagTypes.Asf)(nIndex).Data.Count
        End Sub

        Public Sub WMA_AddPictureFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
            AddPicture(TagLib.TagTypes.Asf, strPathname, strDescription, nType)
        End Sub

        ' MP4: text atoms, with the number, flag and genre atoms through TagLib's own fields
        Private Function Apple(Optional ByVal bCreate As Boolean = False) As TagLib.Mpeg4.AppleTag
            Return CType(GetTag(TagLib.TagTypes.Apple, bCreate), TagLib.Mpeg4.AppleTag)
        End Function

        Public Function MP4_GetTextFrame(ByVal nFrame As enumMp4Frames) As String
            Dim tg = Apple()
            If tg Is Nothing Then Return ""
            Select Case nFrame
                Case enumMp4Frames.MP4_TRACK : Return Num(tg.Track, tg.TrackCount)
                Case enumMp4Frames.MP4_DISC_NO : Return Num(tg.Disc, tg.DiscCount)
                Case enumMp4Frames.MP4_BPM : Return Num(tg.BeatsPerMinute)
                Case enumMp4Frames.MP4_COMPILATION : Return If(tg.IsCompilation, "1", "")
                Case enumMp4Frames.MP4_GENRE : Return tg.JoinedGenres
                Case enumMp4Frames.MP4_RATING
                    Dim box = tg.DataBoxes(Id(m_mp4Atoms(nFrame))).FirstOrDefault()
                    Return If(box Is Nothing OrElse box.Data.Count = 0, "", CStr(box.Data(0)))
                Case Else : Return String.Join("; ", tg.GetText(Id(m_mp4Atoms(nFrame))))
            End Select
        End Function

        Public Sub MP4_TextFrameSet(ByVal nFrame As enumMp4Frames, ByVal strValue As String)
            Dim tg = Apple(True)
            Dim parts = (strValue & "/").Split("/"c)
            Select Case nFrame
                Case enumMp4Frames.MP4_TRACK : tg.Track = CUInt(Val(parts(0))) : tg.TrackCount = CUInt(Val(parts(1)))
                Case enumMp4Frames.MP4_DISC_NO : tg.Disc = CUInt(Val(parts(0))) : tg.DiscCount = CUInt(Val(parts(1)))
                Case enumMp4Frames.MP4_BPM : tg.BeatsPerMinute = CUInt(Val(strValue))
                Case enumMp4Frames.MP4_COMPILATION : tg.IsCompilation = Val(strValue) <> 0
                Case enumMp4Frames.MP4_GENRE : tg.Genres = {strValue}
                Case enumMp4Frames.MP4_RATING
                    If strValue = "" Then
                        tg.ClearData(Id(m_mp4Atoms(nFrame)))
                    Else
                        tg.SetData(Id(m_mp4Atoms(nFrame)), {New TagLib.Mpeg4.AppleDataBox(New TagLib.ByteVector(CByte(Val(strValue))), CUInt(TagLib.Mpeg4.AppleDataBox.FlagType.ForTempo))})
                    End If
                Case Else : tg.SetText(Id(m_mp4Atoms(nFrame)), strValue)
            End Select
        End Sub

        Public Sub MP4_SaveChanges()
            File.Save()
        End Sub

        Public Sub MP4_RemoveTag()
            RemoveTag(TagLib.TagTypes.Apple)
        End Sub

        Public Function MP4_GetPicturesCount() As Integer
            Return Pictures(TagLib.TagTypes.Apple).Length
        End Function

        Public Sub MP4_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
            PictureBitmap(TagLib.TagTypes.Apple, nIndex, hBitmap, nWidth, nHeight)
        End Sub

        Public Function MP4_GetPictureFormat(ByVal nIndex As Integer) As String
            Return PictureInfo(TagLib.TagTypes.Apple, nIndex, enumId3v2FrameInfo.enumId3v2FramePictureFormat)
        End Function

        Public Sub MP4_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
            nSize = Pictures(TagLib.TagTypes.Apple)(nIndex).Data.Count
        End Sub

        Public Sub MP4_AddPictureFromFile(ByVal strPathname As String)
            AddPicture(TagLib.TagTypes.Apple, strPathname, "", enumId3v2PictureType.Other)
        End Sub

        ' Vorbis comments (Ogg and FLAC)
        Private Function Xiph(Optional ByVal bCreate As Boolean = False) As TagLib.Ogg.XiphComment
            Return CType(GetTag(TagLib.TagTypes.Xiph, bCreate), TagLib.Ogg.XiphComment)
        End Function

        Public Function VORBIS_GetTextFrame(ByVal nFrame As enumOggFrames) As String
            Return FLAC_GetTextFrame(m_vorbisFields(nFrame))
        End Function

        Public Sub OGG_TextFrameSet(ByVal nFrame As enumOggFrames, ByVal strValue As String)
            FLAC_TextFrameSet(m_vorbisFields(nFrame), strValue)
        End Sub

        Public Sub OGG_SaveChanges()
            File.Save()
        End Sub

        Public Function FLAC_GetTextFrame(ByVal strName As String) As String
            Dim tg = Xiph()
            If tg Is Nothing Then Return ""
            Return If(If(strName = "VENDOR", tg.VendorId, tg.GetFirstField(strName)), "")
        End Function

        ' The vendor string is written by TagLib itself.
        Public Sub FLAC_TextFrameSet(ByVal strName As String, ByVal strValue As String)
            If strName <> "VENDOR" Then Xiph(True).SetField(strName, strValue)
        End Sub

        Public Sub FLAC_SaveChanges()
            File.Save()
        End Sub

        Public Function FLAC_GetPicturesCount() As Integer
            Return Pictures(TagLib.TagTypes.FlacMetadata).Length
        End Function

        Public Sub FLAC_GetPictureAsBitmap(ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer, ByVal nMaxWidth As Integer, ByVal nMaxHeight As Integer)
            PictureBitmap(TagLib.TagTypes.FlacMetadata, nIndex, hBitmap, nWidth, nHeight)
        End Sub

        Public Function FLAC_GetPictureInfo(ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return PictureInfo(TagLib.TagTypes.FlacMetadata, nIndex, nInfo)
        End Function

        Public Sub FLAC_GetPictureSize(ByVal nIndex As Integer, ByRef nSize As Integer)
            nSize = Pictures(TagLib.TagTypes.FlacMetadata)(nIndex).Data.Count
        End Sub

        Public Sub FLAC_AddPictureFromFile(ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
            AddPicture(TagLib.TagTypes.FlacMetadata, strPathname, strDescription, nType)
        End Sub

        Public Sub APE_RemoveTag()
            RemoveTag(TagLib.TagTypes.Ape)
        End Sub

        Public Sub RIFF_RemoveTag()
            RemoveTag(TagLib.TagTypes.RiffInfo)
        End Sub

        ' Pictures of one tag kind (TagTypes.AllTags = the file's combined tag)
        Friend Function Pictures(ByVal kind As TagLib.TagTypes) As TagLib.IPicture()
            Dim tg = If(kind = TagLib.TagTypes.AllTags AndAlso File IsNot Nothing, File.Tag, GetTag(kind))
            Return If(tg Is Nothing, New TagLib.IPicture() {}, tg.Pictures)
        End Function

        Private Sub PictureBitmap(ByVal kind As TagLib.TagTypes, ByVal nIndex As Integer, ByRef hBitmap As IntPtr, ByRef nWidth As Integer, ByRef nHeight As Integer)
            Using ms As New IO.MemoryStream(Pictures(kind)(nIndex).Data.Data), img As New Bitmap(ms)
                nWidth = img.Width
                nHeight = img.Height
                hBitmap = img.GetHbitmap()
            End Using
        End Sub

        Private Function PictureInfo(ByVal kind As TagLib.TagTypes, ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Dim pic = Pictures(kind)(nIndex)
            Select Case nInfo
                Case enumId3v2FrameInfo.enumId3v2FramePictureMineType : Return If(pic.MimeType, "")
                Case enumId3v2FrameInfo.enumId3v2FramePictureFormat : Return If(pic.MimeType, "").Split("/"c).Last().ToUpperInvariant()
                Case Else : Return If(pic.Description, "")
            End Select
        End Function

        Private Sub AddPicture(ByVal kind As TagLib.TagTypes, ByVal strPathname As String, ByVal strDescription As String, ByVal nType As enumId3v2PictureType)
            Dim tg = GetTag(kind, True)
            Dim pic As New TagLib.Picture(strPathname) With {.Description = strDescription, .Type = CType(nType, TagLib.PictureType)}
            tg.Pictures = tg.Pictures.Concat({pic}).ToArray()
        End Sub
    End Class

    Public Class AudioSoundEditor
        Inherits Control

        Private m_path As String = ""
        Private m_durationMs As Double
        Private m_info As String() = {"", "", "", "", ""}

        Public Event SoundClosed As EventHandler
        Public Event SoundLoadingStarted As EventHandler
        Public Event SoundLoadingDone As EventHandler(Of SoundLoadingDoneEventArgs)

        Public ReadOnly Property TagsEditor As New TagsEditorMan

        Public Sub InitEditor()
            CloseSound()
        End Sub

        ' Format from NAudio (WAV) or NLayer (MPEG audio), else from TagLib; tags from TagLib.
        Public Function LoadSound(ByVal strPathname As String) As enumErrorCodes
            RaiseEvent SoundLoadingStarted(Me, EventArgs.Empty)
            Try
                Dim tagFile = TagLib.File.Create(strPathname)
                Dim p = tagFile.Properties
                Dim duration = p.Duration, rate = p.AudioSampleRate, bits = p.BitsPerSample, channels = p.AudioChannels
                Select Case IO.Path.GetExtension(strPathname).ToLowerInvariant()
                    Case ".wav"
                        Using r As New NAudio.Wave.WaveFileReader(strPathname)
                            duration = r.TotalTime : rate = r.WaveFormat.SampleRate : bits = r.WaveFormat.BitsPerSample : channels = r.WaveFormat.Channels
                        End Using
                    Case ".mp3", ".mp2", ".mp1"
                        Using m As New NLayer.MpegFile(strPathname)
                            duration = m.Duration : rate = m.SampleRate : bits = 16 : channels = m.Channels
                        End Using
                End Select
                TagsEditor.File = tagFile
                m_path = strPathname
                m_durationMs = duration.TotalMilliseconds
                m_info = {IO.Path.GetExtension(strPathname).TrimStart("."c).ToUpperInvariant(), p.Description, CStr(rate), CStr(bits), CStr(channels)}
            Catch ex As Exception
                Return enumErrorCodes.ERR_GENERIC
            End Try
            RaiseEvent SoundLoadingDone(Me, New SoundLoadingDoneEventArgs)
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Public Sub CloseSound()
            If TagsEditor.File Is Nothing Then Return
            TagsEditor.File = Nothing
            m_path = ""
            m_durationMs = 0
            m_info = {"", "", "", "", ""}
            RaiseEvent SoundClosed(Me, EventArgs.Empty)
        End Sub

        ' Milliseconds (0 = nothing loaded).
        Public Function GetSoundDuration() As Double
            Return m_durationMs
        End Function

        Public Function GetSoundLength(ByVal bShowHours As Boolean, ByVal bShowMs As Boolean) As String
            Return Global.AudioSoundRecorder.MsToText(m_durationMs, bShowHours, bShowMs)
        End Function

        Public Function GetFileFormat() As enumFileTypes
            Select Case IO.Path.GetExtension(m_path).ToLowerInvariant()
                Case ".mp3" : Return enumFileTypes.enumMP3
                Case ".mp2" : Return enumFileTypes.enumMP2
                Case ".mp1" : Return enumFileTypes.enumMP1
                Case ".wav" : Return enumFileTypes.enumWAVE
                Case ".ogg", ".oga" : Return enumFileTypes.enumOGG
                Case ".wma", ".asf" : Return enumFileTypes.enumWMA
                Case ".flac" : Return enumFileTypes.enumFLAC
                Case ".m4a", ".mp4", ".aac" : Return enumFileTypes.enumM4A
                Case Else : Return CType(0, enumFileTypes)
            End Select
        End Function

        ' SoundFormat = short name, Title = the codec's description.
        Public Function GetSoundInformation(ByVal nInfo As enumEditorSoundInfo) As String
            Return m_info(nInfo)
        End Function

        ' The picture helpers work on the file's combined tag.
        Public Shared Function GraphicsGetAvailable(ByVal editor As TagsEditorMan) As Integer
            Return editor.Pictures(TagLib.TagTypes.AllTags).Length
        End Function

        ' Pictures are read from the tag on each call, so there is no list to free.
        Public Shared Sub GraphicsDestroyList(ByVal editor As TagsEditorMan)
        End Sub

        Public Shared Function GraphicDeleteEx(ByVal editor As TagsEditorMan, ByVal nIndex As Integer) As enumErrorCodes
            Dim pics = editor.Pictures(TagLib.TagTypes.AllTags).ToList()
            If editor.File Is Nothing OrElse nIndex < 0 OrElse nIndex >= pics.Count Then Return enumErrorCodes.ERR_GENERIC
            pics.RemoveAt(nIndex)
            editor.File.Tag.Pictures = pics.ToArray()
            Return enumErrorCodes.NoError
        End Function

        Public Shared Function GraphicSaveAs(ByVal editor As TagsEditorMan, ByVal nIndex As Integer, ByVal strPathname As String) As enumErrorCodes
            Try
                IO.File.WriteAllBytes(strPathname, editor.Pictures(TagLib.TagTypes.AllTags)(nIndex).Data.Data)
                Return enumErrorCodes.NoError
            Catch ex As Exception
                Return enumErrorCodes.ERR_GENERIC
            End Try
        End Function

        ' ID3v2 comment frames.
        Public Shared Function TagCommentsGetAvailable(ByVal editor As TagsEditorMan, ByVal strFrame As String) As Integer
            Return editor.Comments().Count
        End Function

        ' A comment with the same language and description is replaced.
        Public Shared Sub TagCommentAdd(ByVal editor As TagsEditorMan, ByVal strLanguage As String, ByVal strDescription As String, ByVal strText As String)
            Dim tg = CType(editor.GetTag(TagLib.TagTypes.Id3v2, True), TagLib.Id3v2.Tag)
            TagLib.Id3v2.CommentsFrame.Get(tg, strDescription, strLanguage, True).Text = strText
        End Sub

        Public Shared Sub TagCommentRemove(ByVal editor As TagsEditorMan, ByVal nIndex As Integer)
            CType(editor.GetTag(TagLib.TagTypes.Id3v2), TagLib.Id3v2.Tag).RemoveFrame(editor.Comments()(nIndex))
        End Sub

        Public Shared Function TagCommentInfoGet(ByVal editor As TagsEditorMan, ByVal nIndex As Integer, ByVal nInfo As enumId3v2FrameInfo) As String
            Return editor.ID3V2_GetCommentInfo(nIndex, nInfo)
        End Function
    End Class

End Namespace
