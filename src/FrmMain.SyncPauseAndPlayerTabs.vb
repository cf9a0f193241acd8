' Gives each player's sync and pause buttons a pressed look while the mouse is held, and switches
' each player's cue, effects and loop panels. The MouseDown handlers paint the button and its
' parent container with the pressed colours, and the matching MouseUp handlers put back the normal
' colours. All four handlers choose the player from the sender's late-bound Name. The tab click
' handlers pass a player index (0 or 1) and the clicked button's Tag to ChangePlayerTab, which
' resets that player's three tab buttons and panels before showing the selected one.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Old Control Colors"

#End Region

    ''' <summary>
    ''' Shared by both sync buttons. The button and its parent container both take the pressed
    ''' colours, so the whole surrounding area reads as pressed until Button_Sync_PLAYER_MouseUp
    ''' repaints it.
    ''' </summary>
    Private Sub Button_Sync_PLAYER_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Sync_PLAYER1.MouseDown, Button_Sync_PLAYER2.MouseDown
        Try
            ' Recolouring happens only when the sender's Name is exactly "PLAYER1" or "PLAYER2".
            ' Any other name falls through, and the colours stay as they were.
            Select Case sender.Name
                Case "PLAYER1"
                    sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                    ' The parent's colour is changed here, so the MouseUp handler must restore the
                    ' parent too, or the container keeps the pressed colour.
                    sender.Parent.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                Case "PLAYER2"
                    sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                    sender.Parent.BackColor = Color_ButtonPressed_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            ' An exception raised here, such as from a sender with no Parent, is written to the
            ' log form instead of escaping the event handler.
            MainModule.LogsForm_Add(ex.Message _
                & "'BMS Sync Button MouseDown' in the 'Mixer_V2' Function - " _
                & "CRITICAL ERROR while button click sound was being played.")
        End Try
    End Sub

    ''' <summary>
    ''' Reverses Button_Sync_PLAYER_MouseDown. It uses the same Name cases, so a button that was
    ''' recoloured on press is restored on release.
    ''' </summary>
    Private Sub Button_Sync_PLAYER_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Sync_PLAYER1.MouseUp, Button_Sync_PLAYER2.MouseUp
        Try
            Select Case sender.Name
                Case "PLAYER1"
                    sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                    ' The parent goes back to the player's normal back colour, which matches the
                    ' button, so the container blends with it again.
                    sender.Parent.BackColor = Color_ButtonNormal_PLAYER1_BackColor

                Case "PLAYER2"
                    sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    sender.Parent.BackColor = Color_ButtonNormal_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message _
                & "'BMS Sync Button MouseUp' in the 'Mixer_V2' Function - " _
                & "CRITICAL ERROR while button click sound was being played.")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the sync handlers, using the same pressed colour fields, so pressed sync and
    ''' pause buttons look alike for a player.
    ''' </summary>
    Private Sub Button_Pause_PLAYER_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Pause_PLAYER1.MouseDown, Button_Pause_PLAYER2.MouseDown
        Try
            ' Only the pause buttons, named "BUTTON_STOP_PLAYER1" and "BUTTON_STOP_PLAYER2", are
            ' recoloured.
            Select Case sender.Name
                Case "BUTTON_STOP_PLAYER1"
                    sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                    sender.Parent.BackColor = Color_ButtonPressed_PLAYER1_BackColor

                Case "BUTTON_STOP_PLAYER2"
                    sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                    sender.Parent.BackColor = Color_ButtonPressed_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message _
                & "'BMS Pause Button MouseDown' in the 'Mixer_V2' Function - " _
                & "CRITICAL ERROR while button click sound was being played.")
        End Try
    End Sub

    ''' <summary>
    ''' Restores what Button_Pause_PLAYER_MouseDown changed, keyed on the same two names.
    ''' </summary>
    Private Sub Button_Pause_PLAYER_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Pause_PLAYER1.MouseUp, Button_Pause_PLAYER2.MouseUp
        Try
            Select Case sender.Name
                Case "BUTTON_STOP_PLAYER1"
                    sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                    sender.Parent.BackColor = Color_ButtonNormal_PLAYER1_BackColor

                Case "BUTTON_STOP_PLAYER2"
                    sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    sender.Parent.BackColor = Color_ButtonNormal_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message _
                & "'BMS Pause Button MouseUp' in the 'Mixer_V2' Function - " _
                & "CRITICAL ERROR while button click sound was being played.")
        End Try
    End Sub

