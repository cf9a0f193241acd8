Option Explicit On
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Security.Cryptography
Imports AudioDjStudio

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    '
    '

    ' ***** Index of the Beat selected in the Beats List of Each Player

    ' ***** Milisecons for 1 Beat of Each Player

    ' ***** Position of the selected Beat of Each Player (-1 = no Beat selected)

    ' ***** Format of the File loaded on Each Player

#Region "---------------------------------------------------------------------------------- Loop Code"


#Region " --- Variable Decleration "

    ' ***** Contain the Status of the Loop for Each Player. True=ON, False=OFF

    ' ***** Contain the Start Position for LOOP for Each Player

    ' ***** Contain the End Position for LOOP for Each Player

    ' ***** 1 Beat Size contain Milisecons for 1 Beat

    ' ***** Contain the Normal Colour for LOOP Button when it is OFF (we get it from Skin)

#End Region

#Region " --- Functions .... FUNCTION Name: Loop_Play "

    ''' <summary>
    ''' Loop a Song Segment each nTimes Beat
    ''' </summary>
    ''' <param name="nPlayerIndex"></param>
    ''' <param name="BeatTime">Loop will be applied each nTimes Beat</param>
    ''' <param name="ApplyLoop">If True the Loop is started on the Player</param>
    ''' <remarks></remarks>
    Private Sub Loop_Play(ByVal nPlayerIndex As Integer, ByVal BeatTime As String, ByVal ApplyLoop As Boolean)

        ' ***** Contain the Text added to the LOOP Button
        Dim ButtonSuffix As String = ""

        ' ***** Contain the Start and End Position of the Loop
        Dim StartPosition As Double
        Dim EndPosition As Double

        ' ***** Contain the Scale Units used before the Loop was calculated
        Dim OldScaleUnits As AudioDjStudio.enumScaleUnits
        Dim ScaleUnitsChanged As Boolean = False

        ' ***** Contain the Text of the LOOP Button
        Dim ButtonText As String

        ' ***** Contain the Size of the Time we want to Loop
        Dim LoopLength As Double

        ' Positions are worked out in milliseconds. With ApplyLoop False, only the positions and
        ' the button label change, and LOOP_Status is left as it was. Exceptions are logged and
        ' swallowed, so the caller gets no error.
        Try

            ' Used when BeatTime matches no case below. The 1 ms length is then raised to 50 ms by
            ' the minimum-length rule.
            LoopLength = 1

            ButtonSuffix = ""
            ' Kept so the units in use before this call can be put back once the loop is set.
            OldScaleUnits = DJStudio.ScaleUnits

            ' ***** Work in Milisecons while the Loop is calculated
            DJStudio.ScaleUnits = AudioDjStudio.enumScaleUnits.SCALE_MILLISECONDS
            ScaleUnitsChanged = True

            ' ***** Get Milisecons for 1 Beat for this particular Player
            If nPlayerIndex = 0 Then
                ' Only indexes 0 and 1 set the beat size. Any other index keeps the value from the
                ' previous call.
                LOOP_BeatSize = Beat_SizeMilisec_PLAYER1

            ElseIf nPlayerIndex = 1 Then
                LOOP_BeatSize = Beat_SizeMilisec_PLAYER2

            End If

            ' - Check the Proportionate ....
            Select Case BeatTime

                Case My.Resources.GlobalString.ComboBox3_Items_HalfBeat 'Half Beat ...
                    ' Example: a 500 ms beat gives a 250 ms half-beat loop. At 1/32 the same beat
                    ' gives about 15.6 ms, which is raised to 50 ms below.
                    LoopLength = LOOP_BeatSize / 2
                    ButtonSuffix = " (1/2)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beat 'Beat ...
                    LoopLength = LOOP_BeatSize
                    ButtonSuffix = " (1)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beats_2 '2 Beats ...
                    LoopLength = LOOP_BeatSize * 2
                    ButtonSuffix = " (2)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beats_4 '4 Beats ...
                    LoopLength = LOOP_BeatSize * 4
                    ButtonSuffix = " (4)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beats_8 '8 Beats ...
                    LoopLength = LOOP_BeatSize * 8
                    ButtonSuffix = " (8)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beats_16 '16 Beats ...
                    LoopLength = LOOP_BeatSize * 16
                    ButtonSuffix = " (16)"

                Case My.Resources.GlobalString.ComboBox3_Items_Beats_32 '32 Beats ...
                    LoopLength = LOOP_BeatSize * 32
                    ButtonSuffix = " (32)"

                Case My.Resources.GlobalString.ComboBox3_Items_1_4 '1/4 ...
                    LoopLength = LOOP_BeatSize / 4
                    ButtonSuffix = " (1/4)"

                Case My.Resources.GlobalString.ComboBox3_Items_1_8 '1/8 ...
                    LoopLength = LOOP_BeatSize / 8
                    ButtonSuffix = " (1/8)"

                Case My.Resources.GlobalString.ComboBox3_Items_1_16 '1/16 ...
                    LoopLength = LOOP_BeatSize / 16
                    ButtonSuffix = " (1/16)"

                Case My.Resources.GlobalString.ComboBox3_Items_1_32 '1/32 ...
                    LoopLength = LOOP_BeatSize / 32
                    ButtonSuffix = " (1/32)"

            End Select


            ' When BeatTime equals this resource string, the in and out positions are not
            ' recalculated. Any loop applied below uses the positions stored by an earlier call.
            If BeatTime <> My.Resources.GlobalString.CHOOSE_BEAT_TIME_01_32 Then

                ' Check wihich player playing ..... And get the Start Position of the Loop
                If nPlayerIndex = 0 Then

                    ' -1 means no beat is selected in the list.
                    If Beat_CurrentPosition_PLAYER1 = -1 Then
                        ' ***** No Beat selected >>> Start the Loop at the current Player position
                        If Loaded_File_Format(nPlayerIndex) = My.Resources.GlobalString.SelectedAudioFormat_Beat Then
                            ' When the loaded format equals SelectedAudioFormat_Beat, the position
                            ' is read from the video player. Otherwise it comes from the audio
                            ' player. The same test picks the player in Loop_Play and in
                            ' Loop_Stop.
                            DJStudio.DisplayVideoPlayer.GetPlaybackPosition(CShort(nPlayerIndex), StartPosition, False)
                        Else
                            DJStudio.GetPlaybackPosition(CShort(nPlayerIndex), StartPosition, False)
                        End If
                    Else
                        ' ***** Get Position of the Start of the Beat
                        StartPosition = CDbl(Strings.Left(CStr(ListBox_Beats_PLAYER1.Items(Beat_CurrentIndex_PLAYER1)), ListBox_Beats_PLAYER1.Items(Beat_CurrentIndex_PLAYER1).ToString.Length - 2))
                    End If

                ElseIf nPlayerIndex = 1 Then

                    ' If a beat is selected, its list text must parse as a number once the last
                    ' two characters are dropped. Otherwise CDbl throws and the whole call only
                    ' logs the error.
                    If Beat_CurrentPosition_PLAYER2 = -1 Then
                        ' ***** No Beat selected >>> Start the Loop at the current Player position
                        If Loaded_File_Format(nPlayerIndex) = My.Resources.GlobalString.SelectedAudioFormat_Beat Then
                            DJStudio.DisplayVideoPlayer.GetPlaybackPosition(CShort(nPlayerIndex), StartPosition, False)
                        Else
                            DJStudio.GetPlaybackPosition(CShort(nPlayerIndex), StartPosition, False)
                        End If
                    Else
                        ' ***** Get Position of the Start of the Beat
                        StartPosition = CDbl(Strings.Left(CStr(ListBox_Beats_PLAYER2.Items(Beat_CurrentIndex_PLAYER2)), ListBox_Beats_PLAYER2.Items(Beat_CurrentIndex_PLAYER2).ToString.Length - 2))
                    End If

                End If

                ' Stored per player so a later call with the same index, and Loop_Stop, use the
                ' same segment.
                LOOP_InPosition(nPlayerIndex) = StartPosition

                ' ***** Get Position of the End of the Beat
                EndPosition = StartPosition + LoopLength
                ' Example: a start of 10000 ms with a 4-beat loop of 500 ms beats ends at 12000
                ' ms.
                LOOP_OutPosition(nPlayerIndex) = EndPosition

                ' ***** The Loop is at least 50 Milisecons long
                If LOOP_OutPosition(nPlayerIndex) - LOOP_InPosition(nPlayerIndex) < 50 Then
                    ' Example: a start of 10000 ms with a 15.6 ms length gets an end of 10050 ms.
                    LOOP_OutPosition(nPlayerIndex) = LOOP_InPosition(nPlayerIndex) + 50
                End If

            End If


            ' ******** Apply LOOP
            If ApplyLoop = True Then

                If Loaded_File_Format(nPlayerIndex) = My.Resources.GlobalString.SelectedAudioFormat_Beat Then
                    ' CInt rounds the millisecond positions to whole numbers, with halves going to
                    ' the even number.
                    DJStudio.DisplayVideoPlayer.VideoLoop(CShort(nPlayerIndex), CInt(LOOP_InPosition(nPlayerIndex)), CInt(LOOP_OutPosition(nPlayerIndex)), -1)
                Else
                    DJStudio.AudioLoop(CShort(nPlayerIndex), CInt(LOOP_InPosition(nPlayerIndex)), CInt(LOOP_OutPosition(nPlayerIndex)), -1)
                End If

                ' ***** make it Flag True for specific Player
                LOOP_Status(nPlayerIndex) = True

            End If


            ' *****  Show the Loop Size on the LOOP Button
            ButtonText = My.Resources.GlobalString.FrmMain_Loop_Play_Loop
            ' Only the first 5 characters of the label are kept, followed by ".". This leaves room
            ' for the size suffix, e.g. "ABCDEFG" shows as "ABCDE. (1/4)".
            If Len(ButtonText) > 5 Then
                ButtonText = Strings.Left(ButtonText, 5) & "."
            End If

            If nPlayerIndex = 0 Then
                Button_LoopOnOff_PLAYER1.Text = ButtonText & ButtonSuffix

            ElseIf nPlayerIndex = 1 Then
                Button_LoopOnOff_PLAYER2.Text = ButtonText & ButtonSuffix

            End If

            ' ***** Restore the Scale Units
            DJStudio.ScaleUnits = OldScaleUnits

        Catch ex As Exception
            ' Any failure ends the call here after putting back the scale units saved above.
            If ScaleUnitsChanged Then
                DJStudio.ScaleUnits = OldScaleUnits
            End If
            MainModule.LogsForm_Add(ex.ToString & " [Loop_Play]")

        End Try

    End Sub

#End Region
#Region " --- Functions .... FUNCTION Name: Loop_Stop "

    ''' <summary>
    ''' Only indexes 0 and 1 are handled, and any other index does nothing. The audio or video
    ''' player is chosen by the current file format, so it should be the same format that was loaded
    ''' when the loop started.
    ''' </summary>
    Private Sub Loop_Stop(ByVal nPlayerIndex As Integer)
        Try

            ' ***** Remove the Loop from the Player and set the LOOP Button back to Normal

            If nPlayerIndex = 0 Then

                LOOP_Status(0) = False

                If Loaded_File_Format(0) = My.Resources.GlobalString.SelectedAudioFormat_Beat Then
                    DJStudio.DisplayVideoPlayer.VideoLoopStop(0)
                    DJStudio.DisplayVideoPlayer.VideoLoopReset(0)
                Else
                    DJStudio.AudioLoopStop(0)
                    DJStudio.AudioLoopReset(0)
                End If

                ' -1 marks that this player has no loop segment.
                LOOP_InPosition(0) = -1
                LOOP_OutPosition(0) = -1

                ' Sets back the colours saved from the skin for the button's OFF state.
                Button_LoopOnOff_PLAYER1.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                Button_LoopOnOff_PLAYER1.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor

                '
                '
            ElseIf nPlayerIndex = 1 Then

                LOOP_Status(1) = False

                If Loaded_File_Format(1) = My.Resources.GlobalString.SelectedAudioFormat_Beat Then
                    DJStudio.DisplayVideoPlayer.VideoLoopStop(1)
                    DJStudio.DisplayVideoPlayer.VideoLoopReset(1)
                Else
                    DJStudio.AudioLoopStop(1)
                    DJStudio.AudioLoopReset(1)
                End If

                LOOP_InPosition(1) = -1
                LOOP_OutPosition(1) = -1

                Button_LoopOnOff_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                Button_LoopOnOff_PLAYER2.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor

            End If


        Catch ex As Exception
            MainModule.LogsForm_Add(ex.ToString & " [Loop_Stop]")

        End Try

    End Sub

#End Region

#End Region


End Class
