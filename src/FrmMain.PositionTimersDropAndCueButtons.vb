Imports AudioDjStudio
Imports System.Threading
Imports System.Management

Partial Public Class FrmMain
    Inherits Form

#Region "Variables"

    'when this flag is false Refresh_WaveformFull does nothing

    'used to manage database files drop

    'You must assign ALL the formats which are verified at runtime

#End Region

#Region "Form Events"

#Region "WaveformFull"
    Private Sub Timer_DrawCurrentPos_PLAYER1_Tick(sender As Object, e As EventArgs) Handles Timer_DrawCurrentPos_PLAYER1.Tick
        Try
            Dim PlayerStatus As enumPlayerStatus = DJStudio.GetStatus(0)
            Dim ScaleUnits As enumScaleUnits = DJStudio.ScaleUnits
            ' A paused or stopped deck is redrawn only while its refresh flag is set, so the view
            ' can follow a seek without playback.
            If PlayerStatus = enumPlayerStatus.Play OrElse m_bEnableRefreshWaveformFull(0) Then
                Dim TrackLength As Double, Width As Integer, PixelLength As Single
                ' Switch to seconds so that the length and the position below come back in the
                ' same unit. The caller's unit is put back after drawing.
                DJStudio.ScaleUnits = enumScaleUnits.Seconds
                Width = PictureBox_FullWave_PLAYER1.Width
                ' For ".dmp" files the length comes from the video player's custom length rather
                ' than from GetLength.
                If Loaded_File_Format(0) = ".dmp" Then
                    DJStudio.DisplayVideoPlayer.GetCustomLength(0, TrackLength, True)
                Else
                    DJStudio.GetLength(0, TrackLength, True)
                End If
                ' A length of zero, for example with nothing loaded, would divide by zero and give
                ' no usable pixel position, so drawing is skipped.
                If TrackLength > 0 Then
                    ' Seconds per pixel. For example, a 300 s track in a 600 px box gives 0.5, so
                    ' a position of 90 s lands on pixel 180.
                    PixelLength = CSng(TrackLength) / Width
#Region "Seconds elapsed to Full WaveForm view By FullView Scale"
                    ' Fix truncates, so the cursor only moves once a whole pixel's worth of time
                    ' has passed.
                    m_nCurrentPosInPixels(0) = CInt(Fix(DJStudio.GetPosition(0) / PixelLength))
#End Region

#Region "Codes to make the FullWave View -  Scroll to the last position after the Pause"
                    DrawWaveformFull(0, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(0))
#End Region
                End If
            End If
            DJStudio.ScaleUnits = ScaleUnits
        Catch ex As Exception
            LogsForm_Add(ex.ToString & "  in Outputcontrol==TIMER_DRAWCURRENTPOS")
        End Try
    End Sub

    Private Sub Timer_DrawCurrentPos_PLAYER2_Tick(sender As Object, e As EventArgs) Handles Timer_DrawCurrentPos_PLAYER2.Tick
        Dim ScaleUnits As enumScaleUnits
        Dim TrackLength As Double
        Dim MonitorWidth As Integer
        Dim MonitorLength As Double
        Dim MonitorPixelLength As Single
        Try
            Dim PlayerStatus As enumPlayerStatus = DJStudio.GetStatus(1)
            ' The monitor player (index 4) is refreshed on this deck's timer. It has its own
            ' enable flag and picture box.
            Dim MonitorStatus As enumPlayerStatus = DJStudio.GetStatus(4)
            ScaleUnits = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = enumScaleUnits.Seconds
            If PlayerStatus = enumPlayerStatus.Play OrElse m_bEnableRefreshWaveformFull(1) Then
                Dim Width As Integer, PixelLength As Single
                Width = PictureBox_FullWave_PLAYER2.Width
                If Loaded_File_Format(1) = ".dmp" Then
                    DJStudio.DisplayVideoPlayer.GetCustomLength(1, TrackLength, True)
                Else
                    'After Stop or Pause with FLAC files the custom timers don't return the correct position
                    'for the above formats we use the trackposition instead of the the custom timers
                    DJStudio.GetLength(1, TrackLength, True)
                End If
                If TrackLength > 0 Then
                    'Scale the progress bar
                    'moved here to prevent divisione by zero
                    PixelLength = CSng(TrackLength) / Width
