Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pressing any of deck 2's eight markers jumps that deck to the cue named by the marker's Tag.
    ''' ManageCuePoint reads the stored cue position, clamps a negative value to 0, seeks the sound
    ''' or video player, and then redraws the deck's waveform overview.
    ''' </summary>
    Private Sub PictureBox_CuePoint_PLAYER2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_CuePoint1_PLAYER2.MouseDown, PictureBox_CuePoint2_PLAYER2.MouseDown, PictureBox_CuePoint3_PLAYER2.MouseDown, PictureBox_CuePoint4_PLAYER2.MouseDown, PictureBox_CuePoint5_PLAYER2.MouseDown, PictureBox_CuePoint6_PLAYER2.MouseDown, PictureBox_CuePoint7_PLAYER2.MouseDown, PictureBox_CuePoint8_PLAYER2.MouseDown
        Try
            ' Index 1 is the second deck. Markers do nothing while it holds no song.
            If (DJStudio.Player_GetStatus(1) <> AudioDjStudio.enumPlayerStatus.SOUND_NONE) Then
                Dim Temp_Button_Cue_Point As New Button
                ' The copied Tag is the key that ManageCuePoint passes to CuePointsGetPos, so each
                ' marker's Tag must match the Tag of its cue button.
                Temp_Button_Cue_Point.Tag = sender.Tag
                ' ManageCuePoint takes a Button, so a throwaway button carries the clicked
                ' marker's Tag.
                ManageCuePoint(1, Temp_Button_Cue_Point, CueOperation.SeekCue, -1)
                ' Disposed right after the seek, since it only exists to pass the Tag.
                Temp_Button_Cue_Point.Dispose()
            End If
        Catch ex As Exception
            ' ManageCuePoint catches and logs its own exceptions, so this handler mainly catches
            ' failures in the status check or the Tag copy. The marker's Tag is appended so the
            ' log line can be tied to a cue.
            LogsForm_Add(FunctionReturnString_ProcessException(ex) & " - PictureBox_CuePoint_PLAYER2_MouseDown : " & sender.Tag & "")
        End Try
    End Sub

    ''' <summary>
    ''' Hovering over one of deck 1's markers swaps it to the highlighted image. The matching
    ''' MouseLeave handler puts back the normal image.
    ''' </summary>
    Private Sub PictureBox_CuePoint_PLAYER1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_CuePoint1_PLAYER1.MouseEnter, PictureBox_CuePoint2_PLAYER1.MouseEnter, PictureBox_CuePoint3_PLAYER1.MouseEnter, PictureBox_CuePoint4_PLAYER1.MouseEnter, PictureBox_CuePoint5_PLAYER1.MouseEnter, PictureBox_CuePoint6_PLAYER1.MouseEnter, PictureBox_CuePoint7_PLAYER1.MouseEnter, PictureBox_CuePoint8_PLAYER1.MouseEnter
        Try
            ' sender is late bound. Any failure to swap the highlight image is silently ignored.
            sender.Image = My.Resources.cue_point_select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This restores the normal marker image when the pointer leaves, undoing the MouseEnter
    ''' highlight for deck 1.
    ''' </summary>
    Private Sub PictureBox_CuePoint_PLAYER1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_CuePoint1_PLAYER1.MouseLeave, PictureBox_CuePoint2_PLAYER1.MouseLeave, PictureBox_CuePoint3_PLAYER1.MouseLeave, PictureBox_CuePoint4_PLAYER1.MouseLeave, PictureBox_CuePoint5_PLAYER1.MouseLeave, PictureBox_CuePoint6_PLAYER1.MouseLeave, PictureBox_CuePoint7_PLAYER1.MouseLeave, PictureBox_CuePoint8_PLAYER1.MouseLeave
        Try
            sender.Image = My.Resources.cue_point
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The eight deck 2 markers get the same hover highlight as deck 1, through their own handler.
    ''' </summary>
    Private Sub PictureBox_CuePoint_PLAYER2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_CuePoint1_PLAYER2.MouseEnter, PictureBox_CuePoint2_PLAYER2.MouseEnter, PictureBox_CuePoint3_PLAYER2.MouseEnter, PictureBox_CuePoint4_PLAYER2.MouseEnter, PictureBox_CuePoint5_PLAYER2.MouseEnter, PictureBox_CuePoint6_PLAYER2.MouseEnter, PictureBox_CuePoint7_PLAYER2.MouseEnter, PictureBox_CuePoint8_PLAYER2.MouseEnter
        Try
            sender.Image = My.Resources.cue_point_select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The deck 2 marker returns to its normal image once the pointer leaves it.
    ''' </summary>
    Private Sub PictureBox_CuePoint_PLAYER2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_CuePoint1_PLAYER2.MouseLeave, PictureBox_CuePoint2_PLAYER2.MouseLeave, PictureBox_CuePoint3_PLAYER2.MouseLeave, PictureBox_CuePoint4_PLAYER2.MouseLeave, PictureBox_CuePoint5_PLAYER2.MouseLeave, PictureBox_CuePoint6_PLAYER2.MouseLeave, PictureBox_CuePoint7_PLAYER2.MouseLeave, PictureBox_CuePoint8_PLAYER2.MouseLeave
        Try
            sender.Image = My.Resources.cue_point
        Catch ex As Exception
        End Try
    End Sub
End Class
