' Handles clicks on the deck waveforms and on the player and playlist buttons of the main form. A
' mouse release on a waveform is turned from a pixel column into a millisecond position. The deck
' is moved to that position, and the full waveform is redrawn with the new cursor pixel, which is
' stored in m_nCurrentPosInPixels. Cover art for decks 0 and 1 is read from the tag family the
' loaded file reports and shown in that deck's picture box. One click handler dispatches on the
' sender's Name to play, pause, stop, sync, edit playlists, load decks or edit tags, using each
' Pause button's Tag as shared deck state, and afterwards switches auto-mix off unless its Tag
' says it is on.
Partial Public Class FrmMain
    Inherits Form

#Region "Scrolling & Full Waveform"

    ''' <summary>
    ''' Indexes 0 and 1 use their scrolling box width as the pixel span of the click. Index 4 has no
    ''' scrolling box, so its full-wave box width is used instead. Any other index leaves both boxes
    ''' Nothing, so reading the width throws and the outer Catch logs the error.
    ''' </summary>
    Private Sub ManageMouseUpOnFull(nPlayerIndex As Short, e As MouseEventArgs)

        Dim PictureBox_ScrollingWave As PictureBox
        Dim PictureBox_FullWave As PictureBox
        Dim ScrollingWave_MaxWidth As Integer
        Dim ScrollingWave_Interval As Single

        Dim dblPos As Double = 0.0
        Dim enDisplayMode As AudioDjStudio.enumScaleUnits

        Try

            Dim FullWave_Interval As Single

            ' The current scale unit is saved so that it can be restored on every exit path,
            ' including the outer Catch, because the position arithmetic below assumes
            ' milliseconds.
            enDisplayMode = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = AudioDjStudio.enumScaleUnits.SCALE_MILLISECONDS '<<< Temporarily set so that the position has the right value

            PictureBox_ScrollingWave = Nothing
            PictureBox_FullWave = Nothing

            Select Case nPlayerIndex
                Case 0
                    PictureBox_ScrollingWave = PictureBox_ScrollingWave_PLAYER1
                    PictureBox_FullWave = PictureBox_FullWave_PLAYER1
                Case 1
                    PictureBox_ScrollingWave = PictureBox_ScrollingWave_PLAYER2
                    PictureBox_FullWave = PictureBox_FullWave_PLAYER2
                Case 4
                    PictureBox_FullWave = PictureBox_FullWave_PLAYER_MONITOR
            End Select

            If nPlayerIndex <> 4 Then
                ScrollingWave_MaxWidth = PictureBox_ScrollingWave.Width
            Else
                ScrollingWave_MaxWidth = PictureBox_FullWave.Width
            End If

            Dim dblPosEX As Integer

            ' Files whose format string is exactly "FILE_FORMAT_A" are positioned through
            ' DisplayVideoPlayer; every other file goes through the SeekSound path below.
            If Loaded_File_Format(nPlayerIndex) = "FILE_FORMAT_A" Then

                ' The value placed in dblPos is divided by the box width on the next step, so it
                ' acts as the number of milliseconds that the whole width represents.
                DJStudio.DisplayVideoPlayer.GetNewPos(nPlayerIndex, dblPos, False)

                '<<<<<<<<<<<<<  Interval in milliseconds for each pixel
                ScrollingWave_Interval = CSng(dblPos) / ScrollingWave_MaxWidth

                ' For example, a 300000 ms span across a 600-pixel box gives 500 ms per pixel, so
                ' a click at x = 120 targets 60000 ms. Fix truncates any fraction toward zero.
                dblPosEX = CInt(Fix(e.X * ScrollingWave_Interval))        'Position in MilliSeconds  (click location pixels * Interval)
                Try
                    ' While the deck is playing, it is paused around the position change and then
                    ' resumed; otherwise the position is simply set. A failure here is swallowed
                    ' so the cursor redraw below still runs.
                    If DJStudio.GetPlayerStatus(nPlayerIndex) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                        DJStudio.DisplayVideoPlayer.SetPause(nPlayerIndex)
                        DJStudio.DisplayVideoPlayer.SetNewPos(nPlayerIndex, CUInt(dblPosEX))
                        DJStudio.DisplayVideoPlayer.SetResume(nPlayerIndex)
                    Else
                        DJStudio.DisplayVideoPlayer.SetNewPos(nPlayerIndex, CUInt(dblPosEX))
                    End If

                Catch ex As Exception

                End Try

                ' dblPos is read again after the move, and the full-wave interval uses the full
                ' box width, which can differ from the scrolling box width used to map the click.
                DJStudio.DisplayVideoPlayer.GetNewPos(nPlayerIndex, dblPos, False)

                ' Floating division gives milliseconds per pixel, e.g. 240000 / 600 = 400.
                FullWave_Interval = CSng(dblPos / PictureBox_FullWave.Width)
                ' For example, a current position of 60000 ms at 400 ms per pixel gives cursor
                ' pixel 150. The value is cached per deck before DrawWaveformFull draws with it.
                m_nCurrentPosInPixels(nPlayerIndex) = CInt(Fix(DJStudio.GetCurrentPos(nPlayerIndex) / FullWave_Interval)) ' Position Full in pixels (take the new position in milliseconds / Interval pixels

                DrawWaveformFull(nPlayerIndex, PictureBox_FullWave, m_nCurrentPosInPixels(nPlayerIndex))

                DJStudio.ScaleUnits = enDisplayMode

            Else

                ' The duration from SoundDurationGet serves as the millisecond span of the box
                ' width, just as dblPos does in the other branch.
                DJStudio.SoundDurationGet(nPlayerIndex, dblPos, True)

                '<<<<<<<<<<<<<  Interval in milliseconds for each pixel
                ScrollingWave_Interval = CSng(dblPos) / ScrollingWave_MaxWidth

                dblPosEX = CInt(Fix(e.X * ScrollingWave_Interval))        'Position in MilliSeconds  (click location pixels * Interval)
                Try
                    ' A SeekSound error is ignored, so the cursor is still recomputed from
                    ' whatever position the deck then reports.
                    DJStudio.SeekSound(nPlayerIndex, CUInt(dblPosEX))
                Catch ex As Exception

                End Try

                DJStudio.SoundDurationGet(nPlayerIndex, dblPos, True)

                FullWave_Interval = CSng(dblPos / PictureBox_FullWave.Width)
                m_nCurrentPosInPixels(nPlayerIndex) = CInt(Fix(DJStudio.GetCurrentPos(nPlayerIndex) / FullWave_Interval)) ' Position Full in pixels (take the new position in milliseconds / Interval pixels

                DrawWaveformFull(nPlayerIndex, PictureBox_FullWave, m_nCurrentPosInPixels(nPlayerIndex))

                DJStudio.ScaleUnits = enDisplayMode

            End If

        Catch ex As Exception
            ' If any step throws, the saved scale unit is restored before the message is logged,
            ' just as both branches restore it when they end normally.
            DJStudio.ScaleUnits = enDisplayMode
            LogsForm_Add(ex.Message)

        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Only decks 0 and 1 have cover boxes, so other indexes return before anything changes. The
    ''' cover is cleared first, so a file with no tags or no picture leaves the box empty. Every
    ''' exception is swallowed.
    ''' </summary>
    Private Sub CheckPictureAvailability(nPlayerIndex As Integer)
        Dim enTagAvailable As AudioDjStudio.enumTagAvailable
        Dim PictureBox_Cover As PictureBox
        Dim Width As Integer
        Dim Height As Integer
        Dim Left As Integer
        Dim Top As Integer
        Dim Bitmap As IntPtr
        Try

            PictureBox_Cover = Nothing

            Select Case nPlayerIndex
                Case 0
                    PictureBox_Cover = PictureBox_Cover_PLAYER1
                Case 1
                    PictureBox_Cover = PictureBox_Cover_PLAYER2
                Case Else
                    Return
            End Select

            PictureBox_Cover.Image = Nothing

            enTagAvailable = DJStudio.TagsReader.GetFileAvailableTags(CShort(nPlayerIndex))

            ' A zero tag mask means the file reports no tags, so the cleared cover is left as it
            ' is.
            If enTagAvailable = 0 Then
                Return
            End If

            ' Width and Height start at the cover box size, and Left and Top start at zero, before
            ' they are passed to a picture-frame getter along with the bitmap handle.
            Width = PictureBox_Cover.Width
            Height = PictureBox_Cover.Height
            Left = 0
            Top = 0
            Bitmap = IntPtr.Zero

            ' The tag bits are tested in a fixed order (2, 16, 32, then 256) in an ElseIf chain,
            ' so only the first matching family is read even when several are present. In that
            ' family only picture 0 is shown, and nothing is shown if its frame count is zero.
            If (enTagAvailable And 2) <> 0 Then
                If DJStudio.TagsReader.ID3V2_FrameCountGet("PICTURE_FRAME") > 0 Then
                    DJStudio.TagsReader.ID3V2_PictureFrameBitmapGet(0, Bitmap, Left, Top, Width, Height)
                    ' Image.FromHbitmap builds a managed image from the GDI bitmap handle that the
                    ' getter placed in Bitmap.
                    PictureBox_Cover.Image = Image.FromHbitmap(Bitmap)
                End If

            ElseIf (enTagAvailable And 16) <> 0 Then
                If DJStudio.TagsReader.WMA_PictureFrameCountGet() > 0 Then
                    DJStudio.TagsReader.WMA_PictureFrameBitmapGet(0, Bitmap, Left, Top, Width, Height)
                    PictureBox_Cover.Image = Image.FromHbitmap(Bitmap)
                End If

            ElseIf (enTagAvailable And 32) <> 0 Then
                If DJStudio.TagsReader.MP4_PictureFrameCountGet() > 0 Then
                    DJStudio.TagsReader.MP4_PictureFrameBitmapGet(0, Bitmap, Left, Top, Width, Height)
                    PictureBox_Cover.Image = Image.FromHbitmap(Bitmap)
                End If

            ElseIf (enTagAvailable And 256) <> 0 Then
                If DJStudio.TagsReader.FLAC_PictureFrameCountGet() > 0 Then
                    DJStudio.TagsReader.FLAC_PictureFrameBitmapGet(0, Bitmap, Left, Top, Width, Height)
                    PictureBox_Cover.Image = Image.FromHbitmap(Bitmap)
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every listed button, and the branch is chosen by comparing sender.Name
    ''' with string literals. A sender whose Name matches no Case runs only the auto-mix check at
    ''' the end. Any uncaught exception is logged with the sender's name and shown in a message box.
    ''' </summary>
    Private Sub Button_Players_Click(sender As Object, e As EventArgs) Handles Button_Play_PLAYER1.Click, Button_Play_PLAYER2.Click, Button_Pause_PLAYER1.Click, Button_Pause_PLAYER2.Click, Button_Sync_PLAYER1.Click, Button_Sync_PLAYER2.Click, Button_Add_Playlist.Click, Button_Remove_Playlist.Click, Button_RemoveAll_Playlist.Click, Button_OpenPlaylist_Playlist.Click, Button_SavePlaylist_Playlist.Click, Button_LoadOnDeckA.Click, Button_LoadOnDeckB.Click, Button_Tag_Playlist.Click
        Dim sButton As Object
        Try

            sButton = sender.Name

            Select Case sButton

                Case "BUTTON_STOP_PLAYER1"
                    ' The Pause button's Tag holds the deck state: a deck that is not paused is
                    ' paused, a paused one is stopped.
                    If Button_Pause_PLAYER1.Tag <> "TAG_STATE_C" Then
                        Player(0, PlayerFunctions.Pause, "", False)
                        Button_Pause_PLAYER1.Tag = "TAG_STATE_C"
                    Else
                        Player(0, PlayerFunctions.StopPlayer, "", False)
                        Button_Pause_PLAYER1.Tag = "TAG_STATE_A"
                    End If

                ' Deck 1 follows the same two-step pattern, with "TAG_STATE_D" as its paused
                ' marker and "TAG_STATE_B" set after a stop.
                Case "BUTTON_STOP_PLAYER2"
                    If Button_Pause_PLAYER2.Tag <> "TAG_STATE_D" Then
                        Player(1, PlayerFunctions.Pause, "", False)
                        Button_Pause_PLAYER2.Tag = "TAG_STATE_D"
                    Else
                        Player(1, PlayerFunctions.StopPlayer, "", False)
                        Button_Pause_PLAYER2.Tag = "TAG_STATE_B"
                    End If

                ' Play starts deck 0 unless the Pause Tag shows "TAG_STATE_C". In that case the
                ' deck resumes instead and the Tag is moved to "TAG_STATE_B", so the next press
                ' plays rather than resumes.
                Case "BUTTON_PLAY_PLAYER1"
                    If Button_Pause_PLAYER1.Tag <> "TAG_STATE_C" Then
                        Player(0, PlayerFunctions.Play, "", False)
                    Else
                        Player(0, PlayerFunctions.PauseResume, "", False)
                        Button_Pause_PLAYER1.Tag = "TAG_STATE_B"
                    End If

                Case "BUTTON_PLAY_PLAYER2"
                    If Button_Pause_PLAYER2.Tag <> "TAG_STATE_D" Then
                        Player(1, PlayerFunctions.Play, "", False)
                    Else
                        Player(1, PlayerFunctions.PauseResume, "", False)
                        Button_Pause_PLAYER2.Tag = "TAG_STATE_A"
                    End If

                Case "BUTTON_NEXT_PLAYLIST"
                    PlayListView_Open("")      ' If Empty string, leave to "" empty string
                    PlaylistView.Select()
                    ' After the open, focus moves to the playlist, and if there are rows but none
                    ' is selected, the first row is selected so that later load and tag actions
                    ' find a SelectedItems(0).
                    If PlaylistView.Items.Count > 0 And PlaylistView.SelectedItems.Count = 0 Then
                        PlaylistView.Items(0).Selected = True
                    End If

                Case "UP1"
                    ' PlayListView_Remove is called with -1. The remove-all branch below runs only
                    ' when the list has at least one row.
                    PlayListView_Remove(-1)

                Case "DOWN1"
                    If PlaylistView.Items.Count > 0 Then
                        PlayListView_RemoveAll(True)
                    End If

                Case "PLAYER1"
                    SyncPlayer(0)

                Case "PLAYER2"
                    SyncPlayer(1)

                Case "BUTTON_LOAD_PLAYER1"
                    PlayListView_OpenPlaylist("")      ' If Empty string, leave to "" empty string
                    PlaylistView.Select()
                    If PlaylistView.Items.Count > 0 And PlaylistView.SelectedItems.Count = 0 Then
                        PlaylistView.Items(0).Selected = True
                    End If

                Case "BUTTON_LOAD_PLAYER2"
                    PlayListView_SavePlaylist("", AudioDjStudio.enumPlayListFormats.PLAYLIST_FORMAT_M3U)      ' If Empty string, leave to "" empty string

                ' If no row is selected, the first row is selected. The selected row's Tag is then
                ' used as the file path to load on deck 0, and the deck-0 icon is shown on that
                ' row. Errors here are swallowed, so the auto-mix check still runs.
                Case "BUTTON_FORWARD_PLAYER1"
                    Try
                        If PlaylistView.Items.Count > 0 Then
                            If PlaylistView.SelectedItems.Count = 0 Then
                                PlaylistView.Items(0).Selected = True
                            End If

                            Dim sPath As String = CStr(PlaylistView.SelectedItems(0).Tag)

                            Player(0, PlayerFunctions.Load, sPath, False)

                            Playlist_ShowPlayerIcon(PlaylistView.SelectedItems(0).Index, 0, False)

                            PlaylistView.Select()
                        End If

                    Catch ex As Exception

                    End Try

                ' Does the same for deck 1: it loads the selected row's Tag path on deck 1 and
                ' marks that row with the deck-1 icon.
                Case "BUTTON_FORWARD_PLAYER2"
                    Try
                        If PlaylistView.Items.Count > 0 Then
                            If PlaylistView.SelectedItems.Count = 0 Then
                                PlaylistView.Items(0).Selected = True
                            End If

                            Dim sPath As String
                            sPath = CStr(PlaylistView.SelectedItems(0).Tag)

                            Player(1, PlayerFunctions.Load, sPath, False)

                            Playlist_ShowPlayerIcon(PlaylistView.SelectedItems(0).Index, 1, False)

                            PlaylistView.Select()
                        End If

                    Catch ex As Exception

                    End Try

                Case "BUTTON_TAG"
                    If PlaylistView.Items.Count > 0 Then
                        If PlaylistView.SelectedItems.Count = 0 Then
                            PlaylistView.Items(0).Selected = True
                        End If

                        Dim s As String

                        s = CStr(PlaylistView.SelectedItems(0).Tag)

                        ' An empty Tag path opens no dialog. Otherwise FrmTag is shown modally,
                        ' with this form as its owner, and is disposed once it closes.
                        If s <> "" Then
                            Dim formTag As New FrmTag

                            formTag.m_FileName = s
                            formTag.Owner = Me
                            formTag.ShowDialog()
                            formTag.Dispose()
                        End If
                    End If

            End Select

            ' Auto-mix is turned off and its button restyled whenever the playlist is empty or the
            ' Tag is not exactly "AutoMixPlaylist is set to ON". Or evaluates both sides, and this
            ' check runs after every click handled here, including one with an unmatched Name.
            If PlaylistView.Items.Count = 0 Or Button_AutoMixPlaylist.Tag <> "AutoMixPlaylist is set to ON" Then
                Button_AutoMixPlaylist.Tag = "AutoMixPlaylist is set to OFF"
                Button_AutoMixPlaylist.BackColor = Color.FromArgb(255, 64, 64, 64)
                Button_AutoMixPlaylist.ForeColor = Color.White
                Playlist_AutoMix(False)
            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & " ; " & sender.Name & "#")

            MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)
        End Try
    End Sub

End Class
