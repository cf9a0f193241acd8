' Scans and displays beat grids for two players, numbered 0 and 1. ScanAllBeats clears a player's
' beat list and waveform lines, stores the track duration in m_nSoundDuration, applies
' beat-detection settings and starts playback, with that player's panel disabled.
' ShowBeatVerticalLines turns the player's beat list into an evenly spaced grid based on its BPM
' label. It draws the grid as dotted waveform lines and tags each entry with its place in a
' four-beat bar. The beat-box label handlers pass the clicked box number to SelectBeatBar.
Imports AudioDjStudio

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Auto Scan Beat"
    Private Sub ScanAllBeats(ByVal nPlayerIndex As Integer)
        Dim cPoint As Double

        Dim nDJBeat_1 As Integer
        Dim nDJBeat_2 As Integer

        Dim nLine_Height As Single
        Dim nLine_X As Single
        Dim nLine_Y As Single

        Try
            Select Case nPlayerIndex
                Case 0
                    ' Removes line ids from 0 up to twice the list count, and does so before the
                    ' list is cleared, because the count is read from the list.
                    ' ShowBeatVerticalLines draws its lines at ids starting from 20.
                    For nDJBeat_1 = 0 To ListBox_Beats_PLAYER1.Items.Count * 2
                        DJStudio.DisplayWaveform.WaveformVerticalLineRemove(nPlayerIndex, nDJBeat_1)
                    Next
                    ListBox_Beats_PLAYER1.Items.Clear()

                    ' On success this method leaves the scanning label shown and the panel
                    ' disabled. Only the Catch below restores them.
                    Label_ScanningBPM_PLAYER1.Visible = True
                    Panel_PLAYER1.Enabled = False
                Case 1
                    For nDJBeat_2 = 0 To ListBox_Beats_PLAYER2.Items.Count * 2
                        DJStudio.DisplayWaveform.WaveformVerticalLineRemove(nPlayerIndex, nDJBeat_2)
                    Next
                    ListBox_Beats_PLAYER2.Items.Clear()

                    Label_ScanningBPM_PLAYER2.Visible = True
                    Panel_PLAYER2.Enabled = False
            End Select

            ClearBeatBar(nPlayerIndex)

            ' MP3 files take their duration from the video player object, and other formats take
            ' it from the sound. The value is kept per player index.
            If Loaded_File_Format(nPlayerIndex) = ".MP3" Then
                DJStudio.DisplayVideoPlayer.GetDuration(nPlayerIndex, cPoint, False)
            Else
                DJStudio.SoundDurationGet(nPlayerIndex, cPoint, False)
            End If

            m_nSoundDuration(nPlayerIndex) = cPoint

            DJStudio.AddItem(nPlayerIndex, 0, m_nSoundDuration(nPlayerIndex))

            nLine_Height = 10
            nLine_Y = 90
            nLine_X = 20

            ' The settings are applied before Video_StartPlay, so they are in place when playback
            ' begins.
            DJStudio.BeatsDetectionSettings(nPlayerIndex, nLine_Height, nLine_Y, nLine_X)

            DJStudio.Video_StartPlay(nPlayerIndex)

        Catch ex As Exception
            ' Restores the panel so a failed start does not leave it disabled behind the scanning
            ' label.
            Select Case nPlayerIndex
                Case 0
                    Label_ScanningBPM_PLAYER1.Visible = False
                    Panel_PLAYER1.Enabled = True
                Case 1
                    Label_ScanningBPM_PLAYER2.Visible = False
                    Panel_PLAYER2.Enabled = True
            End Select
        End Try
    End Sub
