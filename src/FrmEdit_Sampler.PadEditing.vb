' Edits the sampler pad button named by SelectedButton, whose whole state lives in a
' semicolon-separated Tag string. Edits are merged into that tag, and the button is then redrawn
' through Sampler_SetupButton. Preview plays the file held in Label_FileName.Tag on player 4 of
' m_DJStudio. Button_Play's Tag toggles between "Play" and "Stop" to track that preview. Removing
' a pad stops the preview, keeps only the tag's first field and clears the editor fields.
Partial Public Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "-1" marks an argument as not given, so its tag field is kept; a field can never be set to
    ''' the literal "-1". For example, Name:="Kick" on "A;f.wav;Old;3;0;100;80;G" gives
    ''' "A;f.wav;Kick;3;0;100;80;G".
    ''' </summary>
    Private Sub UpdateSelectedButton(Optional FileName As String = "-1",
                         Optional Name As String = "-1",
                         Optional ColorNumber As String = "-1",
                         Optional SamplerName As String = "-1",
                         Optional GroupName As String = "-1",
                         Optional StartPosValue As String = "-1",
                         Optional EndPosValue As String = "-1",
                         Optional VolValue As String = "-1")
        Try
            ' Find searches nested controls; with no match, indexing (0) throws and the catch logs
            ' it.
            Dim CurrentButton As Button = CType(Me.Controls.Find(SelectedButton, True)(0), Button)

            ' The tag holds eight fields joined by ";": sampler, file, name, colour, start, end,
            ' volume, group. Fewer than eight parts throws and is logged.
            Dim InfosArray() As String = CurrentButton.Tag.Split(";")
            Dim CurrentSamplerName As String = InfosArray(0)
            Dim CurrentFileName As String = InfosArray(1)
            Dim CurrentName As String = InfosArray(2)
            Dim CurrentColorNumber As String = InfosArray(3)
            Dim CurrentStartPosValue As String = InfosArray(4)
            Dim CurrentEndPosValue As String = InfosArray(5)
            Dim CurrentVolValue As String = InfosArray(6)
            Dim CurrentGroupName As String = InfosArray(7)

            If SamplerName <> "-1" Then CurrentSamplerName = SamplerName
            If Name <> "-1" Then CurrentName = Name
            If ColorNumber <> "-1" Then CurrentColorNumber = ColorNumber
            If FileName <> "-1" Then CurrentFileName = FileName
            If StartPosValue <> "-1" Then CurrentStartPosValue = StartPosValue
            If EndPosValue <> "-1" Then CurrentEndPosValue = EndPosValue
            If VolValue <> "-1" Then CurrentVolValue = VolValue
            If GroupName <> "-1" Then CurrentGroupName = GroupName

            ' Fields are rebuilt in the order they were read, so the tag round-trips; any parts
            ' past the eighth are dropped.
            CurrentButton.Tag = CurrentSamplerName & ";" &
                         CurrentFileName & ";" &
                         CurrentName & ";" &
                         CurrentColorNumber & ";" &
                         CurrentStartPosValue & ";" &
                         CurrentEndPosValue & ";" &
                         CurrentVolValue & ";" &
                         CurrentGroupName
            Sampler_SetupButton(CurrentButton, CurrentButton.Tag)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & "Exception : Button_Color_Click ; ")
        End Try
    End Sub

    Private Sub Button_Play_Click(sender As Object, e As EventArgs) Handles Button_Play.Click

        ' Any Tag other than "Play", including an unset one, is treated as playing, so the click
        ' stops the preview.
        If Button_Play.Tag <> "Play" Then
            Button_Play.Tag = "Play"
            Button_Play.Image = My.Resources.play_sampler_edit
            m_DJStudio.StopSound(4)
        Else
            ' Button_Play switches to "Stop" whether or not Play managed to load the sound.
            Play(Label_FileName.Tag)
            Button_Play.Tag = "Stop"
            Button_Play.Image = My.Resources.stop_sampler_edit
        End If
        ' The image was just replaced, so it is rescaled again.
        AdjustDpiScale.AdjustButtonImageDpiScale(Button_Play)

    End Sub

    Private Sub Play(ByVal FilePath As String)
        ' Only the first character marks an archive entry, but Replace strips every occurrence of
        ' the indicator from the path.
        If Strings.Left(FilePath, 1) = DJStudio_LibMediaIndicator Then
            If m_DJStudio.LoadSoundFromZip(4, filepath_libmedia, My.Settings.libmedia_pass, Replace(FilePath, DJStudio_LibMediaIndicator, ""), False) = AudioDjStudio.enumErrorCodes.NOERROR Then
                m_DJStudio.PlaySound(4)
            End If
        Else
            If m_DJStudio.LoadSound(4, FilePath) = AudioDjStudio.enumErrorCodes.NOERROR Then
                m_DJStudio.PlaySound(4)
            End If
        End If
    End Sub

    Private Sub Button_Remove_Click(sender As Object, e As EventArgs) Handles Button_Remove.Click
        RemoveSelectedButton()
    End Sub

    Private Sub RemoveSelectedButton()
        Dim CurrentButton As Button
        Try
            ' The preview is stopped first so the play button does not keep showing "Stop" for a
            ' pad that is being emptied.
            If m_DJStudio.GetPlayerStatus(4) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                m_DJStudio.StopSound(4)
                Button_Play.Tag = "Play"
                Button_Play.Image = My.Resources.play_sampler_edit
                AdjustDpiScale.AdjustButtonImageDpiScale(Button_Play)
            End If
            CurrentButton = CType(Me.Controls.Find(SelectedButton, True)(0), Button)
            ' Seven semicolons leave eight fields, with only the first kept: "A;f.wav;Kick;..."
            ' becomes "A;;;;;;;".
            Sampler_SetupButton(CurrentButton, Split(CurrentButton.Tag, ";")(0) & ";;;;;;;")
            Label_FileName.Text = ""
            Label_FileName.Tag = ""
            ' This fires TextChanged, which writes an empty name into the tag that was just
            ' cleared.
            TextBox_Name.Text = ""
            ChooseColor(2)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & "Exception : Button_Remove_Click ; ")
        End Try
    End Sub

    Private Sub TextBox_Name_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Name.TextChanged
        ' Every keystroke rewrites the tag and redraws the button.
        UpdateSelectedButton(Name:=sender.Text)
    End Sub
End Class