#Region "Seconds elapsed to Full WaveForm view By FullView Scale"
                    m_nCurrentPosInPixels(1) = CInt(Fix(DJStudio.GetPosition(1) / PixelLength))
#End Region

#Region "Codes to make the FullWave View -  Scroll to the last position after the Pause"
                    DrawWaveformFull(1, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(1))
#End Region
                End If
            End If

            If MonitorStatus = enumPlayerStatus.Play OrElse m_bEnableRefreshWaveformFull(4) Then
                MonitorWidth = PictureBox_FullWave_PLAYER_MONITOR.Width
                DJStudio.GetLength(4, MonitorLength, True)
                ' Same zero-length guard as for the decks, computed against the monitor box's own
                ' width.
                If MonitorLength > 0 Then
                    MonitorPixelLength = CSng(MonitorLength) / MonitorWidth
                    m_nCurrentPosInPixels(4) = CInt(Fix(DJStudio.GetPosition(4) / MonitorPixelLength))
                    DrawWaveformFull(4, PictureBox_FullWave_PLAYER_MONITOR, m_nCurrentPosInPixels(4))
                End If
            End If
            DJStudio.ScaleUnits = ScaleUnits
        Catch ex As Exception
            LogsForm_Add(ex.ToString & "  in Outputcontrol==TIMER_DRAWCURRENTPOS")
        End Try
    End Sub

#End Region

    'This timer is Enabled inside the PLAYER1_PlayListComplete Function
    Private Sub Timer_BlinkPlayButton_Tick(sender As Object, e As EventArgs) Handles Timer_BlinkPlayButton.Tick
        Try
            Dim PlayerStatus1 As enumPlayerStatus = DJStudio.GetStatus(0)
            Dim PlayerStatus2 As enumPlayerStatus = DJStudio.GetStatus(1)

#Region "Play Button Cursor Interaction Change Remaining Time"
            ' A button blinks only while its deck has a track, is not playing and the button is
            ' enabled. While playing it holds the pressed color, and when uninitialized its color
            ' is left as it is.
            If PlayerStatus1 <> enumPlayerStatus.Uninitialized And PlayerStatus1 <> enumPlayerStatus.Play And Button_Play_PLAYER1.Enabled Then
                If Player_Blink_Button Then
                    Button_Play_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                Else
                    Button_Play_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                End If
            ElseIf PlayerStatus1 = enumPlayerStatus.Play Then
                Button_Play_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
            End If
#End Region

#Region "Play Button Cursor Interaction Change Remaining Time For Player2"
            If PlayerStatus2 <> enumPlayerStatus.Uninitialized And PlayerStatus2 <> enumPlayerStatus.Play And Button_Play_PLAYER2.Enabled Then
                If Player_Blink_Button Then
                    Button_Play_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                Else
                    Button_Play_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                End If
            ElseIf PlayerStatus2 = enumPlayerStatus.Play Then
                Button_Play_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
            End If
#End Region

            ' Both decks read this flag before it flips, so their buttons blink in the same phase.
            If Not Player_Blink_Button Then
                Player_Blink_Button = True
            Else
                Player_Blink_Button = False
            End If

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " in DJMusicMixer==TIMER_BLINKPLAYBUTTON1 CONTROL DJ")
        End Try
    End Sub