#End Region

    Private Sub ListBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Beats_PLAYER1.MouseClick
    End Sub

    Private Sub ListBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Beats_PLAYER2.MouseClick
    End Sub

    Private Sub Label_Beat_PLAYER1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_Beat1_PLAYER1.MouseDown, Label_Beat2_PLAYER1.MouseDown, Label_Beat3_PLAYER1.MouseDown, Label_Beat4_PLAYER1.MouseDown
        Try
            ' An empty Tag exits; the box number is the digit in the label's name.
            If sender.Tag = "" Then Exit Sub

            Dim LabelSelect As Object = "_" & Mid(sender.Name, 11, 1)

            If LabelSelect = "_1" Then
                SelectBeatBar(0, 1)
            End If

            If LabelSelect = "_2" Then
                SelectBeatBar(0, 2)
            End If

            If LabelSelect = "_3" Then
                SelectBeatBar(0, 3)
            End If

            If LabelSelect = "_4" Then
                SelectBeatBar(0, 4)
            End If

        Catch ex As Exception
            ' A failure is logged as the message and the sender's name, separated by tabs, instead
            ' of being raised.
            MainModule.LogsForm_Add(ex.Message & vbTab & sender.name & vbTab)
        End Try
    End Sub

    Private Sub Label_Beat_PLAYER2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label_Beat1_PLAYER2.MouseDown, Label_Beat2_PLAYER2.MouseDown, Label_Beat3_PLAYER2.MouseDown, Label_Beat4_PLAYER2.MouseDown
        Try
            ' Uses the same mapping as the player 1 handler, but with player index 1.
            If sender.Tag = "" Then Exit Sub

            Dim LabelSelect As Object = "_" & Mid(sender.Name, 11, 1)

            If LabelSelect = "_1" Then
                SelectBeatBar(1, 1)
            End If

            If LabelSelect = "_2" Then
                SelectBeatBar(1, 2)
            End If

            If LabelSelect = "_3" Then
                SelectBeatBar(1, 3)
            End If

            If LabelSelect = "_4" Then
                SelectBeatBar(1, 4)
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbTab & sender.name & vbTab)
        End Try
    End Sub

