Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Const CRLF As String = vbCrLf
    Private Const NEW_LINE As String = vbNewLine
    Private Const Param_2 As String = " - "

    '// Deck command: Load, Play, Pause, PauseResume (resume a paused deck) and StopPlayer. Returns whether it succeeded.
    Private Function Player(ByVal nPlayerIndex As Short, ByVal nFunction As PlayerFunctions, ByVal FilePath As String, ByVal AutoPlay As Boolean) As Boolean
        Try
            Select Case nFunction
                Case PlayerFunctions.Load
                    If DJStudio.GetPlayerStatus(nPlayerIndex) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                        If MyMessageBox(Me, My.Resources.GlobalString.FrmMain_Player_ASongIsAlreadyPlayingOnThisDeck & vbCrLf & My.Resources.GlobalString.FrmMain_Player_AreYouSureYouWantToStopIt, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, Nothing) <> DialogResult.Yes Then Return False
                        DJStudio.StopSound(nPlayerIndex)
                    End If
                    If DJStudio.LoadSound(nPlayerIndex, FilePath) <> AudioDjStudio.enumErrorCodes.ERR_NOERROR Then Return False
                    Dictionary_Input_Format.TryGetValue(Replace(IO.Path.GetExtension(FilePath), ".", "").ToLower, Loaded_File_Format(nPlayerIndex))
                    If nPlayerIndex <= 1 Then Controls.Find("Label_FileTitle_PLAYER" & (nPlayerIndex + 1), True)(0).Text = IO.Path.GetFileNameWithoutExtension(FilePath)
                    '// A video deck is analysed once its audio is extracted (AudioExtractFromVideoDone); a sound deck at once
                    If nPlayerIndex <= 3 AndAlso Loaded_File_Format(nPlayerIndex) <> "video" Then AnalyzeFullSound(DJStudio.DisplayWaveform, nPlayerIndex, CType(3, AudioDjStudio.enumWaveformResolutions))
                    If AutoPlay Then Return DJStudio.PlaySound(nPlayerIndex) = AudioDjStudio.enumErrorCodes.ERR_NOERROR
                Case PlayerFunctions.Play
                    Return DJStudio.PlaySound(nPlayerIndex) = AudioDjStudio.enumErrorCodes.ERR_NOERROR
                Case PlayerFunctions.Pause
                    Return DJStudio.PauseSound(nPlayerIndex) = AudioDjStudio.enumErrorCodes.ERR_NOERROR
                Case PlayerFunctions.PauseResume
                    Return DJStudio.ResumeSound(nPlayerIndex) = AudioDjStudio.enumErrorCodes.ERR_NOERROR
                Case PlayerFunctions.StopPlayer
                    DJStudio.StopSound(nPlayerIndex)
            End Select
            Return True
        Catch ex As Exception
            LogsForm_Add(ex.Message & " with this method <Player>")
            Return False
        End Try
    End Function

    '// Shows a form modally, centred on its owner (the main form when none is given)
    Private Sub ShowFormOnMainForm(ByVal frm As Form, Optional ByVal Owner As Form = Nothing)
        Try
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog(If(Owner, Me))
        Catch ex As Exception
            LogsForm_Add(ex.Message & " with this method <ShowFormOnMainForm>")
        End Try
    End Sub

    Friend Shared Sub OpenURL(ByVal URL As String, Optional ByVal Arguments As String = "")
        Try
            Process.Start(URL, Arguments)
        Catch ex As Exception
            LogsForm_Add(ex.Message & " with this method <OpenURL> " & URL & " " & Arguments)
        End Try
    End Sub

    '// Fades the button's back colour to the target colour in ten steps
    Private Sub ButtonBackColor_Ramp(ByVal Btn As Button, ByVal TargetColor As Color)
        Dim StartColor As Color = Btn.BackColor
        For nStep As Integer = 1 To 10
            Btn.BackColor = Color.FromArgb(CInt(StartColor.R + (CInt(TargetColor.R) - StartColor.R) * nStep / 10), CInt(StartColor.G + (CInt(TargetColor.G) - StartColor.G) * nStep / 10), CInt(StartColor.B + (CInt(TargetColor.B) - StartColor.B) * nStep / 10))
            Btn.Refresh()
            Threading.Thread.Sleep(15)
        Next
    End Sub

    '// A sampler pad keeps its ';'-separated setting in its Tag (see Sampler_CloseAll); its button gets the '|' Tag
    '// Button_Sampler_MouseDown reads: id "Sampler<n>", path, name, colour, start, end, volume
    Private Sub AudioSetup_LoadSetup(ByVal ButtonPanel As Panel, ByVal ButtonSetting As String)
        ButtonPanel.Tag = ButtonSetting
        ButtonPanel.Controls(Replace(ButtonPanel.Name, "Panel_", "Button_")).Tag = Replace(ButtonPanel.Name, "Panel_", "") & "|" & String.Join("|", ButtonSetting.Split(";"c), 1, 6)
    End Sub

    Private Function AudioSetup_SaveSetup(ByVal ButtonPanel As Panel) As String
        Return CStr(ButtonPanel.Tag)
    End Function

End Class
