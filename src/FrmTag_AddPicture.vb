''' <summary>
''' Dialog that lets the user pick an image file, give it a description and choose a picture type,
''' then hands those three values back through its public fields. The caller shows the form and
''' reads m_strPathname, m_strDescription and m_nPictureType after it closes. Only OK writes them,
''' so after Cancel they keep whatever values they held before. Browse fills the path label and a
''' default description, and remembers the chosen folder in user settings for the next browse.
''' </summary>
Public Class FrmTag_AddPicture

    ''' <summary>
    ''' Full path of the chosen image, copied from Label_FilePath on OK.
    ''' </summary>
    Public m_strPathname As String = ""
    Public m_strDescription As String = ""
    ''' <summary>
    ''' Zero-based index of the selected ComboBox_PictureType entry, not its text.
    ''' </summary>
    Public m_nPictureType As Integer = 0

    Private Sub FormPictureAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Resources.GlobalString.FrmTag_AddPicture_FormPictureAdd_Load_AddANewPicture

        Label_ImageFile.Text = My.Resources.GlobalString.FrmTag_AddPicture_FormPictureAdd_Load_ImageFile
        Label_Description.Text = My.Resources.GlobalString.FrmTag_DisplayPicture_Description
        Label_Type.Text = My.Resources.GlobalString.frmProperties_ShowInfo_Type


        Button_OK.Text = My.Resources.GlobalString.FrmMessageBox_FrmMessageBox_Load_OK
        Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Cancel

        ' The position of each entry is the number stored in m_nPictureType, so inserting or
        ' reordering items changes the saved type values; clearing first keeps the list at exactly
        ' these 21 items (indexes 0 to 20).
        ComboBox_PictureType.Items.Clear()
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Other)
        ComboBox_PictureType.Items.Add(" " + My.Resources.GlobalString.FrmTagAddPic_Icon)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_OtherIcon)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_FrontCover)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_BackCover)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_LeafletPage)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_LabelSideOfCD)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_LeadArtist)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Artist)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Conductor)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Band)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Composer)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Lyricist)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_RecordingLocation)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_DuringRecording)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_DuringPerformance)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Movie)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_ABrightColouredFish)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Illustration)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Logo)
        ComboBox_PictureType.Items.Add(My.Resources.GlobalString.FrmTagAddPic_Publisher)
        ' Defaults to the first entry so OK always yields a valid index.
        ComboBox_PictureType.SelectedIndex = 0

    End Sub


    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click, _
    Button_Browse.Click, Button_Cancel.Click

        Dim FileDialog As OpenFileDialog

        Try
            ' Dispatches on the late-bound Name of the clicked control, so renaming a button
            ' silently disables its case.
            Select Case sender.Name

                Case "Button_OK"
                    ' Takes the label text as it stands, so if the user never browsed, the path is
                    ' whatever the label shows.
                    m_strPathname = Label_FilePath.Text
                    m_strDescription = TextBox_Description.Text
                    m_nPictureType = ComboBox_PictureType.SelectedIndex
                    Me.Close()

                Case "Button_Browse"
                    FileDialog = New OpenFileDialog
                    ' Falls back to the dialog's default folder when the remembered folder is
                    ' missing or was deleted.
                    If My.Computer.FileSystem.DirectoryExists(My.Settings.History_OpenImageFolder) = True Then FileDialog.InitialDirectory = My.Settings.History_OpenImageFolder
                    FileDialog.Filter = My.Resources.GlobalString.FrmTag_PictureAdd_SupportedGraphicFormats + "|*.bmp;*.jpg;*.png|" + My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_AllFiles + "|*.*"
                    FileDialog.FilterIndex = 1
                    FileDialog.FileName = ""
                    ' Restores the process's current directory after the dialog closes, so
                    ' browsing does not change relative-path resolution elsewhere.
                    FileDialog.RestoreDirectory = True
                    FileDialog.Multiselect = False
                    FileDialog.CheckPathExists = True
                    FileDialog.CheckFileExists = True
                    FileDialog.ReadOnlyChecked = False
                    FileDialog.Title = My.Resources.GlobalString.FrmMain_PlayListView_Open_Open
                    If FileDialog.ShowDialog() = DialogResult.OK Then
                        ' Saves only the folder, e.g. C:\Pics for C:\Pics\cover.jpg, so the next
                        ' browse opens there.
                        My.Settings.History_OpenImageFolder = System.IO.Path.GetDirectoryName(FileDialog.FileName)
                        Label_FilePath.Text = FileDialog.FileName
                        ' Suggests the file name without its extension as the description, e.g.
                        ' "cover" for cover.jpg, overwriting any typed text.
                        TextBox_Description.Text = System.IO.Path.GetFileNameWithoutExtension(FileDialog.FileName)
                    End If
                    FileDialog.Dispose()

                Case "Button_Cancel"
                    Me.Close()

            End Select

        Catch ex As Exception
            ' Any failure is logged and shown, and the form stays open.
            LogsForm_Add(ex.Message)
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try

    End Sub

End Class
