' Handles mouse presses and releases on the loop controls of both decks. The controls step a
' deck's loop length through LOOP_BeatTimeArray, switch the loop on or off, or jump straight to a
' fixed length, and each held button is recolored. Two per-deck arrays are shared with Loop_Play
' and Loop_Stop: LOOP_BeatTime holds the index of the selected length, and LOOP_Status is read as
' the deck's current loop state. Deck 0 is the first player and deck 1 the second. MouseDown
' paints a button with its player's pressed colors and MouseUp restores the normal ones, so the
' two handlers work as a pair, and every failure goes to LogsForm_Add together with the control's
' name.
Imports AudioDjStudioF4
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Math

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch works only on its own deck's entries of LOOP_BeatTime and LOOP_Status. The deck
    ''' number left in Player then picks the pressed colors painted at the end.
    ''' </summary>
    Private Sub Button_LoopMinus_PLAYER1_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_LoopMinus_PLAYER1.MouseDown, Button_LoopPlus_PLAYER1.MouseDown, Button_LoopOnOff_PLAYER1.MouseDown, Button_LoopMinus_PLAYER2.MouseDown, Button_LoopPlus_PLAYER2.MouseDown, Button_LoopOnOff_PLAYER2.MouseDown
        Try
            ' Player is a Single, but in this method it only ever holds 0 or 1. It starts at 0, so
            ' the first player's branches would give the same result without setting it.
            Dim Player As Single = 0

            ' sender is an Object, so Name and the color members are resolved at run time. A
            ' sender without them throws, and the Catch handles it.
            Select Case sender.Name
                Case "Button_LoopMinus_PLAYER1"
                    ' The index stops at 0. With LOOP_BeatTime(0) at 2, one press moves it to 1
                    ' and calls Loop_Play with LOOP_BeatTimeArray(1) and the deck's current
                    ' LOOP_Status(0), not True. At 0 the press changes nothing.
                    If LOOP_BeatTime(0) > 0 Then
                        LOOP_BeatTime(0) -= 1
                        Loop_Play(0, LOOP_BeatTimeArray(LOOP_BeatTime(0)), LOOP_Status(0))
                        Player = 0
                    End If

                Case "Button_LoopPlus_PLAYER1"
                    ' Count - 1 is the last valid index. With eight lengths in the array, the
                    ' index can rise no higher than 7.
                    If LOOP_BeatTime(0) < LOOP_BeatTimeArray.Count - 1 Then
                        LOOP_BeatTime(0) += 1
                        Loop_Play(0, LOOP_BeatTimeArray(LOOP_BeatTime(0)), LOOP_Status(0))
                        Player = 0
                    End If

                Case "Button_MasterLoop_PLAYER1"
                    ' This is a toggle. When the loop is off, it is played at the deck's stored
                    ' length with True. When it is on, Loop_Stop runs and Exit Sub leaves before
                    ' the recolor, so the button is not painted as pressed.
                    If Not LOOP_Status(0) Then
                        Loop_Play(0, LOOP_BeatTimeArray(LOOP_BeatTime(0)), True)
                        Player = 0
                    Else
                        Loop_Stop(0)
                        Exit Sub
                    End If

                Case "Button_LoopMinus_PLAYER2"
                    ' For the second player, Player is set before the bound check. The button
                    ' therefore turns pressed even when the index is already at its limit and
                    ' nothing else changes.
                    Player = 1
                    If LOOP_BeatTime(1) > 0 Then
                        LOOP_BeatTime(1) -= 1
                        Loop_Play(1, LOOP_BeatTimeArray(LOOP_BeatTime(1)), LOOP_Status(1))
                    End If

                Case "Button_LoopPlus_PLAYER2"
                    Player = 1
                    If LOOP_BeatTime(1) < LOOP_BeatTimeArray.Count - 1 Then
                        LOOP_BeatTime(1) += 1
                        Loop_Play(1, LOOP_BeatTimeArray(LOOP_BeatTime(1)), LOOP_Status(1))
                    End If

                Case "Button_MasterLoop_PLAYER2"
                    If Not LOOP_Status(1) Then
                        Loop_Play(1, LOOP_BeatTimeArray(LOOP_BeatTime(1)), True)
                        Player = 1
                    Else
                        Loop_Stop(1)
                        Exit Sub
                    End If
            End Select

            ' The border takes the back color, so the flat button shows no separate outline in its
            ' pressed state.
            Select Case Player
                Case 0
                    sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonPressed_PLAYER1_BackColor
                Case 1
                    sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonPressed_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            ' The exception's message and the control's name are written on separate lines, and
            ' the exception goes no further than this handler.
            LogsForm_Add(ex.Message & vbNewLine & sender.Name & vbNewLine)

        End Try
    End Sub

    ''' <summary>
    ''' Restores the normal colors of the matching player after a press. It changes no loop state
    ''' and reads no loop arrays.
    ''' </summary>
    Private Sub Button_LoopMinus_PLAYER1_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_LoopMinus_PLAYER1.MouseUp, Button_LoopPlus_PLAYER1.MouseUp, Button_LoopOnOff_PLAYER1.MouseUp, Button_LoopMinus_PLAYER2.MouseUp, Button_LoopPlus_PLAYER2.MouseUp, Button_LoopOnOff_PLAYER2.MouseUp
        Try
            Dim Player As Single = 0

            Select Case sender.Name
                Case "Button_LoopMinus_PLAYER1"
                    Player = 0
                Case "Button_LoopPlus_PLAYER1"
                    Player = 0
                Case "Button_MasterLoop_PLAYER1"
                    ' -1 matches neither color case below, so these buttons keep whatever colors
                    ' they have when the mouse is released.
                    Player = -1
                Case "Button_LoopMinus_PLAYER2"
                    Player = 1
                Case "Button_LoopPlus_PLAYER2"
                    Player = 1
                Case "Button_MasterLoop_PLAYER2"
                    Player = -1
            End Select

            Select Case Player
                Case 0
                    sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonNormal_PLAYER1_BackColor
                Case 1
                    sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonNormal_PLAYER2_BackColor
            End Select

        Catch ex As Exception
            LogsForm_Add(ex.Message & vbNewLine & sender.Name & vbNewLine)
        End Try
    End Sub


    ''' <summary>
    ''' Unlike the minus and plus buttons, a bounce always calls Loop_Play with True. It passes the
    ''' loop length its button shows, one of the entries of LOOP_BeatTimeArray.
    ''' </summary>
    Private Sub Button_LoopBounceDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button_LoopBounce1_PLAYER1.MouseDown, Button_LoopBounce2_PLAYER1.MouseDown, Button_LoopBounce4_PLAYER1.MouseDown, Button_LoopBounce12_PLAYER1.MouseDown, Button_LoopBounce14_PLAYER1.MouseDown, Button_LoopBounce18_PLAYER1.MouseDown, Button_LoopBounce116_PLAYER1.MouseDown, Button_LoopBounce132_PLAYER1.MouseDown, Button_LoopBounce1_PLAYER2.MouseDown, Button_LoopBounce2_PLAYER2.MouseDown, Button_LoopBounce4_PLAYER2.MouseDown, Button_LoopBounce12_PLAYER2.MouseDown, Button_LoopBounce14_PLAYER2.MouseDown, Button_LoopBounce18_PLAYER2.MouseDown, Button_LoopBounce116_PLAYER2.MouseDown, Button_LoopBounce132_PLAYER2.MouseDown
        Try
            Dim Player As Single = 0
            Dim CMD As String = ""

            ' Each bounce button maps to one localized resource string that names a loop length.
            ' The same eight strings serve both players; only the deck number differs.
            Select Case sender.Name
                Case "Button_LoopBounce1_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beat
                    Player = 0
                Case "Button_LoopBounce2_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beats_2
                    Player = 0
                Case "Button_LoopBounce3_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_HalfBeat
                    Player = 0
                Case "Button_LoopBounce4_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beats_4
                    Player = 0
                Case "Button_LoopBounce5_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_4
                    Player = 0
                Case "Button_LoopBounce6_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_8
                    Player = 0
                Case "Button_LoopBounce7_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_16
                    Player = 0
                Case "Button_LoopBounce8_PLAYER1"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_32
                    Player = 0
                Case "Button_LoopBounce1_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beat
                    Player = 1
                Case "Button_LoopBounce2_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beats_2
                    Player = 1
                Case "Button_LoopBounce3_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_HalfBeat
                    Player = 1
                Case "Button_LoopBounce4_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_Beats_4
                    Player = 1
                Case "Button_LoopBounce5_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_4
                    Player = 1
                Case "Button_LoopBounce6_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_8
                    Player = 1
                Case "Button_LoopBounce7_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_16
                    Player = 1
                Case "Button_LoopBounce8_PLAYER2"
                    CMD = My.Resources.GlobalString.ComboBox3_Items_1_32
                    Player = 1
            End Select

            ' LOOP_BeatTime is not updated here. After a bounce, the next minus or plus press
            ' therefore steps from the index stored before it, not from the bounce length.
            Loop_Play(CInt(Player), CMD, True)

            ' The pressed colors are painted only after Loop_Play returns. If Loop_Play throws,
            ' the Catch logs the error and the button keeps its old colors.
            Select Case Player
                Case 0
                    sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonPressed_PLAYER1_BackColor
                Case 1
                    sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                    sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                    sender.FlatAppearance.BorderColor = Color_ButtonPressed_PLAYER2_BackColor
            End Select


        Catch ex As Exception
            ' Same logging as the other handlers: the message first, then the name of the button
            ' that raised the error.
            LogsForm_Add(ex.Message & vbNewLine & sender.Name & vbNewLine)
        End Try
    End Sub
End Class
