' Adds, removes or jumps to numbered cue points on one of two deck players, keeping each cue
' button, its marker picture box and the waveform line in step with the cue list held by DJStudio.
' ManageCuePoint works out a cue number from the player index and button text, then takes one of
' three paths. Adding stores a position, draws a white line, sets pressed colours and places the
' marker. Removing undoes those steps, and any other operation seeks the player to the stored cue.
' Every path then redraws the full waveform and sets the refresh flag. DJStudio.ScaleUnits is
' changed for the call and put back on both exit paths.
Imports System.Timers


Imports System.Runtime.InteropServices


Imports AudioSoundEditor

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " CuePoint Members "

    ''' <summary>
    ''' CueButton.Tag is the cue identifier passed to DJStudio, and CueButton.Name picks the marker
    ''' picture box. CuePosition is read only when adding; its default of -1 means "use the player's
    ''' current position". Only player indexes 0 and 1 have controls to update. For any other index,
    ''' the cue calls still run, but the button, marker and waveform redraw steps are skipped.
    ''' </summary>
    Private Sub ManageCuePoint(ByVal nPlayerIndex As Short, ByVal CueButton As Windows.Forms.Button, ByVal CueOption As CueOperation, Optional ByVal CuePosition As Double = -1)

        Dim nPosition As Double
        Dim nActualDisplayPosition As Double
        Dim nDuration As Double
        Dim MsPerPixel As Single

        Dim sCueNumber As Integer

        ' Each stage stores a new step number here, so the logged message shows how far the method
        ' got. The number is still 0 if building the cue number fails.
        Dim nHelp As Integer = 0

        Dim dtScaleUnits As AudioDjStudio.enumScaleUnits

        Dim nycolColor As Color

        Try

            ' The caller's ScaleUnits is saved before it is forced to value 0. This way every
            ' position read, stored and sought below uses one unit, and the caller's setting comes
            ' back afterwards.
            dtScaleUnits = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = CType(0, AudioDjStudio.enumScaleUnits)

            ' The player index is put in front of the button text and the resource text is
            ' stripped out, so the same cue digit gives a different number per player. For
            ' example, if the text is that resource string followed by 3, player 1 gives "13" and
            ' player 0 gives "03", which is 3. Text that leaves a non-numeric remainder makes
            ' CShort throw into the outer Catch.
            sCueNumber = CShort(Replace(nPlayerIndex.ToString() & CueButton.Text, My.Resources.GlobalString.FrmMain_ManageCuePoint_Cue, ""))

            nHelp = 1
            If CueOption = CueOperation.AddCue Then

                nHelp = 2
                ' A caller-given position is used both for the stored cue and for the drawn line.
                ' The marker's pixel offset is computed here from it.
                If (CuePosition <> -1) Then

                    nHelp = 5
                    nPosition = CuePosition
                    nActualDisplayPosition = CuePosition

                    ' An empty Loaded_File_Format sends every query and seek to the video player;
                    ' any other value uses the sound calls. The seek branch below uses the same
                    ' test.
                    If Loaded_File_Format(nPlayerIndex) = "" Then
                        DJStudio.DisplayVideoPlayer.DurationGet(nPlayerIndex, nDuration, False)
                    Else
                        DJStudio.SoundDurationGet(nPlayerIndex, nDuration, False)
                    End If

                    nHelp = 6
                    ' The pixel offset is only updated when a duration is known. Otherwise the
                    ' marker is placed at whatever offset is already stored for this player.
                    If (nDuration > 0) Then

                        MsPerPixel = 0
                        If nPlayerIndex = 0 Then
                            MsPerPixel = CSng(nDuration / PictureBox_FullWave_PLAYER1.Width)
                        End If
                        If nPlayerIndex = 1 Then
                            MsPerPixel = CSng(nDuration / PictureBox_FullWave_PLAYER2.Width)
                        End If

                        ' Fix truncates toward zero. For example, a duration of 120000 on a
                        ' 600-pixel-wide waveform gives 200 per pixel, so a cue at 30500 lands on
                        ' pixel 152.
                        m_nCurrentPosInPixels(nPlayerIndex) = CInt(Fix(CSng(CuePosition) / MsPerPixel))

                    End If

                    nHelp = 7

                Else

                    nHelp = 3
                    If Loaded_File_Format(nPlayerIndex) = "" Then

                        ' The position is read twice with the last flag set to True and then
                        ' False. The True value becomes the stored cue, and the False value places
                        ' the waveform line. In this branch m_nCurrentPosInPixels is not
                        ' recomputed, so the marker uses the value already held.
                        DJStudio.DisplayVideoPlayer.PositionGet(nPlayerIndex, nPosition, True)

                        nHelp = 44
                        DJStudio.DisplayVideoPlayer.PositionGet(nPlayerIndex, nActualDisplayPosition, False)

                    Else

                        DJStudio.SoundPositionGet(nPlayerIndex, nPosition, True)

                        nHelp = 4
                        DJStudio.SoundPositionGet(nPlayerIndex, nActualDisplayPosition, False)

                    End If

                End If

                nHelp = 8
                Dim CuePointAddResult As AudioDjStudio.enumErrorCodes
                CuePointAddResult = DJStudio.CuePointsAdd(nPlayerIndex, CueButton.Tag, nPosition)

                nHelp = 9
                ' When adding returns error code -112, the cue with this Tag is moved to the new
                ' position with CuePointsSetPos, so pressing the same button again updates the
                ' cue.
                If (CuePointAddResult = CType(-112, AudioDjStudio.enumErrorCodes)) Then

                    nHelp = 10
                    DJStudio.CuePointsSetPos(nPlayerIndex, CueButton.Tag, nPosition)

                    nHelp = 11

                End If

                nHelp = 12

                'If waveform bitmap view visibility is enabled then you need to add a white vertical line on the waveform at CuePosition      
                nycolColor = Color.White
                ' The line is keyed by sCueNumber. The remove branch deletes it by the same
                ' number, so the two branches must build the number the same way.
                DJStudio.DisplayWaveform.BitmapViewVerticalLineAdd(nPlayerIndex, sCueNumber, nActualDisplayPosition, nycolColor, CType(2, AudioDjStudio.enumWaveformLineModes), 2)

                nHelp = 13
                Select Case nPlayerIndex

                    Case 0

                        CueButton.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                        CueButton.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                        CueButton.FlatAppearance.MouseDownBackColor = Color_ButtonPressed_PLAYER1_BackColor

                        nHelp = 14
                        Dim nCueButtonPictureBox As PictureBox = Nothing

                        ' CueButton.Name must equal one of the eight player-1 resource names.
                        ' Otherwise the picture box stays Nothing, the next lines throw, and the
                        ' log shows step 15.
                        Select Case CueButton.Name
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_1_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint1_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_2_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint2_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_3_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint3_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_4_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint4_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_5_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint5_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_6_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint6_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_7_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint7_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_8_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint8_PLAYER1
                        End Select

                        nHelp = 15
                        nCueButtonPictureBox.Top = PictureBox_FullWave_PLAYER1.Top
                        ' The marker's left edge is the waveform's left plus the cue's pixel
                        ' offset, shifted 2 pixels left.
                        nCueButtonPictureBox.Left = PictureBox_FullWave_PLAYER1.Left + m_nCurrentPosInPixels(0) - 2
                        nCueButtonPictureBox.Visible = True

                        ' Positions of 3,600,000 or more (60000 times 60) are formatted with the
                        ' second argument True, and smaller ones with False.
                        If (nPosition >= ((60000 * 60))) Then
                            ToolTip_Main.SetToolTip(nCueButtonPictureBox, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue & CueButton.Text & My.Resources.GlobalString.FrmMain_SetFormCtrlText_At & DJStudio.FromMsToFormattedTime(nPosition, True, False, "", "", 2))
                        Else
                            ToolTip_Main.SetToolTip(nCueButtonPictureBox, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue & CueButton.Text & My.Resources.GlobalString.FrmMain_SetFormCtrlText_At & DJStudio.FromMsToFormattedTime(nPosition, False, False, "", "", 2))
                        End If

                        nHelp = 16

                    Case 1

                        CueButton.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                        CueButton.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                        CueButton.FlatAppearance.MouseDownBackColor = Color_ButtonPressed_PLAYER2_BackColor

                        nHelp = 17
                        Dim nCueButtonPictureBox As PictureBox = Nothing

                        Select Case CueButton.Name
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_1_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint1_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_2_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint2_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_3_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint3_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_4_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint4_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_5_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint5_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_6_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint6_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_7_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint7_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_8_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint8_PLAYER2
                        End Select

                        nHelp = 18
                        nCueButtonPictureBox.Top = PictureBox_FullWave_PLAYER2.Top
                        nCueButtonPictureBox.Left = PictureBox_FullWave_PLAYER2.Left + m_nCurrentPosInPixels(1) - 2

                        nCueButtonPictureBox.Visible = True

                        ' The comparison and branch order are reversed compared with player 1, but
                        ' the result is the same: True only at 3,600,000 or more.
                        If (nPosition < ((60000 * 60))) Then
                            ToolTip_Main.SetToolTip(nCueButtonPictureBox, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue & CueButton.Text & My.Resources.GlobalString.FrmMain_SetFormCtrlText_At & DJStudio.FromMsToFormattedTime(nPosition, False, False, "", "", 2))
                        Else
                            ToolTip_Main.SetToolTip(nCueButtonPictureBox, My.Resources.GlobalString.FrmMain_SetFormCtrlText_Cue & CueButton.Text & My.Resources.GlobalString.FrmMain_SetFormCtrlText_At & DJStudio.FromMsToFormattedTime(nPosition, True, False, "", "", 2))
                        End If

                        nHelp = 19

                End Select

            ElseIf CueOption = CueOperation.RemoveCue Then

                nHelp = 20
                ' The cue is removed by the same Tag it was added with. The line, button and
                ' marker are reset next, whether or not a cue existed.
                DJStudio.CuePointsRemove(nPlayerIndex, CueButton.Tag)

                nHelp = 21
                ' Line removal has its own handler, so a failure here is only logged with the cue
                ' number and player index. The button and marker are still reset afterwards.
                Try

                    'If waveform bitmap view visibility is enabled then you need to remove the vertical line    
                    DJStudio.DisplayWaveform.BitmapViewVerticalLineRemove(nPlayerIndex, CShort(sCueNumber))

                Catch ex As Exception

                    LogsForm_Add(ex.Message & My.Resources.GlobalString.FrmMain_ManageCuePoint & nHelp.ToString() & My.Resources.GlobalString.FrmMain_ManageCuePoint_Cue & sCueNumber.ToString() & Param_2 & nPlayerIndex.ToString())

                End Try

                nHelp = 22
                Select Case nPlayerIndex

                    Case 0

                        CueButton.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                        CueButton.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
                        CueButton.FlatAppearance.MouseDownBackColor = Color_ButtonNormal_PLAYER1_BackColor

                        nHelp = 23
                        Dim nCueButtonPictureBox As PictureBox = Nothing

                        Select Case CueButton.Name
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_1_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint1_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_2_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint2_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_3_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint3_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_4_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint4_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_5_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint5_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_6_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint6_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_7_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint7_PLAYER1
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_8_PLAYER1
                                nCueButtonPictureBox = PictureBox_CuePoint8_PLAYER1
                        End Select

                        nHelp = 24
                        ' The marker is hidden and parked at the waveform's top-left corner. A
                        ' later add always sets Top and Left again before showing it.
                        nCueButtonPictureBox.Visible = False
                        nCueButtonPictureBox.Top = PictureBox_FullWave_PLAYER1.Top
                        nCueButtonPictureBox.Left = PictureBox_FullWave_PLAYER1.Left

                        nHelp = 25

                    Case 1

                        CueButton.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                        CueButton.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                        CueButton.FlatAppearance.MouseDownBackColor = Color_ButtonNormal_PLAYER2_BackColor

                        Dim nCueButtonPictureBox As PictureBox = Nothing

                        Select Case CueButton.Name
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_1_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint1_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_2_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint2_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_3_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint3_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_4_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint4_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_5_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint5_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_6_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint6_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_7_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint7_PLAYER2
                            Case My.Resources.GlobalString.FrmMain_ManageCuePoint_btnCue_8_PLAYER2
                                nCueButtonPictureBox = PictureBox_CuePoint8_PLAYER2
                        End Select

                        nHelp = 26
                        nCueButtonPictureBox.Visible = False
                        nCueButtonPictureBox.Top = PictureBox_FullWave_PLAYER2.Top
                        nCueButtonPictureBox.Left = PictureBox_FullWave_PLAYER2.Left

                End Select

            Else

                nHelp = 27
                ' A negative value from CuePointsGetPos is treated as 0. This way a missing cue
                ' seeks to the start and never passes a negative number to CUInt.
                nPosition = DJStudio.CuePointsGetPos(nPlayerIndex, CueButton.Tag)
                If nPosition < 0 Then
                    nPosition = 0
                End If

                If Loaded_File_Format(nPlayerIndex) = "" Then

                    ' When the video player's status equals 1, it is paused before the seek and
                    ' resumed after it. In any other status it is only sought.
                    If DJStudio.GetPlayerStatus(nPlayerIndex) = CType(1, AudioDjStudio.enumPlayerStatus) Then
                        DJStudio.DisplayVideoPlayer.Pause(nPlayerIndex)
                        DJStudio.DisplayVideoPlayer.Seek(nPlayerIndex, CUInt(nPosition))
                        DJStudio.DisplayVideoPlayer.Resume(nPlayerIndex)
                    Else
                        DJStudio.DisplayVideoPlayer.Seek(nPlayerIndex, CUInt(nPosition))
                    End If

                Else

                    DJStudio.SeekSound(nPlayerIndex, nPosition)

                End If

                nHelp = 28

            End If

            ' Redraws the full waveform with the player's stored pixel offset. It then sets the
            ' refresh flag so the view keeps updating after an add, remove or seek.
            Select Case nPlayerIndex

                Case 0

                    nHelp = 29
                    DrawWaveformFull(0, PictureBox_FullWave_PLAYER1, m_nCurrentPosInPixels(nPlayerIndex))
                    m_bEnableRefreshWaveformFull(0) = True

                    nHelp = 30

                Case 1

                    nHelp = 31
                    DrawWaveformFull(1, PictureBox_FullWave_PLAYER2, m_nCurrentPosInPixels(nPlayerIndex))
                    m_bEnableRefreshWaveformFull(1) = True

            End Select

            nHelp = 32
            ' Restores the caller's ScaleUnits on the normal path.
            DJStudio.ScaleUnits = dtScaleUnits

        Catch ex As Exception

            ' ScaleUnits is put back here as well as on the normal path above. The step number
            ' here shows which call failed.
            DJStudio.ScaleUnits = dtScaleUnits
            LogsForm_Add(ex.Message & My.Resources.GlobalString.FrmMain_ManageCuePoint & nHelp.ToString())

        End Try

    End Sub

#End Region

End Class
