' Runs a two-deck automatic playlist mix and builds the playlist view with its column and view
' menus. Playlist_AutoMix reads both decks' status and finds the rows marked for each deck by
' their ImageIndex. It moves those marks forward, then starts the first track, resumes a waiting
' deck, or loads the next row into the idle deck and crossfades to it. The AutoMixLoop flag,
' toggled by the loop button, decides whether reaching the last row wraps to the first row or
' turns automix off. PlayListView_SetupColumnMenu builds its menu from the columns that
' PlayListView_Setup adds, and PlayListView_Open passes each chosen file to PlayListView_Add.
Imports AudioDjStudio


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Declare Variables"

    'TRAINING MOTION IMAGE 

    ''AutoMix

#End Region

    ''' <summary>
    ''' Runs one automix step. With EnableMix False it only records that automix is off and returns.
    ''' Throughout, the crossfader's MinValue goes with deck 0 and its MaxValue with deck 1.
    ''' </summary>
    Private Sub Playlist_AutoMix(ByVal EnableMix As Boolean)
        Dim Player1Stus As AudioDjStudio.enumPlayerStatus, Player2Stus As AudioDjStudio.enumPlayerStatus
        Dim Player1Wave, Player2Wave As Boolean
        Dim Index_Player2 As Integer, Index_Player1 As Integer, i As Integer

        Try
            IsAutoMixON = EnableMix

            ' An empty playlist forces automix off, whatever EnableMix asked for.
            If PlaylistView.Items.Count = 0 Then
                'There is no items to play ( get out of here )
                IsAutoMixON = False
                Exit Sub
            End If

            If Not IsAutoMixON Then
                Exit Sub
            End If

            ' Deck index 0 is shown as player 1 and deck index 1 as player 2.
            Player1Stus = DJStudio.GetPlayerStatus(0)
            Player2Stus = DJStudio.GetPlayerStatus(1)
            ' An empty deck counts as stopped.
            If Player1Stus = AudioDjStudio.enumPlayerStatus.SOUND_NONE Then Player1Stus = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED
            If Player2Stus = AudioDjStudio.enumPlayerStatus.SOUND_NONE Then Player2Stus = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED

            ' A crossfade away from the playing deck happens only while that deck's wave pulse
            ' timer is enabled. Otherwise the fader is just held on that deck's side.
            Player1Wave = Timer_WavePulse_PLAYER1.Enabled
            Player2Wave = Timer_WavePulse_PLAYER2.Enabled

            'Find the items currently marked for each player
            Index_Player2 = -1
            Index_Player1 = -1
            ' ImageIndex 2 marks player 2's row and ImageIndex 3 marks player 1's row. If several
            ' rows carry the same icon, the last one wins. If no row carries it, the index stays
            ' -1, and the step below turns -1 into row 0.
            For i = 0 To PlaylistView.Items.Count - 1
                If PlaylistView.Items(i).ImageIndex = 2 Then
                    Index_Player2 = i
                End If
                If PlaylistView.Items(i).ImageIndex = 3 Then
                    Index_Player1 = i
                End If
            Next

            'Next item for player 2
            If Index_Player2 >= PlaylistView.Items.Count - 1 Then
                '' are we looping ?   
                If Not AutoMixLoop Then
                    ' Without looping, reaching the last row ends automix. The button is set back
                    ' to its Play text and colors, and Playlist_ShowPlayerIcon is called on row 0
                    ' with True for both decks before returning.
                    IsAutoMixON = False
                    Index_Player2 = 0
                    Button_AutoMixPlaylist.Text = My.Resources.GlobalString.FrmMain_Button_AutoMixPlaylist_Click_Play
                    Button_AutoMixPlaylist.Tag = "AutoMixPlaylist is set to OFF"
                    Button_AutoMixPlaylist.BackColor = Color.FromArgb(255, 64, 64, 64)
                    Button_AutoMixPlaylist.ForeColor = Color.White
                    Playlist_ShowPlayerIcon(0, 0, True)
                    Playlist_ShowPlayerIcon(0, 1, True)
                    Exit Sub
                Else
                    Index_Player2 = 0
                End If
            Else
                ' Example with 5 rows: a player 2 mark on row 4 meets 4 >= 4, so it wraps to row 0
                ' when looping. A mark on row 2 simply becomes row 3.
                Index_Player2 = Index_Player2 + 1
            End If

            'Next item for player 1
            If Index_Player1 < PlaylistView.Items.Count - 1 Then
                Index_Player1 = Index_Player1 + 1
            ElseIf AutoMixLoop Then
                'RESET TO FIRST PLAYLIST
                Index_Player1 = 0
            Else
                IsAutoMixON = False
                Index_Player1 = 0
                Button_AutoMixPlaylist.Text = My.Resources.GlobalString.FrmMain_Button_AutoMixPlaylist_Click_Play
                Button_AutoMixPlaylist.Tag = "AutoMixPlaylist is set to OFF"
                Button_AutoMixPlaylist.BackColor = Color.FromArgb(255, 64, 64, 64)
                Button_AutoMixPlaylist.ForeColor = Color.White
                Playlist_ShowPlayerIcon(0, 0, True)
                Playlist_ShowPlayerIcon(0, 1, True)
                Exit Sub
            End If

            ' If both decks report playing, only this deck 0 branch runs.
            If Player1Stus = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then

                If Not Player1Wave Then
                    TrackBar_CrossFade.Value = TrackBar_CrossFade.MinValue
                Else
                    ' The next player 2 row is loaded into deck 1. The loop that follows pumps
                    ' messages until deck 1 really reports playing, so the fade never starts
                    ' toward a silent deck.
                    Player(1, PlayerFunctions.Load, CStr(PlaylistView.Items(Index_Player2).Tag), True)
                    Playlist_ShowPlayerIcon(Index_Player2, 1, False)

                    Do
                        Application.DoEvents()
                    Loop While DJStudio.GetPlayerStatus(1) <> AudioDjStudio.enumPlayerStatus.SOUND_PLAYING

                    CrossFadeDirection = 1 'fade in to another player
                    ' The wait below ends only when Timer_CrossFade is disabled somewhere else.
                    ' Deck 0 is stopped only after that, so the outgoing track keeps playing
                    ' through the whole fade.
                    Timer_CrossFade.Enabled = True

                    Do
                        Application.DoEvents()
                    Loop While Timer_CrossFade.Enabled

                    Player(0, PlayerFunctions.StopPlayer, "", False)
                End If

            ElseIf Player2Stus = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then

                If Player2Wave Then
                    ' This mirrors the deck 0 branch: the next player 1 row goes into deck 0, the
                    ' fader moves toward it with CrossFadeDirection 0, and deck 1 is stopped once
                    ' the fade timer is off.
                    Player(0, PlayerFunctions.Load, CStr(PlaylistView.Items(Index_Player1).Tag), True)
                    Playlist_ShowPlayerIcon(Index_Player1, 0, False)

                    Do
                        Application.DoEvents()
                    Loop While DJStudio.GetPlayerStatus(0) <> AudioDjStudio.enumPlayerStatus.SOUND_PLAYING

                    CrossFadeDirection = 0 'fade in to another player
                    Timer_CrossFade.Enabled = True

                    Do
                        Application.DoEvents()
                    Loop While Timer_CrossFade.Enabled

                    Player(1, PlayerFunctions.StopPlayer, "", False)
                Else
                    TrackBar_CrossFade.Value = TrackBar_CrossFade.MaxValue
                End If

            ElseIf Player1Stus = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED And Player2Stus = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED Then

                ' Both decks are idle, as on a first start. The fader moves to deck 0 and player
                ' 1's next row is loaded there with False, unlike the True passed in the crossfade
                ' branches.
                TrackBar_CrossFade.Value = TrackBar_CrossFade.MinValue
                Player(0, PlayerFunctions.Load, CStr(PlaylistView.Items(Index_Player1).Tag), False)
                Playlist_ShowPlayerIcon(Index_Player1, 0, False)

            ElseIf Player1Stus <> AudioDjStudio.enumPlayerStatus.SOUND_STOPPED Then

                ' This runs when deck 0 is neither playing nor stopped. The track already on deck
                ' 0 is resumed instead of loading a new row.
                TrackBar_CrossFade.Value = TrackBar_CrossFade.MinValue
                Player(0, PlayerFunctions.Play, "", False)
                Playlist_ShowPlayerIcon(Index_Player1, 0, False)

            ElseIf Player2Stus <> AudioDjStudio.enumPlayerStatus.SOUND_STOPPED Then

                ' The same applies to deck 1, reached only when deck 0 is stopped.
                TrackBar_CrossFade.Value = TrackBar_CrossFade.MaxValue
                Player(1, PlayerFunctions.Play, "", False)
                Playlist_ShowPlayerIcon(Index_Player2, 1, False)

            End If

        Catch ex As Exception
            ' On any failure the error is logged, and the flag and row marks stay as they were at
            ' that point.
            LogsForm_Add(ex.ToString & My.Resources.FrmMain_Button_AutoMixPlaylist_Click_Playlist_AutoMix_Playlist_AutoMix)
        End Try
    End Sub

    ''' <summary>
    ''' Flips AutoMixLoop, which Playlist_AutoMix checks when a deck's row reaches the end of the
    ''' list. The image and tooltip follow the new state.
    ''' </summary>
    Private Sub Button_AutoMix_Loop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_AutoMix_Loop.Click
        If AutoMixLoop = False Then 'Enable Loop
            Button_AutoMix_Loop.Image = My.Resources.Resources.automix_loop_on
            AutoMixLoop = True

            ToolTip_Main.SetToolTip(Button_AutoMix_Loop, My.Resources.GlobalString.FrmMain_Button_AutoMix_Loop_Click_RepeatOn)
            ' The button image is rescaled right after each swap because the image has just been
            ' replaced.
            AdjustDpiScale.AdjustButtonImageDpiScale(Button_AutoMix_Loop)

        Else 'Disable Loop
            Button_AutoMix_Loop.Image = My.Resources.Resources.automix_loop_off
            AutoMixLoop = False
            ToolTip_Main.SetToolTip(Button_AutoMix_Loop, My.Resources.GlobalString.FrmMain_Button_AutoMix_Loop_Click_RepeatOff)
            AdjustDpiScale.AdjustButtonImageDpiScale(Button_AutoMix_Loop)

        End If


    End Sub


