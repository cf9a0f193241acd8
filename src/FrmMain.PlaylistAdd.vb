' Adds one audio file to the playlist view as a row of text columns. Metadata comes from the
' DJStudio tag reader: one analysis call reports which tag formats the file carries, and then the
' first matching format in a fixed priority order supplies title, artist, album and the other
' fields. File-system facts such as folder, name, size and date come from FileInfo and Path. After
' the row is added, the item and time totals are refreshed. The AllowToAddFile flag is cleared
' while the add runs and set again at the end or when an exception is caught.
Imports System.IO
Imports AudioDjStudio
Imports AudioSoundEditorF4
Imports AudioSoundRecorderF4
Imports System.Media
Imports Equalizer_DJ
Imports Microsoft.VisualBasic.Devices
Imports Analyzer

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes a full file path and appends a row to PlaylistView, with the path also stored in the
    ''' item's Tag. Exceptions are caught below, so a file that fails anywhere in this method is
    ''' skipped with no row added and no message.
    ''' </summary>
    Private Sub PlayListView_Add(ByVal FileName As String)
        Try

            ' Both conditions are evaluated because of And, and the row is built only for a
            ' non-empty path to an existing file.
            If FileName <> "" And My.Computer.FileSystem.FileExists(FileName) Then

                ' Stays False during the add; the normal path and the Catch block both set it back
                ' to True.
                AllowToAddFile = False

                Dim PathInfo As New IO.FileInfo(FileName)

                Dim Title As String = ""
                Dim Artist As String = ""
                Dim Album As String = ""
                Dim Design As String = ""
                Dim Comment As String = ""
                Dim Genre As String = ""
                Dim Length As String = ""
                Dim Year As String = ""
                Dim Track As String = ""
                Dim FilePath As String = Path.GetDirectoryName(FileName)
                ' The full path has its directory and then its extension removed by text
                ' replacement, so "C:\Music\song.mp3" becomes "\song.mp3" and then "\song",
                ' keeping the leading separator.
                Dim FileTitleNoExt As String = Replace(Replace(FileName, Path.GetDirectoryName(FileName), ""), Path.GetExtension(FileName), "")
                Dim FileTitle As String = PathInfo.Name
                Dim FileExtension As String = Replace(UCase(PathInfo.Extension), ".", "")
                Dim FileSize As String = RoundObjectSize(BytesConvert(My.Computer.FileSystem.GetFileInfo(FileName).Length))
                ' The date part of the last write time, converted to text.
                Dim FileDate As String = CStr(PathInfo.LastWriteTime.Date)
                Dim BitRate As String = ""
                Dim Available As String = My.Resources.GlobalString.FrmMain_PlayListView_Add_Yes
                If Not PathInfo.Exists Then
                    Available = My.Resources.GlobalString.FrmMain_PlayListView_Add_No
                Else
                    Available = My.Resources.GlobalString.FrmMain_PlayListView_Add_Yes
                End If

                Dim FileType As String = ""
                Dim IconIndex As Integer = 0

                If IsNothing(Path.GetExtension(FileName)) Then Exit Sub

                ' On a miss, TryGetValue leaves FileType at the dictionary's default value.
                Dictionary_Input_Format.TryGetValue(Replace(UCase(Path.GetExtension(FileName)), ".", ""), FileType)
                If FileType = "" Then
                    IconIndex = 0
                ElseIf FileType = "" Then
                    IconIndex = 1
                End If

                'Analyze Whole File at once
                Dim FileDuration_ms As String = ""
                ' The tag getters below take no file name, so they read from the analysis done by
                ' this call, and it must run first. The returned value is a bit set tested one
                ' flag at a time below.
                Dim TagsAvailable As enumTagAvailable = DJStudio.TagsReader.ALL_AnalyzeSoundFile(FileName)
                FileDuration_ms = CStr(DJStudio.GetSoundFileDuration(FileName))

                ' 3600000 ms is one hour. A 4-minute track (240000 ms) takes the first form, while
                ' anything of an hour or more passes True as the second argument.
                If DJStudio.GetSoundFileDuration(FileName) < 3600000 Then
                    Length = DJStudio.FromMsToFormattedTime(DJStudio.GetSoundFileDuration(FileName), False, False, "", ".", 0)
                Else
                    Length = DJStudio.FromMsToFormattedTime(DJStudio.GetSoundFileDuration(FileName), True, False, "", ".", 0)
                End If

                ' The ElseIf chain means only the first format present is read. A file carrying
                ' both ID3V2 and ID3V1 gets its fields from ID3V2 alone, and fields a format
                ' leaves unset stay empty.
                If (TagsAvailable And 2) <> 0 Then          'ID3V2
                    Year = DJStudio.TagsReader.ID3V2_TextFrameGet("TYER")
                    Track = DJStudio.TagsReader.ID3V2_TextFrameGet("TRCK")
                    Artist = DJStudio.TagsReader.ID3V2_TextFrameGet("TPE1")
                    Title = DJStudio.TagsReader.ID3V2_TextFrameGet("TIT2")
                    Album = DJStudio.TagsReader.ID3V2_TextFrameGet("TALB")
                    Genre = DJStudio.TagsReader.ID3V2_TextFrameGet("TCON")
                    Design = DJStudio.TagsReader.ID3V2_TextFrameGet("TIT1")

                ElseIf (TagsAvailable And 1) <> 0 Then      'ID3V1
                    Year = DJStudio.TagsReader.ID3V1_FieldGet(CType(3, enumTagFields))
                    Track = DJStudio.TagsReader.ID3V1_FieldGet(CType(5, enumTagFields))
                    Artist = DJStudio.TagsReader.ID3V1_FieldGet(CType(1, enumTagFields))
                    Title = DJStudio.TagsReader.ID3V1_FieldGet(CType(0, enumTagFields))
                    Album = DJStudio.TagsReader.ID3V1_FieldGet(CType(2, enumTagFields))
                    Genre = DJStudio.TagsReader.ID3V1_FieldGet(CType(7, enumTagFields))
                    Comment = DJStudio.TagsReader.ID3V1_FieldGet(CType(4, enumTagFields))
                    Design = DJStudio.TagsReader.ID3V1_FieldGet(CType(8, enumTagFields))

                ElseIf (TagsAvailable And 64) <> 0 Then     'APE
                    Year = DJStudio.TagsReader.APE_TextFieldGet(CType(3, enumTagFields))
                    Track = DJStudio.TagsReader.APE_TextFieldGet(CType(5, enumTagFields))
                    Artist = DJStudio.TagsReader.APE_TextFieldGet(CType(1, enumTagFields))
                    Title = DJStudio.TagsReader.APE_TextFieldGet(CType(0, enumTagFields))
                    Album = DJStudio.TagsReader.APE_TextFieldGet(CType(2, enumTagFields))
                    Genre = DJStudio.TagsReader.APE_TextFieldGet(CType(7, enumTagFields))
                    Comment = DJStudio.TagsReader.APE_TextFieldGet(CType(4, enumTagFields))
                    Design = DJStudio.TagsReader.APE_TextFieldGet(CType(8, enumTagFields))

                ElseIf (TagsAvailable And 256) <> 0 Then    'FLAC
                    Year = DJStudio.TagsReader.FLAC_TextFrameGet("DATE")
                    Track = DJStudio.TagsReader.FLAC_TextFrameGet("")
                    Artist = DJStudio.TagsReader.FLAC_TextFrameGet("ARTIST")
                    Title = DJStudio.TagsReader.FLAC_TextFrameGet("TITLE")
                    Album = DJStudio.TagsReader.FLAC_TextFrameGet("ALBUM")
                    Genre = DJStudio.TagsReader.FLAC_TextFrameGet("GENRE")
                    Comment = DJStudio.TagsReader.FLAC_TextFrameGet("COMMENT")

                ElseIf (TagsAvailable And 32) <> 0 Then     'MP4
                    Year = DJStudio.TagsReader.MP4_TextFrameGet(CType(13, enumMp4Frames))
                    Track = DJStudio.TagsReader.MP4_TextFrameGet(CType(32, enumMp4Frames))
                    Artist = DJStudio.TagsReader.MP4_TextFrameGet(CType(1, enumMp4Frames))
                    Title = DJStudio.TagsReader.MP4_TextFrameGet(CType(22, enumMp4Frames))
                    Album = DJStudio.TagsReader.MP4_TextFrameGet(CType(0, enumMp4Frames))
                    Genre = DJStudio.TagsReader.MP4_TextFrameGet(CType(31, enumMp4Frames))
                    Comment = DJStudio.TagsReader.MP4_TextFrameGet(CType(8, enumMp4Frames))
                    Design = DJStudio.TagsReader.MP4_TextFrameGet(CType(9, enumMp4Frames))

                ElseIf (TagsAvailable And 8) <> 0 Then      'OGG
                    Year = DJStudio.TagsReader.OGG_TextFrameGet(CType(5, enumOggFrames))
                    Track = DJStudio.TagsReader.OGG_TextFrameGet(CType(14, enumOggFrames))
                    Artist = DJStudio.TagsReader.OGG_TextFrameGet(CType(1, enumOggFrames))
                    Title = DJStudio.TagsReader.OGG_TextFrameGet(CType(13, enumOggFrames))
                    Album = DJStudio.TagsReader.OGG_TextFrameGet(CType(0, enumOggFrames))
                    Genre = DJStudio.TagsReader.OGG_TextFrameGet(CType(7, enumOggFrames))
                    Comment = DJStudio.TagsReader.OGG_TextFrameGet(CType(2, enumOggFrames))

                ElseIf (TagsAvailable And 16) <> 0 Then     'WMA
                    ' For WMA the track has a second lookup when the first one returns empty.
                    Year = DJStudio.TagsReader.WMA_TextFrameGet(AudioDjStudio.WMATags.WMAYear_Tag)
                    Track = DJStudio.TagsReader.WMA_TextFrameGet(WMA_TagFrame.AudioDjStudio_WmaTrack)
                    If Track = "" Then
                        Track = DJStudio.TagsReader.WMA_TextFrameGet("")
                    End If
                    Artist = DJStudio.TagsReader.WMA_TextFrameGet(AudioDjStudio.WMATags.WMAArtist_Tag)
                    Title = DJStudio.TagsReader.WMA_TextFrameGet(AudioDjStudio.WMATags.WMA_Item_Tag)
                    Album = DJStudio.TagsReader.WMA_TextFrameGet(AudioDjStudio.WMATags.WMAalbum_Tag)
                    Genre = DJStudio.TagsReader.WMA_TextFrameGet(AudioDjStudio.WMATags.WMAGenre_Tag)
                    Comment = DJStudio.TagsReader.WMA_TextFrameGet("")
                End If

                ' Trim makes a whitespace-only title count as missing, so the file name without
                ' extension is shown instead.
                If Trim(Title) = "" Then
                    Title = Path.GetFileNameWithoutExtension(FileName)
                End If

                If Genre <> "" Then
                    Genre = Replace(Genre, "", "")
                    Genre = Replace(Genre, "", "")
                    Dim GenreName As String = ""
                    ' A genre found as a key in Dictionary_ID3Genre is replaced by its mapped
                    ' name; otherwise the text is kept as read.
                    If Dictionary_ID3Genre.TryGetValue(Genre, GenreName) Then
                        Genre = GenreName
                    End If
                End If

                ' The array order fixes each value's column position in the ListViewItem, so it
                ' must stay aligned with the view's columns. BitRate is always empty here, and the
                ' raw duration in milliseconds is the last column.
                Dim row As String() = New String() {Title, Artist, Album, Design, Comment, Genre, Length, Year, Track, FilePath, FileTitleNoExt, FileTitle, FileExtension, FileSize, FileDate, Available, FileType, BitRate, FileDuration_ms}

                Dim item = New ListViewItem(row, IconIndex)
                ' The Tag keeps the full original path, while the visible columns hold the pieces
                ' derived above.
                Me.PlaylistView.Items.Add(item).Tag = FileName

                ' The totals are refreshed only after the new item is in the list, so they include
                ' it.
                PlayListView_ShowTotalItems()
                PlayListView_ShowTotalTimes()
                AllowToAddFile = True

            End If

        Catch ex As Exception
            ' Restores the flag on failure so later adds are not blocked; the partial row is never
            ' added.
            AllowToAddFile = True
        End Try
    End Sub

End Class
