' Stops a sampler pad's player when its button is released, if the pad's bank is set to trigger
' mode 3. The pad id comes from the button's Tag. Pad n maps to DJStudio player n+4, and the pad's
' bank of eight pads picks which setting is checked. The player is stopped only if it is playing
' right now. Any exception, including a bad Tag, is written to the log with the button's name
' instead of being raised.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all 32 sampler buttons, so the pad is identified from the sender's Tag
    ''' and never from which button raised the event.
    ''' </summary>
    Private Sub Button_Sampler_MouseUp(sender As Object, e As MouseEventArgs) Handles Button_Sampler1.MouseUp, Button_Sampler2.MouseUp, Button_Sampler3.MouseUp, Button_Sampler4.MouseUp, Button_Sampler5.MouseUp, Button_Sampler6.MouseUp, Button_Sampler7.MouseUp, Button_Sampler8.MouseUp, Button_Sampler9.MouseUp, Button_Sampler10.MouseUp, Button_Sampler11.MouseUp, Button_Sampler12.MouseUp, Button_Sampler13.MouseUp, Button_Sampler14.MouseUp, Button_Sampler15.MouseUp, Button_Sampler16.MouseUp, Button_Sampler17.MouseUp, Button_Sampler18.MouseUp, Button_Sampler19.MouseUp, Button_Sampler20.MouseUp, Button_Sampler21.MouseUp, Button_Sampler22.MouseUp, Button_Sampler23.MouseUp, Button_Sampler24.MouseUp, Button_Sampler25.MouseUp, Button_Sampler26.MouseUp, Button_Sampler27.MouseUp, Button_Sampler28.MouseUp, Button_Sampler29.MouseUp, Button_Sampler30.MouseUp, Button_Sampler31.MouseUp, Button_Sampler32.MouseUp

        Try

            ' This is a late-bound access on sender. A control without a Tag throws here, and
            ' the error goes to the log.
            If sender.Tag.ToString <> "" Then

                ' Only the first "|"-separated field of the Tag, the pad id "Sampler<n>", is used.
                Dim _MixerToPlay() As String = sender.Tag.ToString.Split("|")
                ' Adds the underscore so the id matches the Select Case labels, for example
                ' "Sampler12" becomes "Sampler_12".
                Dim _Function As String = Replace(_MixerToPlay(0), "Sampler", "Sampler_")

                Dim _MixerNumber As Integer
                Dim _SamplerNumber As Integer
                Dim _MixerNumberPlayed As Boolean

                ' Default player for any id that no case below matches, so an unknown pad id still
                ' targets player 5.
                _MixerNumber = 5

                ' Each case is pad number plus four: "Sampler_1" gives 5, "Sampler_12" gives 16
                ' and "Sampler_32" gives 36.
                Select Case _Function

                    Case "Sampler_1"
                        _MixerNumber = 5
                    Case "Sampler_2"
                        _MixerNumber = 6
                    Case "Sampler_3"
                        _MixerNumber = 7
                    Case "Sampler_4"
                        _MixerNumber = 8
                    Case "Sampler_5"
                        _MixerNumber = 9
                    Case "Sampler_6"
                        _MixerNumber = 10
                    Case "Sampler_7"
                        _MixerNumber = 11
                    Case "Sampler_8"
                        _MixerNumber = 12
                    Case "Sampler_9"
                        _MixerNumber = 13
                    Case "Sampler_10"
                        _MixerNumber = 14
                    Case "Sampler_11"
                        _MixerNumber = 15
                    Case "Sampler_12"
                        _MixerNumber = 16
                    Case "Sampler_13"
                        _MixerNumber = 17
                    Case "Sampler_14"
                        _MixerNumber = 18
                    Case "Sampler_15"
                        _MixerNumber = 19
                    Case "Sampler_16"
                        _MixerNumber = 20
                    Case "Sampler_17"
                        _MixerNumber = 21
                    Case "Sampler_18"
                        _MixerNumber = 22
                    Case "Sampler_19"
                        _MixerNumber = 23
                    Case "Sampler_20"
                        _MixerNumber = 24
                    Case "Sampler_21"
                        _MixerNumber = 25
                    Case "Sampler_22"
                        _MixerNumber = 26
                    Case "Sampler_23"
                        _MixerNumber = 27
                    Case "Sampler_24"
                        _MixerNumber = 28
                    Case "Sampler_25"
                        _MixerNumber = 29
                    Case "Sampler_26"
                        _MixerNumber = 30
                    Case "Sampler_27"
                        _MixerNumber = 31
                    Case "Sampler_28"
                        _MixerNumber = 32
                    Case "Sampler_29"
                        _MixerNumber = 33
                    Case "Sampler_30"
                        _MixerNumber = 34
                    Case "Sampler_31"
                        _MixerNumber = 35
                    Case "Sampler_32"
                        _MixerNumber = 36
                End Select

                ' Takes the digits left after removing "Sampler", so "Sampler12" gives 12. Text
                ' that is not a number makes CInt throw, and the Catch below logs it.
                _SamplerNumber = CInt(Replace(_MixerToPlay(0), "Sampler", ""))
                ' Reset to False so the player is stopped only when one of the bank checks below
                ' passes.
                _MixerNumberPlayed = False

                ' Pads are split into four banks (1-8, 9-16, 17-24, 25-32), and each bank has its
                ' own trigger-mode setting. Only mode 3 acts on mouse release. Any number of 8 or
                ' less, including 0, falls into the first bank.
                If _SamplerNumber <= 8 And My.Settings.Samplers_1To8_TriggerMode = 3 Then
                    _MixerNumberPlayed = True
                ElseIf _SamplerNumber >= 9 And _SamplerNumber <= 16 And My.Settings.Samplers_9To16_TriggerMode = 3 Then
                    _MixerNumberPlayed = True
                ElseIf _SamplerNumber >= 17 And _SamplerNumber <= 24 And My.Settings.Samplers_17To24_TriggerMode = 3 Then
                    _MixerNumberPlayed = True
                ElseIf _SamplerNumber >= 25 And _SamplerNumber <= 32 And My.Settings.Samplers_25To32_TriggerMode = 3 Then
                    _MixerNumberPlayed = True
                End If

                ' The status check leaves a player that is not in the SOUND_PLAYING state
                ' untouched, so a release on an idle pad does nothing.
                If _MixerNumberPlayed And (DJStudio.GetPlayerStatus(_MixerNumber) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING) Then
                    DJStudio.StopPlayer(_MixerNumber)
                End If

            End If

        Catch ex As Exception

            ' sender.Name is late-bound like the Tag access. The log entry holds the exception
            ' message and the control name, each on its own line.
            MainModule.LogsForm_Add(ex.Message & ControlChars.NewLine & sender.Name & ControlChars.NewLine)

        End Try

    End Sub

End Class
