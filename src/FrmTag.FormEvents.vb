' Holds the tag editor form's own event handlers. Load sets localized captions, attaches the sound
' editor's events and initializes it, disables the picture and comment navigation buttons, and
' fills the genre list. The first Activated or Shown event after Load then shows the file's info,
' because Load resets the FormLoaded flag. Closing offers to save pending changes, and Escape
' closes the form. Each handler except KeyDown writes any exception to the log through
' LogsForm_Add.
Imports DJMusicMixer.My.Resources

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    Private WithEvents Label_Description As System.Windows.Forms.Label

#Region "Form Properties"
#End Region

#Region "Form events"
    ''' <summary>
    ''' Activated fires each time the form regains focus, so the FormLoaded check limits ShowInfo
    ''' and column sizing to the first Activated or Shown event.
    ''' </summary>
    Private Sub FrmTag_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated, MyBase.Shown
        Try
            If FormLoaded = False Then
                FormLoaded = True
                ShowInfo(m_FileName)

                If ListView_Info.Columns.Count > 0 Then
                    With ListView_Info
                        ' Each column gets half the list width minus 11 pixels. For example, a
                        ' width of 400 gives 200 - 11 = 189 for each column.
                        .Columns(0).Width = CInt(.Width * 0.5) - 11
                        .Columns(1).Width = CInt(.Width * 0.5) - 11
                    End With
                End If
            End If
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " (" & System.Reflection.MethodInfo.GetCurrentMethod.Name & "." & ex.StackTrace & ")")
        End Try
    End Sub

    Private Sub FrmTag_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If FormIsChanged = True Then
                ' Answering Yes calls SaveTag with an empty string. Answering No drops the
                ' changes.
                If MessageBox.Show(GlobalString.FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges, GlobalString.FrmTag_FrmTag_FormClosed_TagsEditor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    SaveTag("")
                End If
            End If

            ' GC.Collect is reached only when the user closed the form. Other close reasons return
            ' before it.
            If e.CloseReason <> CloseReason.UserClosing Then
                Exit Sub
            End If

            GC.Collect()
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " (" & System.Reflection.MethodInfo.GetCurrentMethod.Name & "." & ex.StackTrace & ")")
        End Try
    End Sub

    Private Sub FrmTag_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Close()

        End Select
    End Sub

    Private Sub FrmTag_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim I As Integer
        Dim MaxValue As Integer

        Try
            ' Cleared here so that the first Activated or Shown event that follows loads the
            ' file's info.
            FormLoaded = False

            CopyMenuItem.Text = GlobalString.frmProperties_frmProperties_Load_Copy
            CopyAllMenuItem.Text = GlobalString.frmProperties_frmProperties_Load_CopyAll

            TabControl1.TabPages(0).Text = GlobalString.FrmMain_SetFormCtrlText_Tag
            TabControl1.TabPages(1).Text = GlobalString.FrmTag_DisplayPicture_Format

            Button_Close.Text = GlobalString.frmFinished_frmFinished_Load_Close

            Button_Save.Text = GlobalString.FrmTag_FrmTag_Load_WriteTag
            Button_RemoveTag.Text = GlobalString.FrmTag_FrmTag_Load_RemoveTag

            Label_AvailableTags.Text = GlobalString.FrmTag_FrmTag_Load_AvailableTags

            Label_Wait.Text = GlobalString.FrmTag_FrmTag_Load_PleaseWait
            Label_Description.Text = GlobalString.FrmTag_DisplayPicture_Description

            Label_Comments.Text = GlobalString.PlayList_Comment
            Button_Comment_Add.Text = GlobalString.FrmTag_FrmTag_Load_Add
            Button_Comment_Remove.Text = GlobalString.FrmTag_FrmTag_Load_Remove

            Button_Comment_Edit.Text = GlobalString.FrmTag_FrmTag_Load_Edit

            AddHandler AudioSoundEditor1.SoundClosed, AddressOf AudioSoundEditor1_SoundClosed
            AddHandler AudioSoundEditor1.SoundLoadingStarted, AddressOf AudioSoundEditor1_SoundLoadingStarted
            AddHandler AudioSoundEditor1.SoundLoadingDone, AddressOf AudioSoundEditor1_SoundLoadingDone
            Controls.Add(AudioSoundEditor1)
            ' The three handlers are attached before InitEditor runs, so any of those events it
            ' raises are handled.
            AudioSoundEditor1.InitEditor()

            Button_Picture_Previous.Enabled = False
            Button_Picture_Next.Enabled = False

            Button_Comment_Previous.Enabled = False
            Button_Comment_Next.Enabled = False

            ComboBox_Genre.Items.Clear()
            ' The blank first item shifts the genres by one, so the dictionary value at position 0
            ' sits at combo index 1.
            ComboBox_Genre.Items.Add("")

            MaxValue = Dictionary_ID3Genre.Count - 1

            I = 0
            ' The loop runs once per dictionary entry. An empty dictionary gives MaxValue = -1 and
            ' adds nothing.
            Do While I <= MaxValue
                ComboBox_Genre.Items.Add(Dictionary_ID3Genre.Values(I))

                I = I + 1
            Loop
            ' An index of -1 leaves no genre selected, not even the blank item.
            ComboBox_Genre.SelectedIndex = -1

            AdjustDpiScale.AdjustControlImagesDpiScale(Me)
        Catch ex As Exception
            LogsForm_Add(ex.ToString & " (" & System.Reflection.MethodInfo.GetCurrentMethod.Name & "." & ex.StackTrace & ")")
        End Try
    End Sub
#End Region

End Class
