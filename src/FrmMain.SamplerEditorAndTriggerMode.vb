' Runs the main form's sampler pads: it opens the sampler editor, shuts down every sampler sound,
' and cycles each bank's trigger mode. The sampler sounds sit in DJStudio slots 5 to 36, one slot
' for each of the 32 Panel_Sampler controls. The four trigger banks act on blocks of eight of
' those slots, so the 1To8 bank covers 5 to 12 and so on. When the editor is confirmed, every slot
' is stopped and closed and each panel is rebuilt from its Tag before the settings are saved. Each
' bank keeps its trigger mode in My.Settings, and every press advances it through play, loop and
' hold.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Sampler"
    Private Sub Button_SamplerSetting_Click(sender As Object, e As EventArgs) Handles Button_SamplerSetting.Click
        Try
            ' The editor gets this form's DJStudio object before it opens.
            Dim FormObj As New FrmEdit_Sampler
            FormObj.m_DJStudio = DJStudio
            ' Teardown runs only on an OK result: sounds are closed and the panels refreshed, and
            ' then Sampler_SaveSettings runs.
            If FormObj.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Sampler_CloseAll()
                Sampler_SaveSettings()
            End If
            ' ShowDialog does not dispose the form when it closes, so the form is released here.
            FormObj.Dispose()
        Catch ex As Exception
            ' The handler name goes after the exception message so the log entry shows where it
            ' came from.
            LogsForm_Add(ex.Message & "Button_Sampler_Setting ")
        End Try
    End Sub
    Private Sub Sampler_CloseAll()
        Try
            ' All 32 slots are stopped first, then the second block closes them.
            DJStudio.StopSound(5)
            DJStudio.StopSound(6)
            DJStudio.StopSound(7)
            DJStudio.StopSound(8)
            DJStudio.StopSound(9)
            DJStudio.StopSound(10)
            DJStudio.StopSound(11)
            DJStudio.StopSound(12)
            DJStudio.StopSound(13)
            DJStudio.StopSound(14)
            DJStudio.StopSound(15)
            DJStudio.StopSound(16)
            DJStudio.StopSound(17)
            DJStudio.StopSound(18)
            DJStudio.StopSound(19)
            DJStudio.StopSound(20)
            DJStudio.StopSound(21)
            DJStudio.StopSound(22)
            DJStudio.StopSound(23)
            DJStudio.StopSound(24)
            DJStudio.StopSound(25)
            DJStudio.StopSound(26)
            DJStudio.StopSound(27)
            DJStudio.StopSound(28)
            DJStudio.StopSound(29)
            DJStudio.StopSound(30)
            DJStudio.StopSound(31)
            DJStudio.StopSound(32)
            DJStudio.StopSound(33)
            DJStudio.StopSound(34)
            DJStudio.StopSound(35)
            DJStudio.StopSound(36)

            ' The slots are closed only after every one of them has been stopped.
            DJStudio.CloseSound(5)
            DJStudio.CloseSound(6)
            DJStudio.CloseSound(7)
            DJStudio.CloseSound(8)
            DJStudio.CloseSound(9)
            DJStudio.CloseSound(10)
            DJStudio.CloseSound(11)
            DJStudio.CloseSound(12)
            DJStudio.CloseSound(13)
            DJStudio.CloseSound(14)
            DJStudio.CloseSound(15)
            DJStudio.CloseSound(16)
            DJStudio.CloseSound(17)
            DJStudio.CloseSound(18)
            DJStudio.CloseSound(19)
            DJStudio.CloseSound(20)
            DJStudio.CloseSound(21)
            DJStudio.CloseSound(22)
            DJStudio.CloseSound(23)
            DJStudio.CloseSound(24)
            DJStudio.CloseSound(25)
            DJStudio.CloseSound(26)
            DJStudio.CloseSound(27)
            DJStudio.CloseSound(28)
            DJStudio.CloseSound(29)
            DJStudio.CloseSound(30)
            DJStudio.CloseSound(31)
            DJStudio.CloseSound(32)
            DJStudio.CloseSound(33)
            DJStudio.CloseSound(34)
            DJStudio.CloseSound(35)
            DJStudio.CloseSound(36)

            Dim cnt As Int32
            ' Find with True also searches nested containers. If a panel name is not found,
            ' indexing the empty result throws, the remaining panels are skipped, and the error is
            ' logged.
            For cnt = 1 To 32 ' refresh display
                Dim pbtn As Panel = Me.Controls.Find("Panel_Sampler" & cnt, True)(0)

                ' Sampler_SetupButton rebuilds each panel from its own Tag text.
                Sampler_SetupButton(pbtn, CStr(pbtn.Tag))

            Next cnt

        Catch ex As Exception
            LogsForm_Add(ex.Message & "Sampler_CloseAll ")
        End Try
    End Sub
    Private Sub Button_Sampler_TriggerMode_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Sampler_TriggerMode1.MouseDown, Button_Sampler_TriggerMode2.MouseDown, Button_Sampler_TriggerMode3.MouseDown, Button_Sampler_TriggerMode4.MouseDown
        Try
            ' The bank is chosen by the late-bound Tag of the pressed button. An unmatched Tag
            ' changes no mode, but the DPI adjustment still runs.
            Select Case sender.Tag
                Case "Samplers_1To8"
                    ' The setting is incremented first and then checked. For example, mode 1
                    ' becomes 2 and shows the loop image, and mode 3 becomes 4, which the Case
                    ' Else below turns back into 1.
                    My.Settings.Samplers_1To8_TriggerMode += 1
