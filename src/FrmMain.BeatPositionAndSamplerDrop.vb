Imports AudioDjStudioF4
Imports AudioSoundEditorF4
Imports AudioSoundRecorderF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ' Variables

#End Region

#Region "BeatBar"

    ''' <summary>
    ''' Finds the beat interval in BeatList that holds SoundPosition and records it for deck
    ''' nPlayerIndex as a position and an index. It then selects that marker in the list and passes
    ''' the marker's suffix to SetBeatBarShow; ShowBeatVerticalLines writes that suffix as a bar
    ''' count from 1 to 4.
    ''' </summary>
    Private Sub FindBeatPosition(ByVal nPlayerIndex As Integer, ByVal SoundPosition As Double, ByVal SoundPosition_RateChanged As Double, ByVal BeatList As ListBox)
        Try

            ' B: Execute
            Dim nPlayerIndex_Changed As Integer = -1

            ' An empty list leaves nPlayerIndex_Changed at -1, so the deck is reset to -1 below
            ' rather than left on a stale beat.
            If BeatList.Items.Count > 0 Then

                ' The loop stops one short because each step also reads marker t+1; with 5 markers
                ' it tests pairs 0–1 through 3–4. A position at or past the last marker, or a list
                ' of one, finds no beat.
                Dim nLastIndex As Integer = BeatList.Items.Count - 2

                ' Example: with markers 0, 500 and 1000, a position of 700 passes 500 <= 700 <
                ' 1000 and gives t = 1, while a position of exactly 1000 matches no pair.
                For t = 0 To nLastIndex

                    ' Each marker is "position_box", so this finds the interval [beat t, beat t+1).
                    If (SoundPosition >= CDbl(Split(BeatList.Items(t), "_")(0))) And (SoundPosition < CDbl(Split(BeatList.Items(t + 1), "_")(0))) Then

                        nPlayerIndex_Changed = t

                        ' The first matching pair wins; two markers at the same position form an
                        ' empty interval that can never match.
                        Exit For

                    End If

                Next

            End If

            ' Only decks 0 and 1 are handled; any other index scans the list but changes no state.
            Select Case nPlayerIndex

                Case 0

                    If nPlayerIndex_Changed <> -1 Then

                        ' A changed rate shifts the position, so the rate-adjusted value replaces
                        ' the marker start.
                        If SoundPosition <> SoundPosition_RateChanged Then
                            Beat_CurrentPosition_PLAYER1 = SoundPosition_RateChanged
                        Else
                            ' The marker's text field is converted implicitly to the position
                            ' field's type; a non-numeric field throws and is logged.
                            Beat_CurrentPosition_PLAYER1 = Split(BeatList.Items(nPlayerIndex_Changed), "_")(0)
                        End If

                        ' A marker without an "_" suffix has no element 1, so this throws and
                        ' nothing after it runs for this call.
                        Dim ctrl_PB_ImageBorder_nWIDTH As Integer = Split(BeatList.Items(nPlayerIndex_Changed), "_")(1)
                        BeatList.SelectedIndex = nPlayerIndex_Changed

                        Beat_CurrentIndex_PLAYER1 = nPlayerIndex_Changed

                        ' CUInt rounds the position to a whole number, and a negative
                        ' rate-adjusted position would overflow and be logged.
                        SetBeatBarShow(0, CUInt(Beat_CurrentPosition_PLAYER1), ctrl_PB_ImageBorder_nWIDTH)

                        ' Equal BPM on both decks ends an active sync; non-numeric label text
                        ' throws and falls to the log below.
                        If (CDbl(Label_BPM_PLAYER1.Text) = CDbl(Label_BPM_PLAYER2.Text)) And (Beat_ActiveSyncPLAYER1 = True) Then

                            ' Only this deck's sync flag is cleared; deck 2's flag is handled in
                            ' its own branch.
                            Beat_ActiveSyncPLAYER1 = False

                        End If

                    Else

                        ' -1 marks the deck as outside every beat interval.
                        Beat_CurrentPosition_PLAYER1 = -1
                        ' Both fields get -1 together, so a reader can test either one for "no
                        ' current beat".
                        Beat_CurrentIndex_PLAYER1 = -1

                    End If

                Case 1

                    ' Mirrors deck 0 exactly, with the PLAYER2 fields and bar index 1.
                    If nPlayerIndex_Changed <> -1 Then

                        If SoundPosition <> SoundPosition_RateChanged Then
                            Beat_CurrentPosition_PLAYER2 = SoundPosition_RateChanged
                        Else
                            Beat_CurrentPosition_PLAYER2 = Split(BeatList.Items(nPlayerIndex_Changed), "_")(0)
                        End If

                        Dim ctrl_PB_ImageBorder_nWIDTH As Integer = Split(BeatList.Items(nPlayerIndex_Changed), "_")(1)
                        BeatList.SelectedIndex = nPlayerIndex_Changed

                        Beat_CurrentIndex_PLAYER2 = nPlayerIndex_Changed

                        SetBeatBarShow(1, CUInt(Beat_CurrentPosition_PLAYER2), ctrl_PB_ImageBorder_nWIDTH)

                        ' Compares the same two BPM labels as deck 0 but clears only
                        ' Beat_ActiveSyncPLAYER2.
                        If (CDbl(Label_BPM_PLAYER1.Text) = CDbl(Label_BPM_PLAYER2.Text)) And (Beat_ActiveSyncPLAYER2 = True) Then

                            Beat_ActiveSyncPLAYER2 = False

                        End If

                    Else

                        ' Same -1 reset as deck 0, applied to the PLAYER2 fields.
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

    ''' <summary>
    ''' One handler serves all 32 sampler panels; sender identifies the target pad and is passed
    ''' unchanged to Sampler_LoadFile.
    ''' </summary>
    Private Sub Panel_Sampler_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Panel_Sampler1.DragDrop, Panel_Sampler2.DragDrop, Panel_Sampler3.DragDrop, Panel_Sampler4.DragDrop, Panel_Sampler5.DragDrop, Panel_Sampler6.DragDrop, Panel_Sampler7.DragDrop, Panel_Sampler8.DragDrop, Panel_Sampler9.DragDrop, Panel_Sampler10.DragDrop, Panel_Sampler11.DragDrop, Panel_Sampler12.DragDrop, Panel_Sampler13.DragDrop, Panel_Sampler14.DragDrop, Panel_Sampler15.DragDrop, Panel_Sampler16.DragDrop, Panel_Sampler17.DragDrop, Panel_Sampler18.DragDrop, Panel_Sampler19.DragDrop, Panel_Sampler20.DragDrop, Panel_Sampler21.DragDrop, Panel_Sampler22.DragDrop, Panel_Sampler23.DragDrop, Panel_Sampler24.DragDrop, Panel_Sampler25.DragDrop, Panel_Sampler26.DragDrop, Panel_Sampler27.DragDrop, Panel_Sampler28.DragDrop, Panel_Sampler29.DragDrop, Panel_Sampler30.DragDrop, Panel_Sampler31.DragDrop, Panel_Sampler32.DragDrop
        ' Starts as "" so the log line in Catch has a value even when reading the drop data fails.
        Dim file As String = ""

        Try

            ' Only the first dropped file is loaded; data that is not a file drop makes this
            ' throw.
            file = CType(e.Data.GetData(DataFormats.FileDrop, True), String())(0)

            ' A path that IsSupported rejects is logged and then treated as no file.
            If IsSupported(file) = False Then

                LogsForm_Add("UNSUPPORTED FILE: " & file)
                file = ""

            End If

            ' Clearing the name above is what sends a rejected file to DragDropEffects.None.
            If file <> "" Then Sampler_LoadFile(sender, file) Else e.Effect = DragDropEffects.None

        Catch ex As Exception

            ' sender.Name is resolved late-bound from an Object, and the path is empty if the
            ' failure came before it was read.
            LogsForm_Add(ex.Message & ": LOAD TO SYNC ERROR QUEUE " & sender.Name & "\" & file)

        End Try

    End Sub

#End Region

#Region "Panel_Sampler_DragEnter"

    Private Sub Panel_Sampler_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Panel_Sampler1.DragEnter, Panel_Sampler2.DragEnter, Panel_Sampler3.DragEnter, Panel_Sampler4.DragEnter, Panel_Sampler5.DragEnter, Panel_Sampler6.DragEnter, Panel_Sampler7.DragEnter, Panel_Sampler8.DragEnter, Panel_Sampler9.DragEnter, Panel_Sampler10.DragEnter, Panel_Sampler11.DragEnter, Panel_Sampler12.DragEnter, Panel_Sampler13.DragEnter, Panel_Sampler14.DragEnter, Panel_Sampler15.DragEnter, Panel_Sampler16.DragEnter, Panel_Sampler17.DragEnter, Panel_Sampler18.DragEnter, Panel_Sampler19.DragEnter, Panel_Sampler20.DragEnter, Panel_Sampler21.DragEnter, Panel_Sampler22.DragEnter, Panel_Sampler23.DragEnter, Panel_Sampler24.DragEnter, Panel_Sampler25.DragEnter, Panel_Sampler26.DragEnter, Panel_Sampler27.DragEnter, Panel_Sampler28.DragEnter, Panel_Sampler29.DragEnter, Panel_Sampler30.DragEnter, Panel_Sampler31.DragEnter, Panel_Sampler32.DragEnter
        ' Every drag is accepted here; files are filtered on drop.
        e.Effect = DragDropEffects.Copy
    End Sub

#End Region

#Region "Button_Sampler_MouseEnter"

    ''' <summary>
    ''' Shows a drag hint on a pad button that has no file loaded, and MouseLeave removes it again;
    ''' both read the file from the button's "|"-separated Tag.
    ''' </summary>
    Private Sub Button_Sampler_MouseEnter(sender As Object, e As EventArgs) Handles Button_Sampler1.MouseEnter, Button_Sampler2.MouseEnter, Button_Sampler3.MouseEnter, Button_Sampler4.MouseEnter, Button_Sampler5.MouseEnter, Button_Sampler6.MouseEnter, Button_Sampler7.MouseEnter, Button_Sampler8.MouseEnter, Button_Sampler9.MouseEnter, Button_Sampler10.MouseEnter, Button_Sampler11.MouseEnter, Button_Sampler12.MouseEnter, Button_Sampler13.MouseEnter, Button_Sampler14.MouseEnter, Button_Sampler15.MouseEnter, Button_Sampler16.MouseEnter, Button_Sampler17.MouseEnter, Button_Sampler18.MouseEnter, Button_Sampler19.MouseEnter, Button_Sampler20.MouseEnter, Button_Sampler21.MouseEnter, Button_Sampler22.MouseEnter, Button_Sampler23.MouseEnter, Button_Sampler24.MouseEnter, Button_Sampler25.MouseEnter, Button_Sampler26.MouseEnter, Button_Sampler27.MouseEnter, Button_Sampler28.MouseEnter, Button_Sampler29.MouseEnter, Button_Sampler30.MouseEnter, Button_Sampler31.MouseEnter, Button_Sampler32.MouseEnter

        Try
            ' A Tag of Nothing makes this late-bound ToString throw, and the Catch logs it; an
            ' empty Tag string skips the hint.
            If sender.Tag.ToString <> "" Then

                Dim str As String
                ' The second "|"-separated Tag field holds the loaded file; a Tag without a "|" throws
                ' and is logged.
                str = DirectCast(sender.Tag.ToString.Split("|"), String())(1)

                ' An empty second field means the pad holds no file, so only empty pads get the
                ' hint text.
                If str = "" Then

                    ' The hint text comes from the resource table, so it follows the resource
                    ' language rather than being fixed here.
                    sender.Text = My.Resources.GlobalString.FrmMain_Button_Sampler_MouseEnter_DragFileHere

                End If

            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & ": LOAD TO SYNC ERROR " & sender.Name & "\")
        End Try

    End Sub

#End Region

#Region "Button_Sampler_MouseLeave"

    ''' <summary>
    ''' Undoes the MouseEnter hint under the same Tag rules, so the two handlers must agree on the
    ''' Tag layout.
    ''' </summary>
    Private Sub Button_Sampler_MouseLeave(sender As Object, e As EventArgs) Handles Button_Sampler1.MouseLeave, Button_Sampler2.MouseLeave, Button_Sampler3.MouseLeave, Button_Sampler4.MouseLeave, Button_Sampler5.MouseLeave, Button_Sampler6.MouseLeave, Button_Sampler7.MouseLeave, Button_Sampler8.MouseLeave, Button_Sampler9.MouseLeave, Button_Sampler10.MouseLeave, Button_Sampler11.MouseLeave, Button_Sampler12.MouseLeave, Button_Sampler13.MouseLeave, Button_Sampler14.MouseLeave, Button_Sampler15.MouseLeave, Button_Sampler16.MouseLeave, Button_Sampler17.MouseLeave, Button_Sampler18.MouseLeave, Button_Sampler19.MouseLeave, Button_Sampler20.MouseLeave, Button_Sampler21.MouseLeave, Button_Sampler22.MouseLeave, Button_Sampler23.MouseLeave, Button_Sampler24.MouseLeave, Button_Sampler25.MouseLeave, Button_Sampler26.MouseLeave, Button_Sampler27.MouseLeave, Button_Sampler28.MouseLeave, Button_Sampler29.MouseLeave, Button_Sampler30.MouseLeave, Button_Sampler31.MouseLeave, Button_Sampler32.MouseLeave

        Try
            If sender.Tag.ToString <> "" Then

                Dim str As String
                ' Like MouseEnter, a Tag with no "|" has no element 1 and throws into the Catch.
                str = DirectCast(sender.Tag.ToString.Split("|"), String())(1)

                ' Text is cleared only on empty pads, so a loaded pad keeps its label.
                If str = "" Then

                    sender.Text = ""

                End If

            End If

        Catch ex As Exception
            ' The log wording differs from MouseEnter's, but both include the button name.
            LogsForm_Add(ex.Message & "\" & sender.Name & ": LOAD TO SYNC ERROR ")
        End Try

    End Sub

#End Region

End Class
