' Handles the loop controls of the form's two players. Releasing a loop-bounce button stops that
' player's loop and restores the button's normal colors. The In and Out buttons capture the
' current playback position as the loop's start and end points and hand them to Loop_Play. Each
' button's Tag selects the player, either "0"/"1" or "IN0", "OUT0", "IN1", "OUT1", and that index
' picks the entries in the shared per-player arrays LOOP_InPosition, LOOP_OutPosition, LOOP_Status
' and Loaded_File_Format. The MouseDown and MouseUp handlers switch the In/Out buttons between
' pressed and normal colors, and every handler sends caught exceptions to LogsForm_Add.
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Imports AudioSoundEditorF4
Imports AudioSoundRecorderF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " -==( GENERAL FUNCTION )==- "

#Region " == Attributes == "


#End Region

#Region " Button Loop Color "

#End Region

    'Retrieve loaded file format

#End Region

#Region " -==( EVENTS )==- "

#End Region

#Region " == Controls Handles == "

#Region " Player1 "

#Region "Player 1"

    ''' <summary>
    ''' Stop the loop and restore the button colors
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_LoopBounceUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_LoopBounce1_PLAYER1.MouseUp, Button_LoopBounce2_PLAYER1.MouseUp, Button_LoopBounce4_PLAYER1.MouseUp, Button_LoopBounce12_PLAYER1.MouseUp, Button_LoopBounce14_PLAYER1.MouseUp, Button_LoopBounce18_PLAYER1.MouseUp, Button_LoopBounce116_PLAYER1.MouseUp, Button_LoopBounce132_PLAYER1.MouseUp, Button_LoopBounce1_PLAYER2.MouseUp, Button_LoopBounce2_PLAYER2.MouseUp, Button_LoopBounce4_PLAYER2.MouseUp, Button_LoopBounce12_PLAYER2.MouseUp, Button_LoopBounce14_PLAYER2.MouseUp, Button_LoopBounce18_PLAYER2.MouseUp, Button_LoopBounce116_PLAYER2.MouseUp, Button_LoopBounce132_PLAYER2.MouseUp
        Try

            ' Because sender is typed Object, .Tag and the color properties are resolved at run
            ' time. A tag that matches no case leaves the loop and the colors untouched.
            With sender
                Select Case .Tag
                    ' Tag "0" is player 1 (index 0) and tag "1" is player 2 (index 1). The same
                    ' index is passed to Loop_Stop and selects the color set.
                    Case "0"
                        ''STOP looping
                        Loop_Stop(0)

                        ''Restore button state
                        .BackColor = Color_ButtonNormal_PLAYER1_BackColor
                        .ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                    Case "1"
                        ''STOP looping
                        Loop_Stop(1)

                        ''Restore button state
                        .BackColor = Color_ButtonNormal_PLAYER2_BackColor
                        .ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                End Select
            End With

        Catch ex As Exception
            ' The sender's tag is added to the logged text so the failing player can be told
            ' apart.
            LogsForm_Add(ex.ToString & " (Button_LoopBounce_MouseClick() " & sender.Tag & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Store In and Out points of the loop
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_LoopInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoopIn_PLAYER1.Click, Button_LoopOut_PLAYER1.Click, Button_LoopIn_PLAYER2.Click, Button_LoopOut_PLAYER2.Click


        ' Receives the position read from the engine. Whichever case runs writes it before storing
        ' it.
        Dim Position As Double
        Try


            ' Saves the engine's current scale units and switches to milliseconds, so the stored
            ' In and Out points are always in milliseconds.
            Dim LastScaleUnits As AudioDjStudio.enumScaleUnits = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = AudioDjStudio.enumScaleUnits.SCALE_MILLISECONDS

            With sender

                Select Case .Tag
                    ' Files not in M4A format report their position through DJStudio.PositionGet.
                    ' M4A files report it through DisplayVideoPlayer instead, and every case below
                    ' makes the same choice.
                    Case "IN0"
                        ''ADD A IN POINT
                        If Loaded_File_Format(0) <> "M4A" Then
                            DJStudio.PositionGet(0, Position, False)   'Get current position
                        Else
                            DJStudio.DisplayVideoPlayer.PositionGet(0, Position, False)
                        End If
                        ' The new In point overwrites any earlier one, so pressing In again moves
                        ' the loop start.
                        LOOP_InPosition(0) = Position

                        ' Passes "IN" with the player's current LOOP_Status rather than True, so
                        ' Loop_Play receives the existing loop state instead of having it forced
                        ' on.
                        Loop_Play(0, "IN", LOOP_Status(0))

                    Case "OUT0"
                        ''ADD A OUT POINT
                        If LOOP_InPosition(0) <> -1 Then
                            ' The test is written the other way round from the In case, but it
                            ' makes the same M4A choice.
                            If Loaded_File_Format(0) = "M4A" Then
                                DJStudio.DisplayVideoPlayer.PositionGet(0, Position, False)
                            Else
                                DJStudio.PositionGet(0, Position, False)   'Get current position
                            End If
                            LOOP_OutPosition(0) = Position
                            ' Shows the loop On/Off button as pressed, then starts the loop with
                            ' True as the final argument.
                            Button_LoopOnOff_PLAYER1.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                            Button_LoopOnOff_PLAYER1.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor

                            ''PLAY LOOP
                            Loop_Play(0, My.Resources.GlobalString.CHOOSE_BEAT_TIME_01_32, True)
                        End If

                    ' Same steps as "IN0", but for player 2 (index 1).
                    Case "IN1"
                        ''ADD A IN POINT
                        If Loaded_File_Format(1) <> "M4A" Then
                            DJStudio.PositionGet(1, Position, False)   'Get current position
                        Else
                            DJStudio.DisplayVideoPlayer.PositionGet(1, Position, False)
                        End If
                        LOOP_InPosition(1) = Position

                        Loop_Play(1, "IN", LOOP_Status(1))

                    ' Same steps as "OUT0", but for player 2. Here it colors
                    ' Button_LoopOnOff_PLAYER2.
                    Case "OUT1"
                        ''ADD A OUT POINT
                        If LOOP_InPosition(1) <> -1 Then
                            If Loaded_File_Format(1) <> "M4A" Then
                                DJStudio.PositionGet(1, Position, False)   'Get current position
                            Else
                                DJStudio.DisplayVideoPlayer.PositionGet(1, Position, False)
                            End If
                            LOOP_OutPosition(1) = Position
                            Button_LoopOnOff_PLAYER2.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                            Button_LoopOnOff_PLAYER2.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor

                            ''PLAY LOOP
                            Loop_Play(1, My.Resources.GlobalString.CHOOSE_BEAT_TIME_01_32, True)
                        End If
                End Select
            End With

            ' Restores the scale units saved above, so other code that reads positions keeps
            ' working in its own units.
            DJStudio.ScaleUnits = LastScaleUnits

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " (Button_LoopInOut_Click() " & sender.Tag & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Set the pressed colors of the loop button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_LoopInOut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_LoopIn_PLAYER1.MouseDown, Button_LoopOut_PLAYER1.MouseDown, Button_LoopIn_PLAYER2.MouseDown, Button_LoopOut_PLAYER2.MouseDown
        Dim Value As Single
        ' Increase starts at 0, so a tag outside the four listed falls through to player 1's
        ' colors.
        Dim Increase As Single = 0
        Try

            With sender

                ''Find the player of the button
                Select Case .Tag
                    Case "IN0"
                        ' IN and OUT buttons of the same player map to the same index, because
                        ' only the player decides the colors.
                        Increase = 0
                    Case "OUT0"
                        Increase = 0
                    Case "IN1"
                        Increase = 1
                    Case "OUT1"
                        Increase = 1
                End Select

                ' Value carries the player index (0 or 1) into the color selection below.
                Value = Increase

                Select Case Value
                    Case 0
                        .BackColor = Color_ButtonPressed_PLAYER1_BackColor
                        .ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                        ' Setting the hover color equal to the pressed back color keeps the button
                        ' looking pressed while the pointer is still over it.
                        .FlatAppearance.MouseOverBackColor = Color_ButtonPressed_PLAYER1_BackColor
                    Case 1
                        .BackColor = Color_ButtonPressed_PLAYER2_BackColor
                        ' Player 2 uses its own pressed color set, applied the same way.
                        .ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                        .FlatAppearance.MouseOverBackColor = Color_ButtonPressed_PLAYER2_BackColor
                End Select

            End With

        Catch ex As Exception
            LogsForm_Add(ex.ToString & " (Button_LoopInOut_MouseDown() " & sender.Tag & ")")
        End Try
    End Sub

    ''' <summary>
    ''' Restore the normal colors of the loop button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_LoopInOut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_LoopIn_PLAYER1.MouseUp, Button_LoopOut_PLAYER1.MouseUp, Button_LoopIn_PLAYER2.MouseUp, Button_LoopOut_PLAYER2.MouseUp
        Dim Value As Single
        Dim Increase As Single = 0

        Try

            With sender

                ''Find the player of the button
                Select Case .Tag
                    ' Same tag-to-player mapping as in the MouseDown handler, so a button returns
                    ' to the color set of the player it was pressed for.
                    Case "IN0"
                        Increase = 0
                    Case "OUT0"
                        Increase = 0
                    Case "IN1"
                        Increase = 1
                    Case "OUT1"
                        Increase = 1
                End Select

                Value = Increase

                Select Case Value
                    Case 0
                        ' Restores player 1's normal colors, including the hover color that
                        ' MouseDown replaced.
                        .BackColor = Color_ButtonNormal_PLAYER1_BackColor
                        .ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                        .FlatAppearance.MouseOverBackColor = Color_ButtonNormal_PLAYER1_BackColor
                    Case 1
                        .BackColor = Color_ButtonNormal_PLAYER2_BackColor
                        ' Restores player 2's normal colors, including the hover color.
                        .ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                        .FlatAppearance.MouseOverBackColor = Color_ButtonNormal_PLAYER2_BackColor
                End Select

            End With

        Catch ex As Exception
            ' The logged text includes the sender's tag so the failing button can be identified.
            LogsForm_Add(ex.ToString & " (Button_LoopInOut_MouseDown() " & sender.Tag & ")")
        End Try
    End Sub


#End Region

#End Region

#End Region
End Class
