' Drives the tag form's picture and comment controls by calling static AudioSoundEditor methods on
' the shared TagsEditor, and clears the tag view when the sound closes. Pictures and comments are
' each tracked by a current index and a count held in form fields. Previous and Next buttons move
' the index and are enabled or disabled so the index stays between 0 and count minus 1. Add, edit,
' remove and delete calls re-read the count from the editor instead of adjusting it locally,
' redisplay the entry, and set FormIsChanged.
Imports System.Runtime.InteropServices

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

#Region "Windows constants, data structures, and declared functions"

    ''' <summary>
    ''' Frees a GDI object handle through gdi32 and returns False if the handle could not be
    ''' deleted.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="DeleteObject")> _
    Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
    End Function
#End Region

#Region "Designer Dialog Click"

    ''' <summary>
    ''' One handler serves five buttons and picks the action by the control's Name, so a button
    ''' renamed in the designer matches no Case and does nothing. Library error codes jump to
    ''' EndWithError to be logged, and exceptions go to the Catch block.
    ''' </summary>
    Private Sub ButtonPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Picture_Previous.Click, Button_Picture_Next.Click, Button_Picture_Add.Click, Button_Picture_Remove.Click, Button_Picture_Extract.Click

        Dim strMethodName As String = "FrmTag::ButtonPicture_Click"
        ' Only the Remove path fills this. The Extract failure path shows a message box and
        ' reaches EndWithError with it unset, so that log line carries only the prefix.
        Dim strErrorMessage As String
        Dim SaveImageFileDialog As SaveFileDialog

        Dim eErrorCode As AudioSoundEditor.enumErrorCodes
        Try
            LogsForm_VerboseAdd(strMethodName) 'Verbose

            Select Case DirectCast(sender, Button).Name

                Case "Button_Picture_Previous"

                    ' Stepping back always leaves at least one picture after the index, so Next
                    ' can be turned on before the index changes.
                    Button_Picture_Next.Enabled() = True

                    m_nPictureIndex -= 1

                    DisplayPicture(ComboBox_AvailableTags.SelectedItem)

                    ' With 3 pictures at index 1, Previous moves to 0 and this turns Previous off.
                    If m_nPictureIndex = 0 Then

                        Button_Picture_Previous.Enabled() = False

                    End If

                Case "Button_Picture_Next"

                    Button_Picture_Previous.Enabled() = True

                    m_nPictureIndex += 1

                    DisplayPicture(ComboBox_AvailableTags.SelectedItem)

                    ' With 3 pictures at index 1, Next moves to 2, which equals 3 - 1, so Next is
                    ' turned off.
                    If m_nPictureIndex = m_nAvailablePictures - 1 Then

                        Button_Picture_Next.Enabled() = False

                    End If

                Case "Button_Picture_Add"

                    PictureAdd()

                Case "Button_Picture_Remove"

                    ' Deletes the picture at the current index. On a nonzero code the list is not
                    ' refreshed and the form state stays as it was.
                    eErrorCode = Global.AudioSoundEditor.AudioSoundEditor.GraphicDeleteEx(AudioSoundEditor1.TagsEditor, m_nPictureIndex)

                    If eErrorCode <> AudioSoundEditor.enumErrorCodes.NoError Then

                        strErrorMessage = FxGetErrorMessage(eErrorCode)

                        GoTo EndWithError

                    End If

                    ' The cached graphics list is dropped and the count is read again from the
                    ' editor, so the form follows the editor's view after the delete.
                    Global.AudioSoundEditor.AudioSoundEditor.GraphicsDestroyList(AudioSoundEditor1.TagsEditor)

                    m_nAvailablePictures = Global.AudioSoundEditor.AudioSoundEditor.GraphicsGetAvailable(AudioSoundEditor1.TagsEditor)

                    ' Display restarts at the first picture instead of a neighbour of the deleted
                    ' one.
                    m_nPictureIndex = 0

                    ' With no picture left, the deleted one's handle is dropped and the box cleared.
                    If m_nAvailablePictures > 0 Then
                        DisplayPicture(ComboBox_AvailableTags.SelectedItem)
                    Else
                        m_hBitmapPicture = IntPtr.Zero
                        PictureBox_CoverArt.Refresh()
                        Label_DisplayedPicture.Text = "0/0"
                        Label_PictureDesc.Text = ""
                    End If

                    ' After a delete the index is always 0, so Previous is switched off and Next
                    ' stays on only while more pictures follow. With one picture left, 0 < 0
                    ' disables Next; with none left, 0 < -1 does too.
                    If m_nPictureIndex <= 0 Then Button_Picture_Previous.Enabled() = False
                    Button_Picture_Next.Enabled() = (m_nPictureIndex < m_nAvailablePictures - 1)

                    FormIsChanged = True

                Case "Button_Picture_Extract"

                    SaveImageFileDialog = New SaveFileDialog()

                    With SaveImageFileDialog

                        .FileName = My.Resources.GlobalString.FrmTag_ButtonPicture_Click_Save
                        ' Starts in My Pictures but switches to the last folder used for a save,
                        ' if that folder still exists.
                        .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                        If My.Computer.FileSystem.DirectoryExists(My.Settings.History_SaveImageFolder) Then
                            .InitialDirectory = My.Settings.History_SaveImageFolder
                        End If
                        .OverwritePrompt = True
                        .ValidateNames() = True
                        ' The resource string is a format whose placeholder receives the "|"
                        ' separator that SaveFileDialog filters need.
                        .Filter = String.Format(My.Resources.GlobalString.FrmTag_ButtonPicture_Click_OriginalFormat, "|")
                        .FilterIndex = 1
                        ' An empty DefaultExt means the dialog adds no extension to a name typed
                        ' without one.
                        .DefaultExt = ""
                        If .ShowDialog = System.Windows.Forms.DialogResult.OK Then

                            ' The folder is remembered before the save runs, so a failed save
                            ' still updates it.
                            My.Settings.History_SaveImageFolder = System.IO.Path.GetDirectoryName(.FileName)

                            ' Preset to NoError, so a FilterIndex other than 1 skips the save and
                            ' is treated as success.
                            eErrorCode = AudioSoundEditor.enumErrorCodes.NoError

                            Select Case .FilterIndex

                                Case 1

                                    eErrorCode = Global.AudioSoundEditor.AudioSoundEditor.GraphicSaveAs(AudioSoundEditor1.TagsEditor, m_nPictureIndex, .FileName)

                            End Select

                            If eErrorCode <> AudioSoundEditor.enumErrorCodes.NoError Then

                                MessageBox.Show(String.Format(My.Resources.GlobalString.FrmTag_ButtonPicture_Click_ErrorExtractingPictureToFile, .FileName), "", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                GoTo EndWithError

                            End If

                        End If

                    End With

            End Select

            ' Keeps the normal path from falling into the error-logging label below.
            Exit Sub

            'Error Handlings 
EndWithError:

            ' Logs, for example, "[FrmTag::ButtonPicture_Click('Button_Picture_Remove')]" followed
            ' by the message text.
            MainModule.LogsForm_Add(String.Format("[{0}('{1}')]", strMethodName, DirectCast(sender, Button).Name) & strErrorMessage)

        Catch ex As Exception

            ' sender is read late-bound as Object here, unlike the DirectCast used above.
            MainModule.LogsForm_Add(ex.Message & String.Format("[{0}('{1}')]", strMethodName, sender.Name))

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches by button Name like the picture handler but checks no library return codes. Every
    ''' change recounts comments with the Audio_Tab_Comment resource as the filter argument.
    ''' </summary>
    Private Sub ButtonComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Comment_Add.Click, Button_Comment_Edit.Click, Button_Comment_Remove.Click, Button_Comment_Previous.Click, Button_Comment_Next.Click

        Dim frmAddComment As FrmTag_AddComment
        Dim frmEditComment As FrmTag_AddComment

        Try

            Select Case sender.Name

                Case "Button_Comment_Add"

                    frmAddComment = New FrmTag_AddComment()
                    ' Add mode opens the dialog without values from an existing comment.
                    frmAddComment.m_bAddMode = True

                    ' Any result other than Cancel is treated as acceptance.
                    If frmAddComment.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then

                        Global.AudioSoundEditor.AudioSoundEditor.TagCommentAdd(AudioSoundEditor1.TagsEditor, frmAddComment.m_strLanguage, frmAddComment.m_strDescription, frmAddComment.m_strText)
                        frmAddComment.Dispose()

                    Else

                        frmAddComment.Dispose()
                        Exit Sub

                    End If

                    frmAddComment = Nothing

                    ' The index is left as it is after an add, so DisplayComment shows the comment
                    ' at the current position.
                    m_nAvailableComments = Global.AudioSoundEditor.AudioSoundEditor.TagCommentsGetAvailable(AudioSoundEditor1.TagsEditor, My.Resources.GlobalString.Audio_Tab_Comment)

                    If m_nAvailableComments > 0 Then

                        DisplayComment()

                    End If

                    FormIsChanged = True

                Case "Button_Comment_Edit"

                    frmEditComment = New FrmTag_AddComment()
                    frmEditComment.m_bAddMode = False
                    ' The language and description are read from the tag for the current index,
                    ' but the text is taken from the form's text box.
                    frmEditComment.m_strLanguage = Global.AudioSoundEditor.AudioSoundEditor.TagCommentInfoGet(AudioSoundEditor1.TagsEditor, m_nCommentIndex, AudioSoundEditor.enumId3v2FrameInfo.Language)
                    frmEditComment.m_strDescription = Global.AudioSoundEditor.AudioSoundEditor.TagCommentInfoGet(AudioSoundEditor1.TagsEditor, m_nCommentIndex, AudioSoundEditor.enumId3v2FrameInfo.Description)
                    frmEditComment.m_strText = TextBox_Comment.Text

                    If frmEditComment.ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then

                        ' The edited values are written with TagCommentAdd, the same call Add
                        ' uses. Nothing here removes the entry at m_nCommentIndex first.
                        Global.AudioSoundEditor.AudioSoundEditor.TagCommentAdd(AudioSoundEditor1.TagsEditor, frmEditComment.m_strLanguage, frmEditComment.m_strDescription, frmEditComment.m_strText)
                        frmEditComment.Dispose()

                    Else

                        frmEditComment.Dispose()
                        Exit Sub

                    End If

                    frmEditComment = Nothing

                    m_nAvailableComments = Global.AudioSoundEditor.AudioSoundEditor.TagCommentsGetAvailable(AudioSoundEditor1.TagsEditor, My.Resources.GlobalString.Audio_Tab_Comment)

                    If m_nAvailableComments > 0 Then

                        DisplayComment()

                    End If

                    FormIsChanged = True

                Case "Button_Comment_Remove"

                    ' After the removal, every comment field is cleared and navigation is turned
                    ' off before the recount, so an empty tag leaves a blank panel.
                    Global.AudioSoundEditor.AudioSoundEditor.TagCommentRemove(AudioSoundEditor1.TagsEditor, m_nCommentIndex)

                    TextBox_CommentDescription.Text = ""
                    TextBox_Comment.Text = ""
                    Label_DisplayedComment.Text = ""
                    Button_Comment_Previous.Enabled = False
                    Button_Comment_Next.Enabled = False
                    Label_Comments.Text = My.Resources.GlobalString.FrmTag_Comment

                    ' Display restarts at the first remaining comment.
                    m_nCommentIndex = 0
                    m_nAvailableComments = Global.AudioSoundEditor.AudioSoundEditor.TagCommentsGetAvailable(AudioSoundEditor1.TagsEditor, My.Resources.GlobalString.Audio_Tab_Comment)

                    If m_nAvailableComments > 0 Then

                        DisplayComment()

                    End If

                    FormIsChanged = True

                Case "Button_Comment_Previous"

                    ' Moving back always leaves a later comment, so Next is turned on first.
                    Button_Comment_Next.Enabled() = True

                    m_nCommentIndex -= 1

                    DisplayComment()

                    If m_nCommentIndex = 0 Then

                        Button_Comment_Previous.Enabled() = False

                    End If

                Case "Button_Comment_Next"

                    Button_Comment_Previous.Enabled() = True

                    m_nCommentIndex += 1

                    DisplayComment()

                    ' With 4 comments at index 2, Next moves to 3, which equals 4 - 1, so Next is
                    ' turned off.
                    If m_nCommentIndex = m_nAvailableComments - 1 Then

                        Button_Comment_Next.Enabled() = False

                    End If

            End Select

        Catch ex As Exception

            MainModule.LogsForm_Add(ex.Message & "[FrmTag::ButtonComment_Click('" & sender.Name & "')]")

        End Try

    End Sub
#End Region

#Region "Sound Click"

    ''' <summary>
    ''' Clears the tag contents and the tag list, hides the cover art panel, and resets both the
    ''' save-prompt flag and FormIsChanged so that a closed sound leaves no pending changes.
    ''' </summary>
    Private Sub AudioSoundEditor1_SoundClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call ResetTagContents()

        ComboBox_AvailableTags.Items.Clear()

        m_bModificationSavePrompt = False

        Panel_PicturesCovertArt.Visible = False

        FormIsChanged = False

    End Sub

    ''' <summary>
    ''' Shows the wait label while loading is in progress.
    ''' </summary>
    Private Sub AudioSoundEditor1_SoundLoadingStarted(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Label_Wait.Visible = True

    End Sub
#End Region

End Class