#Region "Player Tab Interface"

    ' FOR PLAYER 1 + TAB PAGE INDEX
    Private Sub Button_PlayerTab1_PLAYER1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PlayerTab1_PLAYER1.Click, Button_PlayerTab2_PLAYER1.Click, Button_PlayerTab3_PLAYER1.Click
        ' The Tag is converted with CInt. A Tag of 1, 2 or 3 opens cue, effects or loop. A Tag of
        ' Nothing becomes 0, which hides every panel and highlights no tab. A non-numeric Tag
        ' throws here, and nothing in this handler catches it.
        ChangePlayerTab(0, CInt(sender.Tag))
    End Sub

    ' FOR PLAYER 2 + TAB PAGE INDEX
    Private Sub Button_PlayerTab1_PLAYER2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PlayerTab1_PLAYER2.Click, Button_PlayerTab2_PLAYER2.Click, Button_PlayerTab3_PLAYER2.Click
        ' Same as the player 1 handler, but index 1 makes ChangePlayerTab act only on player 2's
        ' buttons and panels.
        ChangePlayerTab(1, CInt(sender.Tag))
    End Sub

    ' 0 = PLAYER 1
    ' 1 = PLAYER 2
    Private Sub ChangePlayerTab(ByVal nPlayerIndex As Integer, ByVal TabIndex As Integer)

        ' Only the chosen player's controls change. Any index other than 0 or 1 does nothing.
        Select Case nPlayerIndex
            Case 0 ' PLAYER 1

                ' All three tab buttons are reset first, so the previously selected tab loses its
                ' highlight before the new one is set.
                Button_PlayerTab1_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                Button_PlayerTab2_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                Button_PlayerTab3_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor

                ' Hiding every panel before showing one keeps at most one panel visible per
                ' player.
                Panel_Cue_PLAYER1.Visible = False
                Panel_Effects_PLAYER1.Visible = False
                Panel_Loop_PLAYER1.Visible = False

                ' A TabIndex outside 1 to 3 leaves all three panels hidden and no button
                ' highlighted.
                Select Case TabIndex
                    Case 1 ' CUE MODE
                        Panel_Cue_PLAYER1.Visible = True
                        Button_PlayerTab1_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    Case 2 ' EFFECTS MODE
                        Panel_Effects_PLAYER1.Visible = True
                        Button_PlayerTab2_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    Case 3 ' LOOP MODE
                        Panel_Loop_PLAYER1.Visible = True
                        Button_PlayerTab3_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                End Select

            ' Worked case: ChangePlayerTab(1, 2) resets player 2's three buttons and hides its
            ' three panels. It then shows Panel_Effects_PLAYER2 and highlights
            ' Button_PlayerTab2_PLAYER2. Player 1's controls are left untouched.
            Case 1 ' PLAYER 2

                Button_PlayerTab1_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                Button_PlayerTab2_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                Button_PlayerTab3_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor

                Panel_Cue_PLAYER2.Visible = False
                Panel_Effects_PLAYER2.Visible = False
                Panel_Loop_PLAYER2.Visible = False

                Select Case TabIndex
                    Case 1 ' CUE MODE
                        Panel_Cue_PLAYER2.Visible = True
                        Button_PlayerTab1_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    Case 2 ' EFFECTS MODE
                        Panel_Effects_PLAYER2.Visible = True
                        Button_PlayerTab2_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    Case 3 ' LOOP MODE
                        Panel_Loop_PLAYER2.Visible = True
                        Button_PlayerTab3_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                End Select
        End Select

    End Sub

#End Region

End Class