#Region "Timers to the pulse function"

    'Delegated to process the pulse indipendently from the Mixer and linked to its BPM
    Private Sub Timer_WavePulse_PLAYER1_Tick(sender As Object, e As EventArgs) Handles Timer_WavePulse_PLAYER1.Tick
        Try

            ' PulseColorIndex and PulseColorDirection are shared with the deck 2 pulse timer.
            ' While both timers run, each tick of either one moves the same index.
            DJStudio.DisplayWaveform.SetImage(0, PLAYER1_PulseColorImage.GetPixel(CInt(PulseColorIndex), 0))

            If Not PulseColorDirection Then
                PulseColorIndex += 1
            End If

            If PulseColorDirection Then
                PulseColorIndex -= 1
            End If

            'Passed to the VALLEY values (a lot of black noise which cover the clean pulse)
            'change the direction to ascend along with the BPM till to discover the noise
            If PulseColorIndex >= RowPulseColorWidth - 1 Then
                PulseColorDirection = True
            End If

            'Passed to the PEAK values (a lot of clean pulse with black noise between them)
            'change the direction to descend along with the BPM until to cover the noise
            If PulseColorIndex <= 1 Then
                PulseColorDirection = False
            End If

        Catch ex As Exception
            'in case of errors stop the loop soon
            Timer_WavePulse_PLAYER1.Enabled = False

            LogsForm_Add(ex.ToString & " in DJMusicMixer==TIMER_WAVEPULSE1")

        End Try
    End Sub

    Private Sub Timer_WavePulse_PLAYER2_Tick(sender As Object, e As EventArgs) Handles Timer_WavePulse_PLAYER2.Tick
        Try

            ' This shares its index and direction with the deck 1 pulse timer, so both decks step
            ' through one common sequence.
            DJStudio.DisplayWaveform.SetImage(1, PLAYER2_PulseColorImage.GetPixel(CInt(PulseColorIndex), 0))

            If Not PulseColorDirection Then
                PulseColorIndex += 1
            End If

            If PulseColorDirection Then
                PulseColorIndex -= 1
            End If

            'Passed to the VALLEY values (a lot of black noise which cover the clean pulse)
            'change the direction to ascend along with the BPM till to discover the noise
            If PulseColorIndex >= RowPulseColorWidth - 1 Then
                PulseColorDirection = True
            End If

            'Passed to the PEAK values (a lot of clean pulse with black noise between them)
            'change the direction to descend along with the BPM until to cover the noise
            If PulseColorIndex <= 1 Then
                PulseColorDirection = False
            End If
        Catch ex As Exception
            'in case of errors stop the loop soon
            Timer_WavePulse_PLAYER2.Enabled = False

            LogsForm_Add(ex.ToString & " in DJMusicMixer==TIMER_WAVEPULSE2")

        End Try
    End Sub

#End Region

    Private Sub Panel_PLAYER_DragDrop(sender As Object, e As DragEventArgs) Handles Panel_PLAYER1.DragDrop, Panel_PLAYER2.DragDrop
        Try
            Dim strFile As String = ""

            ' -1 means the drag did not start in our playlist, so the file list comes from the
            ' drag data instead.
            If PlayListDragFileIndex <> -1 Then
                'Drop from our playlist
                strFile = CStr(PlaylistView.Items(PlayListDragFileIndex).Tag)
            Else
                'Drop from Windows Explorer
                Dim sFiles() As String = e.Data.GetData(DataFormats.FileDrop, True)
                ' Only the first dropped file is taken. The others are ignored.
                strFile = sFiles(0)

                ' An unsupported file becomes an empty string, which skips loading below.
                If Not IsSupported(strFile) Then
                    strFile = ""
                End If
            End If

            If strFile <> "" Then
                ' The target deck is chosen by the panel's name, so the panels must keep these
                ' exact names.
                Select Case sender.Name
                    Case "Panel_PLAYER1"
                        If Player(0, PlayerFunctions.Load, strFile, False) Then
                            'Put the Player1 icon ti the playlist
                            Playlist_ShowPlayerIcon(PlayListDragFileIndex, 0, False)
                        End If
                    Case "Panel_PLAYER2"
                        If Player(1, PlayerFunctions.Load, strFile, False) Then
                            'Put the Player2 icon ti the playlist
                            Playlist_ShowPlayerIcon(PlayListDragFileIndex, 1, False)
                        End If
                End Select
            End If

            e.Effect = DragDropEffects.None
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " in DJMusicMixer==PANEL_PLAYER_DRAGDROP")
        Finally
            ' The playlist index is reset after every drop, whether the load succeeds or not; it
            ' is valid only for a drop from our playlist.
            PlayListDragFileIndex = -1
        End Try
    End Sub

    Private Sub Panel_PLAYER_DragEnter(sender As Object, e As DragEventArgs) Handles Panel_PLAYER1.DragEnter, Panel_PLAYER2.DragEnter
        ' Every drag is accepted here. Filtering by source and format happens on drop.
        e.Effect = DragDropEffects.Copy
    End Sub

