Imports AudioDjStudioF4
Imports AudioSoundEditorF4
Imports AudioSoundRecorderF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ' Variables

#End Region

#Region "BeatBar"

    Private Sub FindBeatPosition(ByVal nPlayerIndex As Integer, ByVal SoundPosition As Double, ByVal SoundPosition_RateChanged As Double, ByVal BeatList As ListBox)
        Try

            ' B: Execute
            Dim nPlayerIndex_Changed As Integer = -1

            If BeatList.Items.Count > 0 Then

                ' The loop stops one short because each step also reads marker t+1; with 5 markers
                ' it tests pairs 0–1 through 3–4. A position at or past the last marker, or a list
                ' of one, finds no beat.
                Dim nLastIndex As Integer = BeatList.Items.Count - 2

                For t = 0 To nLastIndex

                    ' Each marker holds its start position second from the end, so this finds the
                    ' interval [beat t, beat t+1); the next marker is read at the same index, so
                    ' all markers must share one layout.
                    If (SoundPosition >= CDbl(BeatList.Items(t)(BeatList.Items(t).Length - 2))) And (SoundPosition < CDbl(BeatList.Items(t + 1)(BeatList.Items(t).Length - 2))) Then

                        nPlayerIndex_Changed = t

                        Exit For

                    End If

                Next

            End If

            Select Case nPlayerIndex

                Case 0

                    If nPlayerIndex_Changed <> -1 Then

                        ' A changed rate shifts the position, so the rate-adjusted value replaces
                        ' the marker start.
                        If SoundPosition <> SoundPosition_RateChanged Then
                            Beat_CurrentPosition_PLAYER1 = SoundPosition_RateChanged
                        Else
                            Beat_CurrentPosition_PLAYER1 = BeatList.Items(nPlayerIndex_Changed)(BeatList.Items(nPlayerIndex_Changed).Length - 2)
                        End If

                        Dim ctrl_PB_ImageBorder_nWIDTH As Integer = BeatList.Items(nPlayerIndex_Changed)(1)
                        BeatList.SelectedIndex = nPlayerIndex_Changed

                        Beat_CurrentIndex_PLAYER1 = nPlayerIndex_Changed

                        SetBeatBarShow(0, CUInt(Beat_CurrentPosition_PLAYER1), ctrl_PB_ImageBorder_nWIDTH)

                        ' Equal BPM on both decks ends an active sync; non-numeric label text
                        ' throws and falls to the log below.
                        If (CDbl(Label_BPM_PLAYER1.Text) = CDbl(Label_BPM_PLAYER2.Text)) And (Beat_ActiveSyncPLAYER1 = True) Then

                            Beat_ActiveSyncPLAYER1 = False

                        End If

                    Else

                        ' -1 marks the deck as outside every beat interval.
                        Beat_CurrentPosition_PLAYER1 = -1
                        Beat_CurrentIndex_PLAYER1 = -1

                    End If

                Case 1

                    If nPlayerIndex_Changed <> -1 Then

                        If SoundPosition <> SoundPosition_RateChanged Then
                            Beat_CurrentPosition_PLAYER2 = SoundPosition_RateChanged
                        Else
                            Beat_CurrentPosition_PLAYER2 = BeatList.Items(nPlayerIndex_Changed)(BeatList.Items(nPlayerIndex_Changed).Length - 2)
                        End If

                        Dim ctrl_PB_ImageBorder_nWIDTH As Integer = BeatList.Items(nPlayerIndex_Changed)(1)
                        BeatList.SelectedIndex = nPlayerIndex_Changed

                        Beat_CurrentIndex_PLAYER2 = nPlayerIndex_Changed

                        SetBeatBarShow(1, CUInt(Beat_CurrentPosition_PLAYER2), ctrl_PB_ImageBorder_nWIDTH)

                        If (CDbl(Label_BPM_PLAYER1.Text) = CDbl(Label_BPM_PLAYER2.Text)) And (Beat_ActiveSyncPLAYER2 = True) Then

                            Beat_ActiveSyncPLAYER2 = False

                        End If

                    Else

                        Beat_CurrentPosition_PLAYER2 = -1
                        Beat_CurrentIndex_PLAYER2 = -1

                    End If

            End Select

        Catch ex As Exception
            ' State already set before a failure stays as it was.
            LogsForm_Add(ex.Message & ": LOAD TO SYNC ROW09")
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Panel_Sampler_DragDrop"

    Private Sub Panel_Sampler_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        Dim file As String = ""

        Try

            ' Only the first dropped file is loaded; data that is not a file drop makes this
            ' throw.
            file = CType(e.Data.GetData(DataFormats.FileDrop, True), String())(0)

            If IsSupported(file) = False Then

                LogsForm_Add("UNSUPPORTED FILE: " & file)
                file = ""

            End If

            ' Clearing the name above is what sends a rejected file to DragDropEffects.None.
            If file <> "" Then Sampler_LoadFile(sender, file) Else e.Effect = DragDropEffects.None

        Catch ex As Exception

            LogsForm_Add(ex.Message & ": LOAD TO SYNC ERROR QUEUE " & sender.Name & "\" & file)

        End Try

    End Sub

#End Region

#Region "Panel_Sampler_DragEnter"

    Private Sub Panel_Sampler_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        ' Every drag is accepted here; files are filtered on drop.
        e.Effect = DragDropEffects.Copy
    End Sub

#End Region

#Region "Button_Sampler_MouseEnter"

    Private Sub Button_Sampler_MouseEnter(sender As Object, e As EventArgs)

        Try
            If sender.Tag.ToString <> "" Then

                Dim str As String
                ' The second Tag field holds the loaded file; a Tag without a comma throws and is
                ' logged.
                str = DirectCast(sender.Tag.ToString.Split(","), String())(1)

                If str = "" Then

                    sender.Text = My.Resources.GlobalString.FrmMain_Button_Sampler_MouseEnter_DragFileHere

                End If

            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & ": LOAD TO SYNC ERROR " & sender.Name & "\")
        End Try

    End Sub

#End Region

#Region "Button_Sampler_MouseLeave"

    Private Sub Button_Sampler_MouseLeave(sender As Object, e As EventArgs)

        Try
            If sender.Tag.ToString <> "" Then

                Dim str As String
                str = DirectCast(sender.Tag.ToString.Split(","), String())(1)

                ' Text is cleared only on empty pads, so a loaded pad keeps its label.
                If str = "" Then

                    sender.Text = ""

                End If

            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & "\" & sender.Name & ": LOAD TO SYNC ERROR ")
        End Try

    End Sub

#End Region

End Class