#Region "Show BeatLineVerticalLine"
    ''' <summary>
    ''' Rebuilds the player's beat list as a grid of millisecond positions and draws one dotted line
    ''' per entry. Any error, such as non-numeric BPM text, is swallowed by the empty Catch, which
    ''' ends the method.
    ''' </summary>
    Private Sub ShowBeatVerticalLines(ByVal nPlayerIndex As Integer, ByVal ListBox As ListBox)
        Dim nCount As Integer
        Dim nLastKept As Integer
        Dim nBeatNumber As Integer

        Dim nBeatBase As Long
        Dim nBeat As Long

        Dim cBPM As Double = 0

        Dim nDivisionBeats As Double = 0

        Dim cDuration As Double = 0

        Dim cBeatPoint As Double
        Dim cBeatPointLast As Double

        Try
            Select Case nPlayerIndex
                Case 0
                    cBPM = CDbl(Label_BPM_PLAYER1.Text)
                    If cBPM > 0 Then
                        ' The beat length is in milliseconds, so 120 BPM gives 60 / 120 * 1000 =
                        ' 500. With a BPM of zero or less, nDivisionBeats stays 0: the fallback of
                        ' 500 is only stored, and the grid below is skipped.
                        nDivisionBeats = 60 / cBPM * 1000
                        Beat_SizeMilisec_PLAYER1 = nDivisionBeats
                    Else
                        Beat_SizeMilisec_PLAYER1 = 500
                    End If
                Case 1
                    cBPM = CDbl(Label_BPM_PLAYER2.Text)
                    If cBPM > 0 Then
                        nDivisionBeats = 60 / cBPM * 1000
                        Beat_SizeMilisec_PLAYER2 = nDivisionBeats
                    Else
                        Beat_SizeMilisec_PLAYER2 = 500
                    End If
            End Select

            If Loaded_File_Format(nPlayerIndex) = ".MP3" Then
                DJStudio.DisplayVideoPlayer.GetDuration(nPlayerIndex, cDuration, False)
            Else
                DJStudio.SoundDurationGet(nPlayerIndex, cDuration, False)
            End If

            If (nDivisionBeats > 0) And (cDuration > 0) Then

                ' A list of up to 20 entries is replaced by a uniform grid, while a longer list is
                ' kept and only corrected. The \ operator rounds both operands to Long first, so
                ' 10000 \ 500 gives 20 entries, from 500 to 10000.
                If ListBox.Items.Count <= 20 Then
                    ListBox.Items.Clear()

                    nBeatBase = cDuration \ nDivisionBeats

                    For nBeat = 1 To nBeatBase
                        ListBox.Items.Add(Int(nBeat * nDivisionBeats))
                    Next
                End If

                ' With a 500 ms beat the threshold is 450. For 1000, 1300, 1500, the entry 1300 is
                ' marked and 1500 is kept, since it lies 500 after 1000.
                nCount = 0
                Do
                    ' Marks rather than removes, so the indices used by this loop stay valid. Each
                    ' entry is measured from the last unmarked one, nLastKept. It needs at least two
                    ' entries, otherwise the index throws and the Catch ends the method without
                    ' drawing.
                    If (CDbl(ListBox.Items(nCount + 1)) - CDbl(ListBox.Items(nLastKept))) < (nDivisionBeats - 50) Then
                        ListBox.Items(nCount + 1) = "DEL"
                    Else
                        nLastKept = nCount + 1
                    End If

                    nCount += 1
                Loop While nCount < ListBox.Items.Count - 1

                ' Removal runs backwards, so deleting an entry doesn't shift the ones still to be
                ' checked.
                For nCount = ListBox.Items.Count - 1 To 0 Step -1
                    If CStr(ListBox.Items(nCount)) = "DEL" Then
                        ListBox.Items.RemoveAt(nCount)
                    End If
                Next

                nCount = 0
                Do
                    ' A gap wider than one and a half beats gets a new beat one length after the
                    ' earlier entry. The count is reread on each pass, so the new entry is checked
                    ' in turn: 1000 and 2600 gain 1500, then 2000, and 2000 to 2600 is 600, under
                    ' 750.
                    If (CDbl(ListBox.Items(nCount + 1)) - CDbl(ListBox.Items(nCount))) > (nDivisionBeats + nDivisionBeats \ 2) Then
                        ListBox.Items.Insert(nCount + 1, Int(CDbl(ListBox.Items(nCount)) + nDivisionBeats))
                    End If

                    nCount += 1
                Loop While nCount < ListBox.Items.Count - 1

                ' Appends beats until the last one reaches or passes the duration, so the final
                ' entry can lie up to one beat past the end.
                Do While CDbl(ListBox.Items(ListBox.Items.Count - 1)) < cDuration
                    cBeatPointLast = Int(CDbl(ListBox.Items(ListBox.Items.Count - 1)) + nDivisionBeats)

                    ListBox.Items.Add(cBeatPointLast)
                Loop

                ' Prepends beats until the first one lies within two beats of the start: with 500
                ' ms, a first entry of 1800 gains 1300, then 800.
                Do While CDbl(ListBox.Items(0)) > (nDivisionBeats * 2)
                    cBeatPoint = Int(CDbl(ListBox.Items(0)) - nDivisionBeats)

                    ListBox.Items.Insert(0, cBeatPoint)
                Loop

                ' Each line id is the list index plus 20. Player 1 lines are DodgerBlue and player
                ' 2 lines are red, both dotted with a width of 1.
                For nCount = 0 To ListBox.Items.Count - 1
                    If nPlayerIndex = 0 Then
                        DJStudio.DisplayWaveform.WaveformVerticalLineAdd(nPlayerIndex, nCount + 20, CInt(ListBox.Items(nCount)), Color.DodgerBlue, enumWaveformLineModes.LINE_MODE_DOT, 1)
                    End If

                    If nPlayerIndex = 1 Then
                        DJStudio.DisplayWaveform.WaveformVerticalLineAdd(nPlayerIndex, nCount + 20, CInt(ListBox.Items(nCount)), Color.Red, enumWaveformLineModes.LINE_MODE_DOT, 1)
                    End If
                Next

                nBeatNumber = 1

                ' Each entry becomes text such as 1500_1, with beats numbered 1 to 4 repeatedly
                ' from the first entry.
                For nCount = 0 To ListBox.Items.Count - 1
                    ListBox.Items(nCount) = ListBox.Items(nCount) & "_" & nBeatNumber.ToString

                    nBeatNumber += 1

                    If nBeatNumber > 4 Then
                        nBeatNumber = 1
                    End If
                Next
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
