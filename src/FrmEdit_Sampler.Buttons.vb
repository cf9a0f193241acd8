Partial Public Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    Private Sub Button_Color_Click(sender As Object, e As EventArgs) Handles Button_Color1.Click, Button_Color2.Click, Button_Color3.Click, Button_Color4.Click, Button_Color5.Click, Button_Color6.Click
        ' The button is matched by control name through late binding, so renaming a colour button
        ' breaks this match.
        Select Case sender.name
            Case Button_Color1.Name
                ChooseColor(1)
            Case Button_Color2.Name
                ChooseColor(2)
            Case Button_Color3.Name
                ChooseColor(3)
            Case Button_Color4.Name
                ChooseColor(4)
            Case Button_Color5.Name
                ChooseColor(5)
            Case Button_Color6.Name
                ChooseColor(6)
        End Select
    End Sub

    Private Sub ChooseColor(ByVal colorIndex As Int32)
        ' All borders are reset first so that only the chosen button shows the 2-pixel border. An
        ' index outside 1 to 6 leaves every border at 0 but is still stored.
        Button_Color1.FlatAppearance.BorderSize = 0
        Button_Color2.FlatAppearance.BorderSize = 0
        Button_Color3.FlatAppearance.BorderSize = 0
        Button_Color4.FlatAppearance.BorderSize = 0
        Button_Color5.FlatAppearance.BorderSize = 0
        Button_Color6.FlatAppearance.BorderSize = 0
        Button_Color1.FlatAppearance.BorderColor = Color.Black
        Button_Color2.FlatAppearance.BorderColor = Color.Black
        Button_Color3.FlatAppearance.BorderColor = Color.Black
        Button_Color4.FlatAppearance.BorderColor = Color.Black
        Button_Color5.FlatAppearance.BorderColor = Color.Black
        Button_Color6.FlatAppearance.BorderColor = Color.Black

        Select Case colorIndex
            Case 1
                Button_Color1.FlatAppearance.BorderSize = 2
            Case 2
                Button_Color2.FlatAppearance.BorderSize = 2
            Case 3
                Button_Color3.FlatAppearance.BorderSize = 2
            Case 4
                Button_Color4.FlatAppearance.BorderSize = 2
            Case 5
                Button_Color5.FlatAppearance.BorderSize = 2
            Case 6
                Button_Color6.FlatAppearance.BorderSize = 2
        End Select

        SelectedColor = colorIndex

        UpdateSelectedButton( _
                           "-1", _
                           "-1", _
                           colorIndex.ToString(), _
                           "-1", _
                           My.Resources.GlobalImage.Button_Sampler_Video_Large_Black.FromImageToString, _
                           "-1", _
                           "-1", _
                           "-1")
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click, Button_Cancel.Click, Button_Browse.Click
        Try
            Select Case sender.Tag
                Case "Open"
                    Dim openFileDialog As OpenFileDialog = New OpenFileDialog
                    Dim Sampler As Double

                    ' If the remembered folder no longer exists, the dialog falls back to the
                    ' user's Music folder.
                    If My.Computer.FileSystem.DirectoryExists(My.Settings.History_Sampler_OpenFile) Then
                        openFileDialog.InitialDirectory = My.Settings.History_Sampler_OpenFile
                    Else
                        openFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                    End If
                    openFileDialog.Filter = Audio_Input
                    openFileDialog.FilterIndex = 1
                    openFileDialog.FileName = ""
                    openFileDialog.ValidateNames = True
                    openFileDialog.Multiselect = False
                    openFileDialog.CheckPathExists = True
                    openFileDialog.CheckFileExists = True
                    openFileDialog.ShowReadOnly = False
                    openFileDialog.Title = My.Resources.GlobalString.FrmMain_PlayListView_Open_Open

                    If (openFileDialog.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                        Exit Sub
                    End If

                    'History
                    My.Settings.History_Sampler_OpenFile = IO.Path.GetDirectoryName(openFileDialog.FileName)

                    ' Player 4 serves only as a scratch slot for reading the file's duration. It
                    ' is closed again once the duration has been read.
                    If (m_DJStudio.LoadSound(4, openFileDialog.FileName) <> AudioDjStudio.enumErrorCodes.ERR_NOERROR) Then
                        MainModule.MyMessageBox(Me, String.Format(My.Resources.GlobalString.FrmEdit_Sampler_Button_OK_Click_CannotLoadFile, Audio_Input, openFileDialog.FileName), "", MessageBoxButtons.OK, MessageBoxIcon.Hand, Nothing)
                        Exit Sub
                    End If

                    m_DJStudio.SoundDurationGet(4, Sampler, True)

                    'UI
                    Label_FileName.Text = openFileDialog.FileName
                    Label_FileName.Tag = openFileDialog.FileName

                    'UI
                    TextBox_Name.Text = IO.Path.GetFileNameWithoutExtension(openFileDialog.FileName).Split(CChar(" ")).First()

                    'UI
                    UpdateSelectedButton( _
                                       CStr(Label_FileName.Tag), _
                                       TextBox_Name.Text, _
                                       SelectedColor.ToString(), _
                                       "-1", _
                                       My.Resources.GlobalImage.Button_Play_Large_Stop.FromImageToString, _
                                       "0", _
                                       Sampler.ToString(), _
                                       "100")

                    m_DJStudio.CloseSound(4)
                    ' Leaving here skips Close() below, so the dialog stays open after a file is
                    ' picked. Only "OK" and "Cancel" close it.
                    Exit Sub

                Case "OK"
                    ' The pad data is stored before DialogResult is set, so the caller sees it
                    ' once the dialog returns OK.
                    SetSamplerButtonData()
                    DialogResult = System.Windows.Forms.DialogResult.OK

                Case "Cancel"
                    DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

            Close()

        Catch ex As Exception
            LogsForm_Add(ex.Message & vbCrLf & sender.name)
        End Try
    End Sub

    Private Sub FrmEdit_Sampler_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' Activated fires every time the form gains focus. The flag limits this setup to the first
        ' activation.
        If FormLoaded = False Then
            FormLoaded = True
            Label_FileName.ForeColor = Color.Black
        End If
    End Sub

    Private Sub FrmEdit_Sampler_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' This close also covers the paths that leave the Open branch before player 4 is
            ' closed, such as a failed load or an exception.
            m_DJStudio.CloseSound(4)

        Catch ex As Exception
            LogsForm_Add(ex.Message & vbCrLf & My.Resources.GlobalString.LogsForm_Add_Internal_Error)
        End Try
    End Sub

End Class
