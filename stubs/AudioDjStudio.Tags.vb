' Stand-in for the outside audio engine (tags reader), written from the program's callers.
' Tags are read with TagLibSharp from the file last analysed.
Namespace AudioDjStudio

    Public Class TagsReaderMan
        Private ReadOnly m_engine As AudioDjStudio
        Private m_file As TagLib.File

        Friend Sub New(engine As AudioDjStudio)
            m_engine = engine
        End Sub

#Region "analyse"
        Public Function ALL_AnalyzeSoundFile(strPath As String) As enumTagAvailable
            m_file = Nothing
            Try
                If Not File.Exists(strPath) Then Return 0
                m_file = TagLib.File.Create(strPath)
            Catch ex As Exception
                Return 0
            End Try
            Dim t = m_file.TagTypesOnDisk
            Dim r As enumTagAvailable = 0
            If (t And TagLib.TagTypes.Id3v1) <> 0 Then r = r Or enumTagAvailable.AudioDjStudio_Id3v1Tag
            If (t And TagLib.TagTypes.Id3v2) <> 0 Then r = r Or enumTagAvailable.AudioDjStudio_Id3v2Tag
            If (t And TagLib.TagTypes.Xiph) <> 0 Then r = r Or If(TypeOf m_file Is TagLib.Flac.File, enumTagAvailable.AudioDjStudio_FlacTag, enumTagAvailable.AudioDjStudio_OggCommentTags)
            If (t And TagLib.TagTypes.Asf) <> 0 Then r = r Or enumTagAvailable.AudioDjStudio_WmaTag
            If (t And TagLib.TagTypes.Apple) <> 0 Then r = r Or enumTagAvailable.AudioDjStudio_MP4tag
            If (t And TagLib.TagTypes.Ape) <> 0 Then r = r Or enumTagAvailable.AudioDjStudio_ApeTag
            Return r
        End Function

        Public Function ALL_AnalyzeSoundOnPlayer(nPlayer As Short) As enumTagAvailable
            Return ALL_AnalyzeSoundFile(m_engine.GetLoadedSoundFile(nPlayer))
        End Function

        Public Function GetFileAvailableTags(nPlayer As Short) As enumTagAvailable
            Return ALL_AnalyzeSoundOnPlayer(nPlayer)
        End Function

        Private Function GetTag(nType As TagLib.TagTypes) As TagLib.Tag
            Return If(m_file Is Nothing, Nothing, m_file.GetTag(nType, False))
        End Function
#End Region

#Region "text fields"
        Private Shared Function Field(tag As TagLib.Tag, nField As enumTagFields) As String
            If tag Is Nothing Then Return ""
            Select Case nField
                Case enumTagFields.Title : Return If(tag.Title, "")
                Case enumTagFields.Artist : Return If(tag.JoinedPerformers, "")
                Case enumTagFields.Album : Return If(tag.Album, "")
                Case enumTagFields.Year : Return If(tag.Year > 0, CStr(tag.Year), "")
                Case enumTagFields.Comment : Return If(tag.Comment, "")
                Case enumTagFields.Track : Return If(tag.Track > 0, CStr(tag.Track), "")
                Case enumTagFields.AlbumArtist : Return If(tag.JoinedAlbumArtists, "")
                Case enumTagFields.Genre : Return If(tag.JoinedGenres, "")
                Case enumTagFields.Grouping : Return If(tag.Grouping, "")
                Case Else : Return ""
            End Select
        End Function

        Public Function ID3V1_FieldGet(nField As enumTagFields) As String
            Return Field(GetTag(TagLib.TagTypes.Id3v1), nField)
        End Function

        Public Function APE_TextFieldGet(nField As enumTagFields) As String
            Return Field(GetTag(TagLib.TagTypes.Ape), nField)
        End Function

        Public Function ID3V2_TextFrameGet(strFrameId As String) As String
            Dim tag = TryCast(GetTag(TagLib.TagTypes.Id3v2), TagLib.Id3v2.Tag)
            If tag Is Nothing OrElse String.IsNullOrEmpty(strFrameId) Then Return ""
            Dim frame = TagLib.Id3v2.TextInformationFrame.Get(tag, TagLib.ByteVector.FromString(strFrameId, TagLib.StringType.Latin1), False)
            If frame Is Nothing AndAlso strFrameId = "TYER" Then frame = TagLib.Id3v2.TextInformationFrame.Get(tag, "TDRC", False)
            Return If(frame Is Nothing, "", frame.ToString())
        End Function

        Public Function FLAC_TextFrameGet(strName As String) As String
            Dim tag = TryCast(GetTag(TagLib.TagTypes.Xiph), TagLib.Ogg.XiphComment)
            If tag Is Nothing OrElse String.IsNullOrEmpty(strName) Then Return ""
            Return If(tag.GetFirstField(strName), "")
        End Function

        ' MP4 and Ogg frames share the names of the common fields.
        Private Function Named(nType As TagLib.TagTypes, frame As [Enum]) As String
            If Not [Enum].IsDefined(frame.GetType(), frame) Then Return ""
            Dim name = frame.ToString()
            Return Field(GetTag(nType), CType([Enum].Parse(GetType(enumTagFields), If(name = "Comments", "Comment", name)), enumTagFields))
        End Function

        Public Function MP4_TextFrameGet(nFrame As enumMp4Frames) As String
            Return Named(TagLib.TagTypes.Apple, nFrame)
        End Function

        Public Function OGG_TextFrameGet(nFrame As enumOggFrames) As String
            Return Named(TagLib.TagTypes.Xiph, nFrame)
        End Function

        Public Function WMA_TextFrameGet(strName As String) As String
            Dim tag = TryCast(GetTag(TagLib.TagTypes.Asf), TagLib.Asf.Tag)
            If tag Is Nothing OrElse String.IsNullOrEmpty(strName) Then Return ""
            Select Case strName
                Case "Title" : Return If(tag.Title, "")
                Case "Author" : Return If(tag.JoinedPerformers, "")
                Case "Description" : Return If(tag.Comment, "")
                Case Else : Return If(tag.GetDescriptorString(strName), "")
            End Select
        End Function