#Region "Play List View"

#Region "List 1"


    ''' <summary>
    ''' Adds 19 columns in a fixed order. PlayListView_SetupColumnMenu depends on Title being first
    ''' and Duration being last.
    ''' </summary>
    Private Sub PlayListView_Setup()
        Try
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Title, 200)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Artist, 120, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Album, 100, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Composer, 100, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Comment, 100, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Genre, 100, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Length, 80, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Year, 70, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Track, 70, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Drive, 70, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_FilePath, 150, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_FileName, 100, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_FileType, 70, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_FileSize, 100, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_FileDate, 100, HorizontalAlignment.Left)

            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Exists, 70, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Type, 70, HorizontalAlignment.Left)
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_LoadedOn, 70, HorizontalAlignment.Left)

            ' Duration comes last with width 0, so it stays out of view, and the column menu skips
            ' it.
            PlaylistView.Columns.Add(My.Resources.GlobalString.PlayList_Duration, 0, HorizontalAlignment.Left) ' <- DURATION (HIDDEN)

            PlaylistView.ColorRowA = Color.FromArgb(255, 38, 38, 38)
            PlaylistView.ColorRowB = Color.FromArgb(255, 48, 48, 48)
            PlaylistView.AllowDrop = True


            'DISPLAY AS LIST or DETAILS
            PlaylistContextMenu_View.Items.Clear()
            ' Both entries share PlaylistTypeView_Click, so that handler must tell them apart by
            ' sender.
            PlaylistContextMenu_View.Items.Add(My.Resources.GlobalString.PlayList_Details, Nothing, AddressOf PlaylistTypeView_Click)
            PlaylistContextMenu_View.Items.Add(My.Resources.GlobalString.PlayList_List, Nothing, AddressOf PlaylistTypeView_Click)

        Catch ex As Exception
            LogsForm_Add(ex.ToString & My.Resources.FrmMain_PlayListView_Setup_PlayListView_Setup)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one menu entry per column except Title at index 0 and the last column. With the 19
    ''' columns from PlayListView_Setup this gives 17 entries. If no columns exist yet, the loop
    ''' does not run.
    ''' </summary>
    Private Sub PlayListView_SetupColumnMenu()
        Dim i As Integer
        Try
            PlaylistContextMenu_Column.Items.Clear()
            For i = 1 To PlaylistView.Columns.Count - 2
                PlaylistContextMenu_Column.Items.Add(PlaylistView.Columns.Item(i).Text, Nothing, AddressOf PlaylistColumnView_Click)
            Next

            ' The column number saved in settings is applied only after the menu entries exist.
            PlaylistViewColumn_Set(My.Settings.Playlist_ViewColumnNo)
        Catch ex As Exception
            LogsForm_Add(ex.ToString & My.Resources.FrmMain_PlayListView_SetupColumnMenu_PlayListView_SetupColumnMenu)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick several audio files and appends each one to the playlist in the order
    ''' they were selected.
    ''' </summary>
    Private Sub PlayListView_Open(ByVal FileName As String)
        Dim FILE_NAMES As String()
        Dim FILE_NAME As String
        Dim i As Integer

        Try

            Using ofd As New OpenFileDialog()

            ' The dialog starts in the last folder used if it still exists, otherwise in the
            ' user's Music folder.
            If My.Computer.FileSystem.DirectoryExists(My.Settings.History_PlayList_OpenFile) Then
                ofd.InitialDirectory = My.Settings.History_PlayList_OpenFile
            Else
                ofd.InitialDirectory = GetSpecialFolderPath(Environment.SpecialFolder.MyMusic)
            End If
            ofd.Filter = MainModule.Audio_Input
            ofd.FilterIndex = 1
            ofd.FileName = ""
            ofd.Multiselect = True
            ofd.CheckFileExists = True
            ofd.CheckPathExists = True
            ofd.RestoreDirectory = True
            ofd.ShowReadOnly = False
            ofd.Title = My.Resources.GlobalString.FrmMain_PlayListView_Open_Open


            ' TrainingMotion is hidden before the modal dialog opens.
            TrainingMotion.Hide()


            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' With multiselect, FileName holds the first selected file, and its folder is
                ' remembered for the next open.
                My.Settings.History_PlayList_OpenFile = System.IO.Path.GetDirectoryName(ofd.FileName)

                FILE_NAMES = ofd.FileNames
                i = 0

                While i < FILE_NAMES.Length
                    FILE_NAME = FILE_NAMES(i)
                    Call PlayListView_Add(FILE_NAME)
                    ' DoEvents between adds lets the list repaint while a large selection is
                    ' processed.
                    Application.DoEvents()
                    i = (i + 1)
                End While


            End If
            End Using


        Catch ex As Exception
            LogsForm_Add(ex.ToString & My.Resources.FrmMain_PlayListView_Open_PlayListView_Open)
        End Try

    End Sub

#End Region

#End Region

End Class
