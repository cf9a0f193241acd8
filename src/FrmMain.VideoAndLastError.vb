' Video controls on the main form: buttons show or hide the mixer and OSD windows, a link button
' toggles the b_VideoCrossFadeLinked flag, and clicking a position label starts a timer that steps
' the cross-fade slider to one end. Label clicks set VideoCrossFadeDirection, which each timer
' tick then reads. A second timer polls DJStudio.LastErrorCode and caches it in LastErrorCode so
' that only new, non-status messages reach the log. Two further buttons drive DJStudio directly:
' one stops the jog spin and stores player 0's position as cue points, the other calls a jog-spin
' seek.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub Button_VideoScreen_Click(sender As System.Object, e As System.EventArgs) Handles Button_VideoScreen.Click
        Try

            ' The button image follows the mixer's visibility, so the icon always shows whether
            ' the mixer is open.
            If frmMixer.Visible = True Then
                frmMixer.Hide()
                Button_VideoScreen.Image = My.Resources.airplay
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_VideoScreen)
            Else
                frmMixer.Show(Me)
                Button_VideoScreen.Image = My.Resources.airplay_active
            End If

        Catch ex As Exception
            ' Any failure to show or hide the mixer is logged instead of being raised.
            LogsForm_Add(ex.Message & "Unable to Locate or Show Mixer Form Object")
        End Try
    End Sub

    Private Sub Button_VideoFadeLink_Click(sender As System.Object, e As System.EventArgs) Handles Button_VideoFadeLink.Click

        If (b_VideoCrossFadeLinked = True) Then
            Button_VideoFadeLink.Image = My.Resources.video_fade_link_
            b_VideoCrossFadeLinked = False
            ' Only the inactive image is rescaled for DPI after it is swapped in.
            AdjustDpiScale.AdjustButtonImageDpiScale(Button_VideoFadeLink)
        Else
            Button_VideoFadeLink.Image = My.Resources.video_fade_link_active
            b_VideoCrossFadeLinked = True
        End If

    End Sub

    Private Sub Timer_VideoCrossFade_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_VideoCrossFade.Tick

        ' Direction 0 moves the slider up one step per tick, and 1 moves it down.
        Select Case VideoCrossFadeDirection
            Case 0
                TrackBar_VideoCrossFade.Value = TrackBar_VideoCrossFade.Value + 1
            Case 1
                TrackBar_VideoCrossFade.Value = TrackBar_VideoCrossFade.Value - 1
        End Select
        ' The timer stops at either end, so each label click gives one sweep; for example,
        ' direction 0 keeps adding 1 until Value equals MaxValue.
        If (TrackBar_VideoCrossFade.Value = TrackBar_VideoCrossFade.MaxValue Or TrackBar_VideoCrossFade.Value = TrackBar_VideoCrossFade.MinValue) Then Timer_VideoCrossFade.Enabled = False

    End Sub

    Private Sub Label_VideoPosition1_Click(sender As System.Object, e As System.EventArgs) Handles Label_VideoPosition1.Click, Label_VideoPosition2.Click

        ' ChrW(187) is "»"; a label showing it fades upward, and any other text fades downward.
        If (sender.Text = ChrW(187)) Then
            VideoCrossFadeDirection = 0
        Else
            VideoCrossFadeDirection = 1
        End If
        Timer_VideoCrossFade.Enabled = True

    End Sub

    Private Sub Button_VideoOSD_Click(sender As System.Object, e As System.EventArgs) Handles Button_VideoOSD.Click

        If frmOSD.Visible = True Then
            frmOSD.Hide()
        Else
            frmOSD.Show(Me)
        End If

    End Sub

    Private Sub Timer_GetLastError_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_GetLastError.Tick

        ' Returning when the code is unchanged logs each new message only once, however many ticks
        ' pass.
        If LastErrorCode = DJStudio.LastErrorCode.ToString Then Return

        LastErrorCode = DJStudio.LastErrorCode.ToString

        ' These strings are normal status messages rather than errors, so they are filtered out of
        ' the log.
        If LastErrorCode <> "" And LastErrorCode <> "No Error" And LastErrorCode <> "Cue Added" _
            And LastErrorCode <> "No Error" And LastErrorCode <> "New Shift Point Added" _
            And LastErrorCode <> "Shift Point Re-located" _
            And LastErrorCode <> "Shift Point Removed" _
            And LastErrorCode <> "Already At Top Or Bottom Of List" _
            And LastErrorCode <> "Spun Left/Right At Native Speed" _
            And LastErrorCode <> "" _
            And LastErrorCode <> "Entry Fading In" _
            And LastErrorCode <> "Artist Fading In" _
            And LastErrorCode <> "Album Fading In" _
            And LastErrorCode <> "Title Fading In" Then LogsForm_Add(LastErrorCode)

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' The jog spin on player 0 is stopped before its position is read.
        DJStudio.JogSpinStop(0, "1.0")

        ' Each cue button stores player 0's current position, requested in a different format
        ' string; Cue2 and Cue7 both use "int".
        ManageCuePoint(0, Button_Cue1_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "ms"))

        ManageCuePoint(0, Button_Cue2_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "int"))
        ManageCuePoint(0, Button_Cue3_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "hmsms"))
        ManageCuePoint(0, Button_Cue4_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "bars"))

        ManageCuePoint(0, Button_Cue5_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "mp3frames"))
        ManageCuePoint(0, Button_Cue6_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "cdframes"))

        ManageCuePoint(0, Button_Cue7_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "int"))
        ManageCuePoint(0, Button_Cue8_PLAYER1, CueOperation.AddCue, DJStudio.Player_GetCurrentPosition(0, "hms"))

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        ' Seeks the jog spin on player 0, passing "0".
        DJStudio.JogSpinSeek(0, "0")

    End Sub

End Class