#End Region

#Region "cover pictures"
        Public Function ID3V2_FrameCountGet(strFrameId As String) As Short
            Dim tag = TryCast(GetTag(TagLib.TagTypes.Id3v2), TagLib.Id3v2.Tag)
            If tag Is Nothing OrElse String.IsNullOrEmpty(strFrameId) Then Return 0
            If strFrameId = "PICTURE_FRAME" Then Return CShort(tag.Pictures.Length)
            Return CShort(tag.GetFrames(TagLib.ByteVector.FromString(strFrameId, TagLib.StringType.Latin1)).Count())
        End Function

        Private Function Pictures(nType As TagLib.TagTypes) As TagLib.IPicture()
            Dim tag = GetTag(nType)
            Return If(tag Is Nothing, New TagLib.IPicture() {}, tag.Pictures)
        End Function

        ' Picture nIndex as an HBITMAP of the given size (0 = its own size).
        Private Shared Function Bitmap(pics As TagLib.IPicture(), nIndex As Integer, ByRef hBitmap As IntPtr, nWidth As Integer, nHeight As Integer) As enumErrorCodes
            hBitmap = IntPtr.Zero
            If nIndex < 0 OrElse nIndex >= pics.Length Then Return enumErrorCodes.ERR_INVALID_PLAYER
            Try
                Using ms As New MemoryStream(pics(nIndex).Data.Data), img = Image.FromStream(ms), b As New Bitmap(img, If(nWidth > 0, nWidth, img.Width), If(nHeight > 0, nHeight, img.Height))
                    hBitmap = b.GetHbitmap()
                End Using
                Return enumErrorCodes.ERR_NOERROR
            Catch ex As Exception
                Return enumErrorCodes.ERR_INVALID_FORMAT
            End Try
        End Function

        Public Function ID3V2_PictureFrameBitmapGet(nIndex As Integer, ByRef hBitmap As IntPtr, nLeft As Integer, nTop As Integer, nWidth As Integer, nHeight As Integer) As enumErrorCodes
            Return Bitmap(Pictures(TagLib.TagTypes.Id3v2), nIndex, hBitmap, nWidth, nHeight)
        End Function

        Public Function WMA_PictureFrameCountGet() As Integer
            Return Pictures(TagLib.TagTypes.Asf).Length
        End Function

        Public Function WMA_PictureFrameBitmapGet(nIndex As Integer, ByRef hBitmap As IntPtr, nLeft As Integer, nTop As Integer, nWidth As Integer, nHeight As Integer) As enumErrorCodes
            Return Bitmap(Pictures(TagLib.TagTypes.Asf), nIndex, hBitmap, nWidth, nHeight)
        End Function

        Public Function MP4_PictureFrameCountGet() As Integer
            Return Pictures(TagLib.TagTypes.Apple).Length
        End Function

        Public Function MP4_PictureFrameBitmapGet(nIndex As Integer, ByRef hBitmap As IntPtr, nLeft As Integer, nTop As Integer, nWidth As Integer, nHeight As Integer) As enumErrorCodes
            Return Bitmap(Pictures(TagLib.TagTypes.Apple), nIndex, hBitmap, nWidth, nHeight)
        End Function

        Public Function FLAC_PictureFrameCountGet() As Integer
            Return If(TypeOf m_file Is TagLib.Flac.File, m_file.Tag.Pictures.Length, 0)
        End Function

        Public Function FLAC_PictureFrameBitmapGet(nIndex As Integer, ByRef hBitmap As IntPtr, nLeft As Integer, nTop As Integer, nWidth As Integer, nHeight As Integer) As enumErrorCodes
            Return Bitmap(If(TypeOf m_file Is TagLib.Flac.File, m_file.Tag.Pictures, New TagLib.IPicture() {}), nIndex, hBitmap, nWidth, nHeight)
        End Function
#End Region

    End Class

End Namespace