TriggerMode_1To8:
                    Select Case My.Settings.Samplers_1To8_TriggerMode
                        Case 1
                            sender.Image = My.Resources.sampler_play
                            ' Only when a bank enters mode 1 (play) does ClickedStop run on each
                            ' of its eight slots, 5 to 12 here. Modes 2 and 3 only change the
                            ' image.
                            For pad As Int32 = 5 To 12
                                DJStudio.ClickedStop(CShort(pad))
                            Next
                        Case 2
                            sender.Image = My.Resources.sampler_loop
                        Case 3
                            sender.Image = My.Resources.sampler_hold
                        Case Else
                            ' Any value outside 1 to 3, whether 4 after hold or 0 from an unset
                            ' setting, is reset to 1. The GoTo then re-runs the Select, so the
                            ' button gets the play image and the stop loop.
                            My.Settings.Samplers_1To8_TriggerMode = 1
                            GoTo TriggerMode_1To8
                    End Select
                Case "Samplers_9To16"
                    ' This bank follows the same cycle, with play stopping slots 13 to 20.
                    My.Settings.Samplers_9To16_TriggerMode += 1
TriggerMode_9To16:
                    Select Case My.Settings.Samplers_9To16_TriggerMode
                        Case 1
                            sender.Image = My.Resources.sampler_play
                            For pad As Int32 = 13 To 20
                                DJStudio.ClickedStop(CShort(pad))
                            Next
                        Case 2
                            sender.Image = My.Resources.sampler_loop
                        Case 3
                            sender.Image = My.Resources.sampler_hold
                        Case Else
                            My.Settings.Samplers_9To16_TriggerMode = 1
                            GoTo TriggerMode_9To16
                    End Select
                Case "Samplers_17To24"
                    ' This bank follows the same cycle, with play stopping slots 21 to 28.
                    My.Settings.Samplers_17To24_TriggerMode += 1
TriggerMode_17To24:
                    Select Case My.Settings.Samplers_17To24_TriggerMode
                        Case 1
                            sender.Image = My.Resources.sampler_play
                            For pad As Int32 = 21 To 28
                                DJStudio.ClickedStop(CShort(pad))
                            Next
                        Case 2
                            sender.Image = My.Resources.sampler_loop
                        Case 3
                            sender.Image = My.Resources.sampler_hold
                        Case Else
                            My.Settings.Samplers_17To24_TriggerMode = 1
                            GoTo TriggerMode_17To24
                    End Select
                Case "Samplers_25To32"
                    ' This bank follows the same cycle, with play stopping slots 29 to 36.
                    My.Settings.Samplers_25To32_TriggerMode += 1
TriggerMode_25To32:
                    Select Case My.Settings.Samplers_25To32_TriggerMode
                        Case 1
                            sender.Image = My.Resources.sampler_play
                            For pad As Int32 = 29 To 36
                                DJStudio.ClickedStop(CShort(pad))
                            Next
                        Case 2
                            sender.Image = My.Resources.sampler_loop
                        Case 3
                            sender.Image = My.Resources.sampler_hold
                        Case Else
                            My.Settings.Samplers_25To32_TriggerMode = 1
                            GoTo TriggerMode_25To32
                    End Select
            End Select

            ' The button's image was just replaced, so it is rescaled for the current DPI.
            AdjustDpiScale.AdjustButtonImageDpiScale(sender)
        Catch ex As Exception
            ' The sender's Name is added to show which of the four trigger buttons failed.
            LogsForm_Add(ex.Message & "Button_Sampler_TriggerMode_MouseDown " & sender.Name & " ")
        End Try
    End Sub
#End Region

End Class
