' Handles mouse presses on the 32 sampler pad buttons, each of which keeps its settings as a
' pipe-separated string in its Tag. Every press on a configured pad parses that string, recolours
' the pad from SAMPLER_ColorArray, decides looping from the trigger-mode setting of the pad's bank
' of eight, and maps the pad to a player channel. A left click then passes everything to
' Sampler_Player, while a right click stops that channel through DJStudio.StopSound. Errors are
' written to the log instead of being raised.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all 32 pads, so sender is the only thing that tells them apart, and its
    ''' Tag, BackColor and Name are reached late-bound through Object.
    ''' </summary>
    Private Sub Button_Sampler_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Sampler1.MouseDown, Button_Sampler2.MouseDown, Button_Sampler3.MouseDown, Button_Sampler4.MouseDown, Button_Sampler5.MouseDown, Button_Sampler6.MouseDown, Button_Sampler7.MouseDown, Button_Sampler8.MouseDown, Button_Sampler9.MouseDown, Button_Sampler10.MouseDown, Button_Sampler11.MouseDown, Button_Sampler12.MouseDown, Button_Sampler13.MouseDown, Button_Sampler14.MouseDown, Button_Sampler15.MouseDown, Button_Sampler16.MouseDown, Button_Sampler17.MouseDown, Button_Sampler18.MouseDown, Button_Sampler19.MouseDown, Button_Sampler20.MouseDown, Button_Sampler21.MouseDown, Button_Sampler22.MouseDown, Button_Sampler23.MouseDown, Button_Sampler24.MouseDown, Button_Sampler25.MouseDown, Button_Sampler26.MouseDown, Button_Sampler27.MouseDown, Button_Sampler28.MouseDown, Button_Sampler29.MouseDown, Button_Sampler30.MouseDown, Button_Sampler31.MouseDown, Button_Sampler32.MouseDown
        Try

            ' A pad with an empty Tag does nothing at all, not even a recolour.
            If sender.Tag.ToString <> "" Then
                ' Fields are read by position: 0 is the ID such as "Sampler12", 1 the path, 3 the
                ' colour number, 4 and 5 the start and end, and 6 the volume, so a Tag with fewer
                ' than seven fields throws and ends in the Catch.
                Dim TagContent() As String = sender.Tag.ToString.Split("|")

                Dim SamplerID As String = TagContent(0)
                Dim SamplerPath As String = TagContent(1)
                Dim SamplerColor As String = TagContent(3)
                Dim SamplerStart As String = TagContent(4)
                Dim SamplerEnd As String = TagContent(5)
                Dim sampleVolume As Single = CSng(TagContent(6))

                ' An empty path leaves the pad unchanged.
                If SamplerPath = "" Then
                    Exit Sub
                End If

                ' Colour numbers are 1-based and default to 1, so "1" picks SAMPLER_ColorArray(0);
                ' only the RGB parts are copied and alpha is forced to 255.
                If SamplerColor = "" Then
                    SamplerColor = "1"
                End If
                sender.BackColor = Color.FromArgb(255, SAMPLER_ColorArray(CInt(SamplerColor) - 1).R, SAMPLER_ColorArray(CInt(SamplerColor) - 1).G, SAMPLER_ColorArray(CInt(SamplerColor) - 1).B)

                Dim samplerLoop As Boolean = False
                ' The pad number comes from the ID with "Sampler" removed, so "Sampler12" gives
                ' 12.
                Dim sampler As Integer = CInt(Replace(TagContent(0), "Sampler", ""))

                ' Each bank of eight pads has its own trigger-mode setting, and modes 2 and 3 turn
                ' looping on; for example, pad 12 falls in 9 to 16 and loops only if
                ' Samplers_9To16_TriggerMode is 2 or 3.
                If sampler <= 8 Then
                    If My.Settings.Samplers_1To8_TriggerMode = 2 Or My.Settings.Samplers_1To8_TriggerMode = 3 Then
                        samplerLoop = True
                    End If
                ElseIf sampler >= 9 And sampler <= 16 Then
                    If My.Settings.Samplers_9To16_TriggerMode = 2 Or My.Settings.Samplers_9To16_TriggerMode = 3 Then
                        samplerLoop = True
                    End If
                ElseIf sampler >= 17 And sampler <= 24 Then
                    If My.Settings.Samplers_17To24_TriggerMode = 2 Or My.Settings.Samplers_17To24_TriggerMode = 3 Then
                        samplerLoop = True
                    End If
                ElseIf sampler >= 25 And sampler <= 32 Then
                    If My.Settings.Samplers_25To32_TriggerMode = 2 Or My.Settings.Samplers_25To32_TriggerMode = 3 Then
                        samplerLoop = True
                    End If
                End If

                ' The channel is always the pad number plus 4, so pads 1 to 32 use channels 5 to
                ' 36 (Sampler12 gives 16), and an ID outside the list keeps 5.
                Dim SamplerPlayer As Integer = 5
                Select Case SamplerID
                    Case "Sampler1"
                        SamplerPlayer = 5
                    Case "Sampler2"
                        SamplerPlayer = 6
                    Case "Sampler3"
                        SamplerPlayer = 7
                    Case "Sampler4"
                        SamplerPlayer = 8
                    Case "Sampler5"
                        SamplerPlayer = 9
                    Case "Sampler6"
                        SamplerPlayer = 10
                    Case "Sampler7"
                        SamplerPlayer = 11
                    Case "Sampler8"
                        SamplerPlayer = 12

                    Case "Sampler9"
                        SamplerPlayer = 13
                    Case "Sampler10"
                        SamplerPlayer = 14
                    Case "Sampler11"
                        SamplerPlayer = 15
                    Case "Sampler12"
                        SamplerPlayer = 16
                    Case "Sampler13"
                        SamplerPlayer = 17
                    Case "Sampler14"
                        SamplerPlayer = 18
                    Case "Sampler15"
                        SamplerPlayer = 19
                    Case "Sampler16"
                        SamplerPlayer = 20

                    Case "Sampler17"
                        SamplerPlayer = 21
                    Case "Sampler18"
                        SamplerPlayer = 22
                    Case "Sampler19"
                        SamplerPlayer = 23
                    Case "Sampler20"
                        SamplerPlayer = 24
                    Case "Sampler21"
                        SamplerPlayer = 25
                    Case "Sampler22"
                        SamplerPlayer = 26
                    Case "Sampler23"
                        SamplerPlayer = 27
                    Case "Sampler24"
                        SamplerPlayer = 28

                    Case "Sampler25"
                        SamplerPlayer = 29
                    Case "Sampler26"
                        SamplerPlayer = 30
                    Case "Sampler27"
                        SamplerPlayer = 31
                    Case "Sampler28"
                        SamplerPlayer = 32
                    Case "Sampler29"
                        SamplerPlayer = 33
                    Case "Sampler30"
                        SamplerPlayer = 34
                    Case "Sampler31"
                        SamplerPlayer = 35
                    Case "Sampler32"
                        SamplerPlayer = 36
                End Select

                If e.Button = MouseButtons.Left Then
                    ' A leading asterisk sends the entry through filepath_libmedia with the
                    ' libmedia_pass setting, passing the path as the last argument after every
                    ' asterisk in it has been removed; other paths are played directly with both
                    ' of those arguments empty.
                    If Microsoft.VisualBasic.Left(SamplerPath, 1) = "*" Then
                        ' Start and end are converted with CDbl here, so non-numeric values throw
                        ' and are logged.
                        Sampler_Player(SamplerPlayer, filepath_libmedia, samplerLoop, CDbl(SamplerStart), CDbl(SamplerEnd), sampleVolume, My.Settings.libmedia_pass, Replace(SamplerPath, "*", ""))
                    Else
                        Sampler_Player(SamplerPlayer, SamplerPath, samplerLoop, CDbl(SamplerStart), CDbl(SamplerEnd), sampleVolume, "", "")
                    End If
                ElseIf e.Button = MouseButtons.Right Then
                    ' A right click stops only this pad's channel, and other mouse buttons trigger
                    ' nothing after the recolour.
                    DJStudio.StopSound(SamplerPlayer)
                End If
            End If

        Catch ex As Exception
            ' The log line joins the exception message with the pad's control name so the failing
            ' pad can be found.
            LogsForm_Add(ex.Message & ": " & sender.Name & "")
        End Try
    End Sub

End Class
