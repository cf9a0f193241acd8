' Drives the two-deck beat bar and tempo sync: each player has four label boxes, one of which is
' lit and carries a playback position in its Tag. SetBeatBarShow lights a box and records the
' position. SelectBeatBar later reads that Tag back and selects the matching cue point, sending it
' to the video player for ".oam" files and to DJStudio otherwise. ClearBeatBar blanks the boxes,
' and SyncPlayer moves one deck's pitch slider toward the other deck's BPM while sharing the
' Beat_ActiveSyncPLAYER1/2 flags with the rest of the form. Each method catches its own exceptions
' and logs the message with a method tag instead of rethrowing.
Imports System.IO.IsolatedStorage
Imports System.Management
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports AudioDjStudio


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Player index 0 maps to the PLAYER1 labels and 1 to PLAYER2; any other index changes nothing.
    ''' All four boxes are switched off first, so at most one box per player is lit afterwards. A
    ''' BoxNumber outside 1 to 4 leaves all four off and updates no Tag.
    ''' </summary>
    Private Sub SetBeatBarShow(ByVal nPlayerIndex As Integer, ByVal Position As UInteger, ByVal BoxNumber As Integer)

        Try
            Select Case nPlayerIndex
                Case 0
                    ' Standard
                    Label_Beat1_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat2_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat3_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat4_PLAYER1.BackColor = Beat_BoxColor_Off

                    Select Case BoxNumber
                        Case 1
                            Label_Beat1_PLAYER1.BackColor = Beat_BoxColor_PLAYER1
                            ' Only the lit box gets a new Tag; the unlit boxes keep whatever
                            ' position they were last given.
                            Label_Beat1_PLAYER1.Tag = Position.ToString
                        Case 2
                            Label_Beat2_PLAYER1.BackColor = Beat_BoxColor_PLAYER1
                            Label_Beat2_PLAYER1.Tag = Position.ToString
                        Case 3
                            Label_Beat3_PLAYER1.BackColor = Beat_BoxColor_PLAYER1
                            Label_Beat3_PLAYER1.Tag = Position.ToString
                        Case 4
                            Label_Beat4_PLAYER1.BackColor = Beat_BoxColor_PLAYER1
                            Label_Beat4_PLAYER1.Tag = Position.ToString
                    End Select

                Case 1
                    ' Standard
                    Label_Beat1_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat2_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat3_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat4_PLAYER2.BackColor = Beat_BoxColor_Off

                    Select Case BoxNumber
                        Case 1
                            Label_Beat1_PLAYER2.BackColor = Beat_BoxColor_PLAYER2
                            Label_Beat1_PLAYER2.Tag = Position.ToString
                        Case 2
                            Label_Beat2_PLAYER2.BackColor = Beat_BoxColor_PLAYER2
                            Label_Beat2_PLAYER2.Tag = Position.ToString
                        Case 3
                            Label_Beat3_PLAYER2.BackColor = Beat_BoxColor_PLAYER2
                            Label_Beat3_PLAYER2.Tag = Position.ToString
                        Case 4
                            Label_Beat4_PLAYER2.BackColor = Beat_BoxColor_PLAYER2
                            Label_Beat4_PLAYER2.Tag = Position.ToString
                    End Select

            End Select
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Form_Form1_SetBeatBarShow")
        End Try

    End Sub
    ''' <summary>
    ''' Turns a clicked box back into a cue point selection for the given player. The branching
    ''' mirrors SetBeatBarShow, and an unknown player or box leaves the number empty.
    ''' </summary>
    Private Sub SelectBeatBar(ByVal nPlayerIndex As Integer, ByVal BoxNumber As Integer)
        Try
            ' Standard
            Dim tmp_MyNumber As String = ""
            Select Case nPlayerIndex
                Case 0
                    Select Case BoxNumber
                        Case 1
                            ' The position comes from the Tag written by SetBeatBarShow.
                            tmp_MyNumber = Trim(Label_Beat1_PLAYER1.Tag)
                        Case 2
                            tmp_MyNumber = Trim(Label_Beat2_PLAYER1.Tag)
                        Case 3
                            tmp_MyNumber = Trim(Label_Beat3_PLAYER1.Tag)
                        Case 4
                            tmp_MyNumber = Trim(Label_Beat4_PLAYER1.Tag)
                    End Select

                Case 1
                    Select Case BoxNumber
                        Case 1
                            tmp_MyNumber = Trim(Label_Beat1_PLAYER2.Tag)
                        Case 2
                            tmp_MyNumber = Trim(Label_Beat2_PLAYER2.Tag)
                        Case 3
                            tmp_MyNumber = Trim(Label_Beat3_PLAYER2.Tag)
                        Case 4
                            tmp_MyNumber = Trim(Label_Beat4_PLAYER2.Tag)
                    End Select
            End Select

            ' An empty Tag, from a box that was never shown or an index that matched nothing,
            ' falls back to "0", so point 1 is selected.
            If tmp_MyNumber = "" OrElse tmp_MyNumber < 0 Then
                ' PAS DE COUPS DE BEAT
                tmp_MyNumber = "0"
            End If

            ' Loaded_File_Format is indexed by player, so each deck picks its own route.
            If Loaded_File_Format(nPlayerIndex) = ".oam" Then
                ' When PlayerGetStatus returns 1, the video player's cue point is made inactive,
                ' re-selected and made active again. For any other status, only the selection
                ' changes.
                If DJStudio.PlayerGetStatus(nPlayerIndex) = 1 Then
                    DJStudio.DisplayVideoPlayer.CuePoint_SetInactive(nPlayerIndex)
                    ' Points are counted from 1, so the Tag's position 1500 selects point 1501.
                    DJStudio.DisplayVideoPlayer.CuePoint_SetSelectPoint(nPlayerIndex, CUInt(tmp_MyNumber) + 1)
                    DJStudio.DisplayVideoPlayer.CuePoint_SetActive(nPlayerIndex)
                Else
                    DJStudio.DisplayVideoPlayer.CuePoint_SetSelectPoint(nPlayerIndex, CUInt(tmp_MyNumber) + 1)
                End If
            Else
                DJStudio.CuePoint_SetSelectPoint(nPlayerIndex, CUInt(tmp_MyNumber) + 1)
            End If
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Form_Form1_SelectBeatBar")
        End Try

    End Sub
    ''' <summary>
    ''' Resets box text and colours but leaves the Tags untouched, so SelectBeatBar still reads the
    ''' old positions after a clear. Player 1's second box shows "--" while all of player 2's boxes
    ''' go empty.
    ''' </summary>
    Private Sub ClearBeatBar(ByVal nPlayerIndex As Integer)
        Try
            ' Standard
            Select Case nPlayerIndex
                Case 0

                    Label_Beat1_PLAYER1.Text = ""
                    Label_Beat2_PLAYER1.Text = "--"
                    Label_Beat3_PLAYER1.Text = ""
                    Label_Beat4_PLAYER1.Text = ""
                    Label_Beat1_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat2_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat3_PLAYER1.BackColor = Beat_BoxColor_Off
                    Label_Beat4_PLAYER1.BackColor = Beat_BoxColor_Off

                Case 1

                    Label_Beat1_PLAYER2.Text = ""
                    Label_Beat2_PLAYER2.Text = ""
                    Label_Beat3_PLAYER2.Text = ""
                    Label_Beat4_PLAYER2.Text = ""

                    Label_Beat1_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat2_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat3_PLAYER2.BackColor = Beat_BoxColor_Off
                    Label_Beat4_PLAYER2.BackColor = Beat_BoxColor_Off

            End Select
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Form_Form1_ClearBeatBar")
        End Try


    End Sub


    Private Sub SyncPlayer(ByVal nPlayerIndex As Integer)

        Try

            ' Both flags are cleared before any check. An early exit, whether from a stopped
            ' player or a BPM gap over 50, therefore leaves neither deck marked as synced.
            Beat_ActiveSyncPLAYER1 = False
            Beat_ActiveSyncPLAYER2 = False
            ' With a status of 0 nothing past the flag reset runs; the deck being adjusted is
            ' nPlayerIndex, and the other deck is only read.
            If DJStudio.PlayerGetStatus(nPlayerIndex) <> 0 Then
                Dim BPM_Player1 As Double
                Dim BPM_Player2 As Double
                Dim Pitch_Down_PLAYER1 As Long
                Dim Pitch_Up_PLAYER1 As Long
                Dim Pitch_Down_PLAYER2 As Long
                Dim Pitch_Up_PLAYER2 As Long

                ' Val reads the leading number of the label text; text with no leading number
                ' gives 0.
                BPM_Player1 = Val(Label_BPM_PLAYER1.Text)
                BPM_Player2 = Val(Label_BPM_PLAYER2.Text)

                Select Case nPlayerIndex
                    Case 0
                        ' Example: deck 1 shows 128 and deck 2 shows 126. The gap is 2, at most
                        ' 50, so deck 1's slider steps down by one until its label reads 126 or
                        ' less, or until the slider reaches MinValue. A gap of 60 exits with no
                        ' change. Equal BPMs skip both branches and still set the flag.
                        If (BPM_Player1 > BPM_Player2) Then
                            If (BPM_Player1 - BPM_Player2 <= 50) Then
                                Do
                                    Pitch_Down_PLAYER1 = TrackBar_Pitch_PLAYER1.Value
                                    Pitch_Down_PLAYER1 = Pitch_Down_PLAYER1 - 1
                                    TrackBar_Pitch_PLAYER1.Value = Pitch_Down_PLAYER1
                                    ' DoEvents lets pending messages run between steps. The Loop
                                    ' Until test re-reads both BPM labels each step, so the loop
                                    ' ends early only if the label text changes while the slider
                                    ' moves; otherwise it runs to the slider limit.
                                    My.Application.DoEvents()
                                Loop Until Val(Label_BPM_PLAYER1.Text) <= Val(Label_BPM_PLAYER2.Text) Or TrackBar_Pitch_PLAYER1.MinValue = TrackBar_Pitch_PLAYER1.Value
                            Else
                                Exit Sub
                            End If
                        ElseIf (BPM_Player1 < BPM_Player2) Then
                            If (BPM_Player2 - BPM_Player1 <= 50) Then
                                Do
                                    Pitch_Up_PLAYER1 = TrackBar_Pitch_PLAYER1.Value
                                    Pitch_Up_PLAYER1 = Pitch_Up_PLAYER1 + 1
                                    TrackBar_Pitch_PLAYER1.Value = Pitch_Up_PLAYER1
                                    My.Application.DoEvents()
                                Loop Until Val(Label_BPM_PLAYER1.Text) >= Val(Label_BPM_PLAYER2.Text) Or TrackBar_Pitch_PLAYER1.MaxValue = TrackBar_Pitch_PLAYER1.Value
                            Else
                                Exit Sub
                            End If
                        End If
                        ' Reached whichever way the loop ends, so a deck that stops at the slider
                        ' limit without matching is still flagged as synced.
                        Beat_ActiveSyncPLAYER1 = True

                    Case 1
                        ' Mirrors the deck 1 case with the roles swapped. The lower branch tests
                        ' the over-50 gap first and exits, which has the same effect as the upper
                        ' branch's check.
                        If (BPM_Player2 > BPM_Player1) Then
                            If (BPM_Player2 - BPM_Player1 <= 50) Then
                                Do
                                    Pitch_Down_PLAYER2 = TrackBar_Pitch_PLAYER2.Value
                                    Pitch_Down_PLAYER2 = Pitch_Down_PLAYER2 - 1
                                    TrackBar_Pitch_PLAYER2.Value = Pitch_Down_PLAYER2
                                    My.Application.DoEvents()
                                Loop Until Val(Label_BPM_PLAYER2.Text) <= Val(Label_BPM_PLAYER1.Text) Or TrackBar_Pitch_PLAYER2.MinValue = TrackBar_Pitch_PLAYER2.Value
                            Else
                                Exit Sub
                            End If
                        ElseIf (BPM_Player2 < BPM_Player1) Then
                            If (BPM_Player1 - BPM_Player2 > 50) Then
                                Exit Sub
                            Else
                                Do
                                    Pitch_Up_PLAYER2 = TrackBar_Pitch_PLAYER2.Value
                                    Pitch_Up_PLAYER2 = Pitch_Up_PLAYER2 + 1
                                    TrackBar_Pitch_PLAYER2.Value = Pitch_Up_PLAYER2
                                    My.Application.DoEvents()
                                Loop Until Val(Label_BPM_PLAYER2.Text) >= Val(Label_BPM_PLAYER1.Text) Or TrackBar_Pitch_PLAYER2.MaxValue = TrackBar_Pitch_PLAYER2.Value
                            End If
                        End If
                        Beat_ActiveSyncPLAYER2 = True
                End Select
            End If
        Catch ex As Exception
            ' Any exception, including one from setting a slider value, ends the sync with both
            ' flags as they were at that point.
            LogsForm_Add(ex.Message & "Form_Form1_SyncPlayer")
        End Try

    End Sub


End Class