#Region "Cue Buttons Management"
    ''' <summary>
    ''' AddCue, SeekToCue, RemoveCue
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Cue_PLAYER1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Cue1_PLAYER1.MouseDown, Button_Cue2_PLAYER1.MouseDown, Button_Cue3_PLAYER1.MouseDown, Button_Cue4_PLAYER1.MouseDown, Button_Cue5_PLAYER1.MouseDown, Button_Cue6_PLAYER1.MouseDown, Button_Cue7_PLAYER1.MouseDown, Button_Cue8_PLAYER1.MouseDown
        Try
            ' Clicks are ignored while deck 1 is uninitialized, and likewise for deck 2 in its own
            ' handler.
            If DJStudio.GetStatus(0) <> enumPlayerStatus.Uninitialized Then

                ' The button's BackColor acts as its cue state. With the normal color any mouse
                ' button adds a cue. With the pressed color a left click seeks, a right click
                ' removes, and other buttons do nothing.
                If CType(sender.BackColor, Color) = Color_ButtonNormal_PLAYER1_BackColor Then

                    'Add a Cue Point
                    ManageCuePoint(0, CType(sender, Button), CueOperation.AddCue, -1)
                ElseIf CType(sender.BackColor, Color) = Color_ButtonPressed_PLAYER1_BackColor And e.Button = Windows.Forms.MouseButtons.Left Then

                    'Seek To a Cue Point
                    ManageCuePoint(0, CType(sender, Button), CueOperation.SeekCue, -1)
                ElseIf CType(sender.BackColor, Color) = Color_ButtonPressed_PLAYER1_BackColor And e.Button = Windows.Forms.MouseButtons.Right Then

                    'Remove the Cue Point
                    ManageCuePoint(0, CType(sender, Button), CueOperation.RemoveCue, -1)
                End If
            End If
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " in " & sender.Name & "_MouseDown()")
        End Try
    End Sub

    Private Sub PictureBox_CuePoint_PLAYER1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox_CuePoint1_PLAYER1.MouseDown, PictureBox_CuePoint2_PLAYER1.MouseDown, PictureBox_CuePoint3_PLAYER1.MouseDown, PictureBox_CuePoint4_PLAYER1.MouseDown, PictureBox_CuePoint5_PLAYER1.MouseDown, PictureBox_CuePoint6_PLAYER1.MouseDown, PictureBox_CuePoint7_PLAYER1.MouseDown, PictureBox_CuePoint8_PLAYER1.MouseDown
        Dim Cue As Button = Nothing
        Try
            If DJStudio.GetStatus(0) <> enumPlayerStatus.Uninitialized Then
                ' A temporary Button carries the picture box's Tag, because ManageCuePoint takes a
                ' Button. It is disposed right after the seek.
                Cue = New Button()

                Cue.Tag = sender.Tag

                ManageCuePoint(0, Cue, CueOperation.SeekCue, -1)

                Cue.Dispose()

            End If
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " in " & sender.Name & "_MouseDown()")
        End Try
    End Sub

    Private Sub Button_Cue_PLAYER2_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Cue1_PLAYER2.MouseDown, Button_Cue2_PLAYER2.MouseDown, Button_Cue3_PLAYER2.MouseDown, Button_Cue4_PLAYER2.MouseDown, Button_Cue5_PLAYER2.MouseDown, Button_Cue6_PLAYER2.MouseDown, Button_Cue7_PLAYER2.MouseDown, Button_Cue8_PLAYER2.MouseDown
        Try
            If DJStudio.GetStatus(1) <> enumPlayerStatus.Uninitialized Then

                If CType(sender.BackColor, Color) = Color_ButtonNormal_PLAYER2_BackColor Then
                    'Add a Cue Point
                    ManageCuePoint(1, CType(sender, Button), CueOperation.AddCue, -1)
                ElseIf CType(sender.BackColor, Color) = Color_ButtonPressed_PLAYER2_BackColor And e.Button = Windows.Forms.MouseButtons.Left Then
                    'Seek To a Cue Point
                    ManageCuePoint(1, CType(sender, Button), CueOperation.SeekCue, -1)
                ElseIf CType(sender.BackColor, Color) = Color_ButtonPressed_PLAYER2_BackColor And e.Button = Windows.Forms.MouseButtons.Right Then
                    'Remove the Cue Point
                    ManageCuePoint(1, CType(sender, Button), CueOperation.RemoveCue, -1)
                End If
            End If
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " in " & sender.Name & "_MouseDown()")
        End Try
    End Sub
#End Region

#End Region

End Class
