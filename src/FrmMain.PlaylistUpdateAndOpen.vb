' Refreshes one playlist row from its file's path, file-system data and embedded tags, and appends
' playlist files to the DJStudio playlist, either from a given path or from a file dialog.
' PlayListView_UpdateInfo reads the full path stored in the row's Tag, builds one string per
' column and writes them into that row. PlayListView_OpenPlaylist hands the chosen file to
' DJStudio.PlayListLoad in append mode and shows a message box if loading fails. Both methods
' clear the shared AllowToAddFile flag while they work and set it back to True on every exit path
' after clearing it, including their catch blocks.
Imports System.IO

Imports AudioDjStudio
Imports DJMusicMixer.MainModule

Partial Public Class FrmMain
    Inherits Form

    Public Sub PlayListView_UpdateInfo(ByVal Index As Integer)

        Dim S_FileName As String
        Dim S_Title As String
        Dim S_Artist As String
        Dim S_Album As String
        Dim S_AlbumArtist As String
        Dim S_Comment As String
        Dim S_Genre As String
        Dim S_Duration As String
        Dim S_Year As String
        Dim S_Track As String
        Dim S_Extension As String
        Dim S_Name As String
        Dim S_Folder As String
        Dim S_Type As String
        Dim S_Size As String
        Dim S_Date As String
        Dim S_Duration_MS_Formated As String
        Dim SoundOutputGenre As String
        Dim S_Input_Output As String

        Dim LB_Value As Integer
        Dim S_Duration_MS As String
        Dim SoundInfo As enumTagAvailable
        Dim SoundTagsInfo() As String
        Dim Genre_Name As String
        Dim Index_ColumnCount As Integer
        Dim LoopCounter As Integer
        Dim DateTemp As Date

        Try

            ' Out-of-range indexes, including -1 from an empty selection, return before
            ' AllowToAddFile is touched, so the flag needs no reset on this path.
            If Index > PlaylistView.Items.Count - 1 Or Index = -1 Then Exit Sub

            S_FileName = CStr(PlaylistView.Items(Index).Tag)
            AllowToAddFile = False

            Dim File_Path As FileInfo = New FileInfo(S_FileName)

            S_Title = ""
            S_Artist = ""
            S_Album = ""
            S_AlbumArtist = ""
            S_Comment = ""
            S_Genre = ""
            S_Duration = ""
            S_Year = ""
            S_Track = ""

            S_Extension = Path.GetExtension(S_FileName)
            ' Strips the extension and then the directory from the full path, leaving the leading
            ' separator: "C:\Music\song.mp3" becomes "C:\Music\song" and then "\song".
            S_Name = Replace(Replace(S_FileName, Path.GetExtension(S_FileName), ""), Path.GetDirectoryName(S_FileName), "")
            S_Folder = File_Path.DirectoryName
            S_Type = Replace(UCase(File_Path.Extension), ".", "")
            S_Size = RoundObjectSize(BytesConvert(My.Computer.FileSystem.GetFileInfo(S_FileName).Length))
            DateTemp = File_Path.CreationTime
            ' Only the date part of the creation time is kept; it is converted to text implicitly
            ' when assigned to the String.
            S_Date = DateTemp.Date
            S_Duration_MS_Formated = ""
            SoundOutputGenre = My.Resources.GlobalString.FrmMain_PlayListView_Add_Yes
            If File_Path.Exists = True Then
                SoundOutputGenre = My.Resources.GlobalString.FrmMain_PlayListView_Add_Yes
            Else
                SoundOutputGenre = My.Resources.GlobalString.FrmMain_PlayListView_Add_No
            End If

            S_Input_Output = ""
            LB_Value = 0

            ' The key is the extension in upper case without its dot, so ".mp3" looks up "MP3". On
            ' a miss, TryGetValue sets S_Input_Output to Nothing, which VB string comparison
            ' treats as equal to "".
            Dictionary_Input_Format.TryGetValue(Replace(UCase(Path.GetExtension(S_FileName)), ".", ""), S_Input_Output)

            If S_Input_Output = "" Then
                LB_Value = 0
            ElseIf S_Input_Output = "" Then
                LB_Value = 1
            End If

            S_Duration_MS = ""

            ' The analysis returns a bit set of the tag families found in the file; the field
            ' getters below read from the file analysed here, so this call must come first.
            SoundInfo = DJStudio.TagsReader.ALL_AnalyzeSoundFile(S_FileName)

            S_Duration_MS = DJStudio.GetSoundFileDuration(S_FileName)

            ' The duration picks between two FromMsToFormattedTime layouts: a value of 4000000 is
            ' at least 3600000 and takes the True flag with ":" and "." separators, while 200000
            ' takes the False flag with "." and ",".
            If DJStudio.GetSoundFileDuration(S_FileName) >= 3600000 Then
                S_Duration = DJStudio.FromMsToFormattedTime(DJStudio.GetSoundFileDuration(S_FileName), True, False, ":", ".", 0)
            Else
                S_Duration = DJStudio.FromMsToFormattedTime(DJStudio.GetSoundFileDuration(S_FileName), False, False, ".", ",", 0)
            End If

            ' Only the first tag family present is read, in this order: ID3v2, ID3v1, APE, FLAC,
            ' MP4, Ogg, WMA. A file with both ID3v2 and ID3v1 tags shows only its ID3v2 values,
            ' and any field a family does not supply stays "".
            If (SoundInfo And enumTagAvailable.AudioDjStudio_Id3v2Tag) Then
                S_Year = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.Year)
                S_Track = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.Track)
                S_Artist = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.LeadArtist)
                S_AlbumArtist = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.AlbumArtist)
                S_Title = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.Title)
                S_Album = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.Album)
                S_Genre = DJStudio.TagsReader.ID3V2_TextFrameGet(ID3V2_TextFrames.Genre)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_Id3v1Tag) Then
                S_Year = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Year)
                S_Title = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Title)
                S_Artist = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Artist)
                S_Album = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Album)
                S_Genre = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Genre)
                S_Comment = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Comment)
                S_Track = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.Track)
                S_AlbumArtist = DJStudio.TagsReader.ID3V1_FieldGet(enumTagFields.AlbumArtist)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_ApeTag) Then
                S_Year = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Year)
                S_Artist = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Artist)
                S_Title = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Title)
                S_Album = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Album)
                S_Genre = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Genre)
                S_AlbumArtist = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.AlbumArtist)
                S_Comment = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Comment)
                S_Track = DJStudio.TagsReader.APE_TextFieldGet(enumTagFields.Track)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_FlacTag) Then
                S_Year = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.YearTag)
                S_Title = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.TitleTag)
                S_Artist = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.ArtistTag)
                S_Album = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.AlbumTag)
                S_Comment = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.CommentTag)
                S_Genre = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.GenreTag)
                S_Track = DJStudio.TagsReader.FLAC_TextFrameGet(FLAC_TagFrame.TrackTag)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_MP4tag) Then
                S_Year = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Year)
                S_Artist = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Artist)
                S_Title = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Title)
                S_Album = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Album)
                S_AlbumArtist = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.AlbumArtist)
                S_Comment = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Comment)
                S_Genre = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Genre)
                S_Track = DJStudio.TagsReader.MP4_TextFrameGet(enumMp4Frames.Track)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_OggCommentTags) Then
                S_Year = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Year)
                S_Track = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Track)
                S_Artist = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Artist)
                S_Title = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Title)
                S_Album = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Album)
                S_Comment = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Comments)
                S_Genre = DJStudio.TagsReader.OGG_TextFrameGet(enumOggFrames.Genre)
            ElseIf (SoundInfo And enumTagAvailable.AudioDjStudio_WmaTag) Then
                S_Year = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaYear)
                S_Artist = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaArtist)
                S_Title = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaTitle)
                S_Album = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaAlbum)
                S_Comment = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaDescription)
                S_Genre = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaGenre)
                S_Track = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaTrack)
                ' When the WMA track frame comes back empty, a second read is tried before the
                ' track is left blank.
                If S_Track = "" Then
                    S_Track = DJStudio.TagsReader.WMA_TextFrameGet("")
                End If
            End If

            ' A missing or whitespace-only title falls back to the file name without its
            ' extension, so the row text is never blank for a tagged-but-untitled file.
            If Trim(S_Title) = "" Then
                S_Title = Path.GetFileNameWithoutExtension(S_FileName)
            End If

            ' The two ID3V2_Genres markers are removed first, then the remaining text is looked up
            ' in Dictionary_ID3Genre; the genre is replaced only on an exact key match and
            ' otherwise kept as read.
            If S_Genre <> "" Then
                S_Genre = Replace(S_Genre, ID3V2_Genres.Album_Artist, "")
                S_Genre = Replace(S_Genre, ID3V2_Genres.AlbumArtist, "")
                Genre_Name = ""
                If Dictionary_ID3Genre.TryGetValue(S_Genre, Genre_Name) = True Then
                    S_Genre = Genre_Name
                End If
            End If

            ' The array order must match the column order: element 0 becomes the item text and
            ' element n fills subitem n, so adding or moving a column means changing this order
            ' too.
            SoundTagsInfo = {S_Title, S_Artist, S_Album, S_AlbumArtist, S_Comment, S_Genre, S_Duration, S_Year, S_Track, S_Extension, S_Name, S_Folder, S_Type, S_Size, S_Date, SoundOutputGenre, S_Input_Output, S_Duration_MS_Formated, S_Duration_MS}

            Dim X As New ListViewItem(SoundTagsInfo, LB_Value)

            PlaylistView.Items(Index).Text = S_Title

            ' The column count is taken from row 0, so every row must have at least that many
            ' subitems, and the array must hold at least that many elements plus one; otherwise
            ' the indexing throws and the catch block logs it.
            Index_ColumnCount = PlaylistView.Items(0).SubItems.Count - 1

            For LoopCounter = 1 To Index_ColumnCount
                PlaylistView.Items(Index).SubItems(LoopCounter).Text = SoundTagsInfo(LoopCounter)
            Next

            AllowToAddFile = True

        Catch ex As Exception

            ' The log line carries the exception message and the current number of playlist rows;
            ' the row is left with whatever columns were written before the failure.
            LogsForm_Add(ex.Message + " Cannot add line to PlayList: " + PlaylistView.Items.Count.ToString)

            AllowToAddFile = True
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' A non-blank FileName is loaded directly with no dialog and without touching AllowToAddFile.
    ''' A blank one opens a dialog starting in the last used folder, and a confirmed choice is
    ''' appended to the current playlist.
    ''' </summary>
    Private Sub PlayListView_OpenPlaylist(ByVal FileName As String)

        Dim fileFrm As OpenFileDialog

        Try

            If Trim(FileName) <> "" Then
                ' Append mode adds the file's entries after those already in the playlist. Any
                ' result other than ERR_NOERROR is shown as a corrupt-file error naming the file.
                If DJStudio.PlayListLoad(4, FileName, enumPlayListModes.PLAYLIST_MODE_APPEND) <> enumErrorCodes.ERR_NOERROR Then
                    MyMessageBox(Me, FileName & "" & My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_UnableToLoadPlaylistFileMayBeCorrupt, My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_Error, MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)
                End If
                Exit Sub
            Else
                fileFrm = New OpenFileDialog
                fileFrm.Multiselect = False
                fileFrm.Title = My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_OpenPlaylist
                AllowToAddFile = False

                ' The folder remembered from the last successful open is used only while it still
                ' exists; otherwise the dialog starts in the user's Music folder.
                If My.Computer.FileSystem.DirectoryExists(My.Settings.History_PlayList_OpenFile) Then
                    fileFrm.InitialDirectory = My.Settings.History_PlayList_OpenFile
                Else
                    fileFrm.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic)
                End If

                ' The first filter lists .m3u and .pls files together, and the second shows every
                ' file; FilterIndex 1 makes the playlist filter the default.
                fileFrm.Filter = My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_PlaylistFormats & "|*.m3u;*.pls|" & My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_AllFiles & "|*.*"
                fileFrm.FilterIndex = 1
                fileFrm.FileName = ""
                fileFrm.CheckFileExists = True
                fileFrm.ShowReadOnly = False
                fileFrm.CheckPathExists = True
                fileFrm.RestoreDirectory = True

                If fileFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The folder is saved before loading, so it is remembered even if loading then
                    ' fails.
                    My.Settings.History_PlayList_OpenFile = Path.GetDirectoryName(fileFrm.FileName)

                    If DJStudio.PlayListLoad(4, fileFrm.FileName, enumPlayListModes.PLAYLIST_MODE_APPEND) <> enumErrorCodes.ERR_NOERROR Then
                        MyMessageBox(Me, fileFrm.FileName & "" & My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_UnableToLoadPlaylistFileMayBeCorrupt, My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_Error, MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)
                    End If

                End If
                ' Dispose runs whether the dialog was confirmed or cancelled; an exception before
                ' this line skips it and goes straight to the catch block.
                fileFrm.Dispose()

                AllowToAddFile = True

            End If

        Catch Ex As Exception
            LogsForm_Add(Ex.Message + " at : PlayListView_OpenPlaylist")
            ' Resetting the flag here keeps file adding enabled after a failed dialog or load,
            ' because the normal reset line is skipped when an exception is thrown.
            AllowToAddFile = True
        End Try

    End Sub

End Class
