' Handles the pitch, crossfade-reset and tempo-lock controls of two players, and sets up the audio
' recorder. The reset buttons zero their trackbars. Each pitch value label opens one shared range
' menu. The menu's Tag records which label opened it, so PitchRangeMenu_Click needs that MouseDown
' to have run first to know which trackbar to resize through PitchVolRange_Setup. Tempo lock
' buttons keep their on/off state in their own Text and pass the current pitch to PitchVol_Apply.
' The chosen range index and the lock state are saved in My.Settings, and Recorder_Init subscribes
' the recorder's events and adds it to the form.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region "PITCH"

    'PITCH--------------------------------------------------------------------------------
    'reset pitch and cross fade to 0
    Private Sub Button_Pitch_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Button_Pitch_Reset_PLAYER1.MouseDown, Button_Pitch_Reset_PLAYER2.MouseDown, Button_CrossFade_Reset.MouseDown
        Try

            ' Three buttons share this handler, so it branches on the late-bound Name of sender; a
            ' name matching no case changes nothing.
            Select Case sender.Name

                Case "Button_Pitch_Reset_PLAYER1"
                    TrackBar_Pitch_PLAYER1.Value = 0

                Case "Button_Pitch_Reset_PLAYER2"
                    TrackBar_Pitch_PLAYER2.Value = 0

                Case "Button_CrossFade_Reset"

                    'cancel cross fade if in progress
                    If Timer_CrossFade.Enabled Then Timer_CrossFade.Enabled = False

                    ' The crossfade timer is stopped before this, so the timer no longer runs once
                    ' the trackbar has been set to zero.
                    TrackBar_CrossFade.Value = 0

            End Select


        Catch ex As Exception
            ' Failures are only logged together with the sender's name, not rethrown.
            LogsForm_Add(ex.Message & " " & sender.Name & " | ")
        End Try
    End Sub

    'show context menu to set pitch range for +/- pitch trackers
    Private Sub Label_PitchValue_PLAYER_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label_PitchValue_PLAYER1.MouseDown, Label_PitchValue_PLAYER2.MouseDown

        Try

            ' Clears every check mark; the inner Try skips items that are not ToolStripMenuItem,
            ' where the cast would throw.
            For iCtr = 0 To Me.PitchContextMenu_Range.Items.Count - 1
                Try
                    CType(Me.PitchContextMenu_Range.Items.Item(iCtr), ToolStripMenuItem).Checked = False
                Catch ex As Exception
                End Try
            Next

            ' Remembers which label opened the menu; PitchRangeMenu_Click reads this Tag to choose
            ' the trackbar and the setting to update.
            Me.PitchContextMenu_Range.Tag = sender.Name

            Select Case sender.Name

                Case "Label_PitchValue_PLAYER1"
                    ' The saved range index is used directly as the item position; an index past
                    ' the item count throws, is logged below and the menu is not shown.
                    CType(PitchContextMenu_Range.Items.Item(My.Settings.PitchVolRange_PLAYER1), ToolStripMenuItem).Checked = True

                    ' Opens the menu at the label's left edge, just below it, by offsetting by the
                    ' label's height.
                    Me.PitchContextMenu_Range.Show(CType(sender, Control), New Point(0, CInt(sender.Size.Height)))


                Case "Label_PitchValue_PLAYER2"
                    CType(PitchContextMenu_Range.Items.Item(My.Settings.PitchVolRange_PLAYER2), ToolStripMenuItem).Checked = True

                    Me.PitchContextMenu_Range.Show(CType(sender, Control), New Point(0, CInt(sender.Size.Height)))

            End Select

        Catch ex As Exception
            LogsForm_Add(ex.Message & " | " & sender.Name & " - ")
        End Try

    End Sub


    Private Sub Label_PitchValue_PLAYER_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label_PitchValue_PLAYER1.MouseEnter, Label_PitchValue_PLAYER2.MouseEnter
        Try

            Select Case sender.Name

                Case "Label_PitchValue_PLAYER1"

                    ' Hovering highlights each label in its player's pressed colours; MouseLeave
                    ' restores them.
                    sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor

                Case "Label_PitchValue_PLAYER2"

                    sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor

                Case Else
                    ' Any other sender gets the pitch range image scaled to its own size.
                    sender.Image = AdjustDpiScale.ResizeImage(My.Resources.pitch_range, New Size(CInt(sender.Width), CInt(sender.Height)), AdjustDpiScale.ImageSizeStyle.AutoResize)

            End Select


        Catch ex As Exception
            LogsForm_Add(ex.Message & " - " & sender.Name & " ")
        End Try
    End Sub

    Private Sub Label_PitchValue_PLAYER_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label_PitchValue_PLAYER1.MouseLeave, Label_PitchValue_PLAYER2.MouseLeave

        Select Case sender.Name

            Case "Label_PitchValue_PLAYER1"
                ' Player 1 returns to blue and player 2 to red text on a transparent background.
                sender.BackColor = Color.Transparent
                sender.ForeColor = Color.DodgerBlue


            Case "Label_PitchValue_PLAYER2"
                sender.BackColor = Color.Transparent
                sender.ForeColor = Color.Red

        End Select

        ' Runs for every sender, removing any image set on MouseEnter.
        sender.Image = Nothing
    End Sub


    'store last used pitch range index per player (pitch range = tracker centered position to max/min points)
    Private Sub PitchRangeMenu_Click(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim iCtr As Integer

            ' Same clearing loop as in the label MouseDown, so only the clicked item ends up
            ' checked.
            For iCtr = 0 To Me.PitchContextMenu_Range.Items.Count - 1
                Try
                    CType(Me.PitchContextMenu_Range.Items.Item(iCtr), ToolStripMenuItem).Checked = False
                Catch ex As Exception
                End Try
            Next


            sender.Checked = True

            'store last used pitch range index per player (pitch range = tracker centered position to max/min points)

            Select Case Me.PitchContextMenu_Range.Tag

                Case "Label_PitchValue_PLAYER1"

                    ' The item's position in the menu is the range index: it sets the trackbar
                    ' limits here and is saved next, so the label MouseDown can re-check the same
                    ' item later.
                    PitchVolRange_Setup(Me.TrackBar_Pitch_PLAYER1, Me.PitchContextMenu_Range.Items.IndexOf(CType(sender, ToolStripItem)))
                    ' Stored as Short, the type CShort gives the settings value here.
                    My.Settings.PitchVolRange_PLAYER1 = CShort(Me.PitchContextMenu_Range.Items.IndexOf(CType(sender, ToolStripItem)))


                Case "Label_PitchValue_PLAYER2"

                    PitchVolRange_Setup(Me.TrackBar_Pitch_PLAYER2, Me.PitchContextMenu_Range.Items.IndexOf(CType(sender, ToolStripItem)))
                    My.Settings.PitchVolRange_PLAYER2 = CShort(Me.PitchContextMenu_Range.Items.IndexOf(CType(sender, ToolStripItem)))

            End Select

        Catch ex As Exception
            LogsForm_Add(ex.Message & " - " & sender.Name & " | ")
        End Try
    End Sub


    ''' <summary>
    ''' Maps a range index to a maximum pitch of 6, 8, 10, 12, 16, 25, 50 or 80 and sets a symmetric
    ''' trackbar range in hundredths. For example, index 3 gives 12 and so limits of -1200 to 1200.
    ''' An index outside 0 to 7 leaves PitchMax at 0, giving limits of 0 to 0.
    ''' </summary>
    Private Sub PitchVolRange_Setup(ByVal PitchVol As MyTrackBar, ByVal RangeIndex As Integer)
        Try

            Dim PitchMax As Double = 0

            Select Case RangeIndex
                Case 0
                    PitchMax = 6
                Case 1
                    PitchMax = 8
                Case 2
                    PitchMax = 10
                Case 3
                    PitchMax = 12
                Case 4
                    PitchMax = 16
                Case 5
                    PitchMax = 25
                Case 6
                    PitchMax = 50
                Case 7
                    PitchMax = 80
            End Select

            'set min & max pitch. 
            PitchVol.MaxValue = CInt(PitchMax * 100)
            PitchVol.MinValue = CInt(-PitchMax * 100)

        Catch ex As Exception
            LogsForm_Add(ex.Message + "PitchVolRange_Setup")
        End Try
    End Sub


    'lock / unlock tempo (pitch)
    Private Sub Button_TempoLock_PLAYER_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Button_TempoLock_PLAYER1.MouseDown, Button_TempoLock_PLAYER2.MouseDown

        Try

            ' The lock state is read from the button text: "LOCK" means locked, so this branch
            ' unlocks and the Else branch locks.
            If sender.Text = "LOCK" Then

                'deactivate lock (default state)

                'reset buttons
                sender.Text = ""
                sender.Image = My.Resources.pitch_lock_off
                ' Player 1's normal colour is applied to both buttons; the player 2 case overrides
                ' it below.
                sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor

                Select Case sender.Name

                    Case "Button_TempoLock_PLAYER1"
                        ' Trackbar values are hundredths, so 250 becomes 2.5; the first argument 0
                        ' selects player 1 and False applies the pitch unlocked.
                        Dim Pitch_PLAY1_Current_single As Single = CSng(TrackBar_Pitch_PLAYER1.Value / 100)
                        PitchVol_Apply(0, Pitch_PLAY1_Current_single, False)

                        My.Settings.TempoLock_PLAYER1 = False


                    Case "Button_TempoLock_PLAYER2"
                        ' Replaces the player 1 colour set above with player 2's own normal
                        ' colour.
                        sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                        Dim Pitch_PLAY2_Current_single As Single = CSng(TrackBar_Pitch_PLAYER2.Value / 100)
                        PitchVol_Apply(1, Pitch_PLAY2_Current_single, False)

                        My.Settings.TempoLock_PLAYER2 = False

                End Select

                ' The image has just been swapped, so it is rescaled to the current DPI.
                AdjustDpiScale.AdjustButtonImageDpiScale(CType(sender, ButtonBase))

            Else

                'activate lock
                sender.Text = "LOCK"
                sender.Image = My.Resources.pitch_lock_on

                Select Case sender.Name

                    Case "Button_TempoLock_PLAYER1"
                        ' The locked look is reached by ramping the back colour to the player's
                        ' pressed colour rather than setting it at once.
                        ButtonBackColor_Ramp(Button_TempoLock_PLAYER1, Color_ButtonPressed_PLAYER1_BackColor)
                        Dim Pitch_PLAY1_Lock_single As Single = CSng(TrackBar_Pitch_PLAYER1.Value / 100)
                        ' The same pitch is passed again, now with True, so locking keeps the
                        ' current pitch value.
                        PitchVol_Apply(0, Pitch_PLAY1_Lock_single, True)

                        My.Settings.TempoLock_PLAYER1 = True


                    Case "Button_TempoLock_PLAYER2"
                        ButtonBackColor_Ramp(Button_TempoLock_PLAYER2, Color_ButtonPressed_PLAYER2_BackColor)

                        Dim Pitch_Playback As Single = CSng(TrackBar_Pitch_PLAYER2.Value / 100)

                        ' Player index 1 selects the second player, matching the unlock branch.
                        PitchVol_Apply(1, Pitch_Playback, True)

                        My.Settings.TempoLock_PLAYER2 = True

                End Select

                AdjustDpiScale.AdjustButtonImageDpiScale(CType(sender, ButtonBase))

            End If


        Catch ex As Exception
            ' Errors are logged with the button name and the method name, and the button keeps
            ' whatever state it had reached.
            LogsForm_Add(ex.Message & " " & sender.Name & "Button_TempoLock_PLAYER_MouseDown")
        End Try
    End Sub

#End Region


#Region "AUDIO RECORDER"

    'Audio Recorder 
    Private Function Recorder_Init() As Boolean

        Try
            'start audio recorder 
            AddHandler AudioRecorder.RecordingDuration, AddressOf AudioSoundRecorder_RecordingDuration
            ' Wires every recorder event (duration, size, start, stop, pause, resume, VU level) to
            ' this form's handlers; calling this twice would subscribe each handler twice.
            AddHandler AudioRecorder.RecordingSize, AddressOf AudioSoundRecorder_RecordingSize
            AddHandler AudioRecorder.RecordingStarted, AddressOf AudioSoundRecorder_RecordingStarted
            AddHandler AudioRecorder.RecordingStopped, AddressOf AudioSoundRecorder_RecordingStopped
            AddHandler AudioRecorder.RecordingPaused, AddressOf AudioSoundRecorder_RecordingPaused
            AddHandler AudioRecorder.RecordingResumed, AddressOf AudioSoundRecorder_RecordingResumed
            AddHandler AudioRecorder.VUMeterValueChange, AddressOf AudioSoundRecorder_VUMeterValueChange

            ' The recorder is added to the form's Controls, so it lives with the form.
            Me.Controls.Add(AudioRecorder)

            ' True tells the caller setup succeeded; on any exception the error is logged, shown
            ' in a message box, and False is returned.
            Return True

        Catch ex As Exception
            LogsForm_Add(ex.Message + "Recorder_Init")
            MyMessageBox(Me, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Hand, Nothing)
            Return False
        End Try


    End Function

#End Region


End Class
