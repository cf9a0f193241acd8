' Handles the tag editor's toolbar buttons, the info list's copy menu, switching between the tags
' found in a file, and drawing the cover art. Previous and Next move FileIndex through the main
' form's playlist, offering to save pending edits first, then reload this form for the new file
' and move the playlist selection to match. Remove Tag deletes the tag named in the combo box,
' then rebuilds the form through ResetTagContents, AnalyzeTags and ShowTag. Remove Tag and the
' combo box handler share m_bModificationSavePrompt to decide when a tag switch should ask about
' saving. Cover art is painted from the bitmap handle kept in m_hBitmapPicture.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports AudioSoundEditor

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

#Region "Menu Buttons"

    ''' <summary>
    ''' One handler serves all five buttons and picks its action by the sender's control name; any
    ''' exception is logged along with that name.
    ''' </summary>
    Private Sub Button_Form_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Previous_File.Click, Button_Next_File.Click, Button_Save.Click, Button_RemoveTag.Click, Button_Close.Click

        Try

            Select Case sender.Name
                Case "Button_Previous_File"

                    ' The answer only decides whether SaveTag runs; the move to the previous file
                    ' happens either way.
                    If FormIsChanged = True Then
                        If DialogResult.Yes = MessageBox.Show(My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges, My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_TagsEditor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                            SaveTag("")
                        End If
                    End If

                    Dim MainFrm As FrmMain = My.Forms.FrmMain

                    ' At the first item nothing moves, so navigation does not wrap around.
                    If FileIndex > 0 Then

                        FileIndex -= 1

                        ' The item's Tag string is both shown and kept in m_FileName, so later
                        ' saves act on the newly shown file.
                        ShowInfo(CStr(MainFrm.PlaylistView.Items.Item(FileIndex).Tag))

                        m_FileName = CStr(MainFrm.PlaylistView.Items.Item(FileIndex).Tag)

                        ' Every item is deselected first so that only the new current item stays
                        ' selected.
                        For intX As Integer = 0 To MainFrm.PlaylistView.Items.Count - 1
                            MainFrm.PlaylistView.Items.Item(intX).Selected = False
                        Next

                        MainFrm.PlaylistView.Items.Item(FileIndex).Selected = True
                        MainFrm.PlaylistView.Items.Item(FileIndex).EnsureVisible()

                        ' Refreshes the row that was just left: moving from index 3 to 2 updates
                        ' row 3, the file SaveTag may have just written.
                        MainFrm.PlayListView_UpdateInfo(FileIndex + 1)

                    End If

                    MainFrm = Nothing

                Case "Button_Next_File"

                    If FormIsChanged = True Then
                        If DialogResult.Yes = MessageBox.Show(My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges, My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_TagsEditor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then
                            SaveTag("")
                        End If
                    End If

                    Dim MainFrm As FrmMain = My.Forms.FrmMain

                    ' Stops at the last item: with 5 items, index 4 does not advance.
                    If FileIndex < MainFrm.PlaylistView.Items.Count - 1 Then

                        FileIndex += 1 'Next Song

                        ShowInfo(CStr(MainFrm.PlaylistView.Items.Item(FileIndex).Tag))

                        m_FileName = CStr(MainFrm.PlaylistView.Items.Item(FileIndex).Tag)

                        For intX As Integer = 0 To MainFrm.PlaylistView.Items.Count - 1
                            MainFrm.PlaylistView.Items.Item(intX).Selected = False
                        Next

                        MainFrm.PlaylistView.Items.Item(FileIndex).Selected = True
                        MainFrm.PlaylistView.Items.Item(FileIndex).EnsureVisible()

                        ' Mirrors the Previous case: moving from 2 to 3 refreshes row 2.
                        MainFrm.PlayListView_UpdateInfo(FileIndex - 1)

                    End If

                    MainFrm = Nothing

                Case "Button_Save"

                    SaveTag("")

                    Dim MainFrm As FrmMain = My.Forms.FrmMain

                    ' The row is refreshed only when FileIndex lies in 0 to Count - 1.
                    If FileIndex <= MainFrm.PlaylistView.Items.Count - 1 And Not FileIndex = -1 Then
                        MainFrm.PlayListView_UpdateInfo(FileIndex)
                    End If

                    MainFrm = Nothing

                Case "Button_RemoveTag"

                    If DialogResult.No = MessageBox.Show(My.Resources.GlobalString.FrmTag_Button_Form_Click_AreYouSureYouWantToRemoveTagFromThisFile, My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_TagsEditor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) Then
                        Exit Sub
                    End If

                    ' With the flag cleared, the next SelectedIndexChanged only re-arms it and
                    ' does not ask about saving.
                    m_bModificationSavePrompt = False
                    FormIsChanged = False

                    ' Matches the displayed text; APE and RIFF are fixed strings and the rest come
                    ' from resources. If nothing matches, no tag is removed but the form is still
                    ' rebuilt.
                    Select Case ComboBox_AvailableTags.Text
                        Case My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v2Tag
                            AudioSoundEditor1.TagsEditor.ID3V2_RemoveTag()
                        Case My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v1Tag
                            AudioSoundEditor1.TagsEditor.ID3V1_RemoveTag()
                        Case My.Resources.GlobalString.FrmTag_AnalyzeTags_WmaTag
                            AudioSoundEditor1.TagsEditor.WMA_RemoveTag()
                        Case "APE"
                            AudioSoundEditor1.TagsEditor.APE_RemoveTag()
                        Case My.Resources.GlobalString.FrmTag_AnalyzeTags_MP4Tag
                            AudioSoundEditor1.TagsEditor.MP4_RemoveTag()
                        Case "RIFF"
                            AudioSoundEditor1.TagsEditor.RIFF_RemoveTag()
                    End Select

                    ResetTagContents()
                    AnalyzeTags()

                    ' If no tags remain, the combo box stays empty and ShowTag is skipped.
                    If ComboBox_AvailableTags.Items.Count > 0 Then
                        ComboBox_AvailableTags.SelectedIndex = 0
                        ShowTag()
                    End If

                Case "Button_Close"

                    Me.Close()

            End Select

        Catch ex As Exception
            LogsForm_Add(ex.Message & ErrorText & sender.Name & ErrorText)
        End Try

    End Sub

    Private Sub CopyMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click, CopyAllMenuItem.Click

        Try

            Select Case sender.Name

                Case "CopyMenuItem"

                    ' With no row selected, Item(0) throws, and the catch reports it in a message
                    ' box.
                    Dim SelectedIndice As Integer = ListView_Info.SelectedIndices.Item(0)

                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(ListView_Info.Items.Item(SelectedIndice).Text & vbTab & ListView_Info.Items.Item(SelectedIndice).SubItems(1).Text)

                Case "CopyAllMenuItem"

                    Dim InfoText As String = ""

                    For X As Integer = 0 To ListView_Info.Items.Count - 1
                        ' Each row becomes one line of name, tab, value, using the second column
                        ' as the value.
                        InfoText &= ListView_Info.Items.Item(X).Text & vbTab & ListView_Info.Items.Item(X).SubItems(1).Text & vbNewLine
                    Next

                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(InfoText)

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogsForm_Add(ex.Message & ErrorText)
        End Try

    End Sub

#End Region

#Region "Tags Editor"

    Private Sub ComboBoxAvailableTags_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_AvailableTags.SelectedIndexChanged

        Try

            ' A cleared flag is only re-armed here, so that change goes through without a prompt.
            If m_bModificationSavePrompt = False Then

                m_bModificationSavePrompt = True

            Else

                If DialogResult.Yes = MessageBox.Show(My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges, My.Resources.GlobalString.FrmTag_FrmTag_FormClosed_TagsEditor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) Then

                    ' The combo text already names the newly chosen tag, so choosing ID3v1 saves
                    ' the fields under ID3v2 and the reverse; any other choice calls SaveTag with
                    ' an empty argument.
                    If ComboBox_AvailableTags.Text = My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v1Tag Then

                        SaveTag(My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v2Tag)

                    ElseIf ComboBox_AvailableTags.Text = My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v2Tag Then

                        SaveTag(My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v1Tag)

                    Else

                        SaveTag("")

                    End If

                End If

            End If

            ' The new tag is cleared and shown whatever the answer to the save prompt was.
            ResetTagContents()

            ShowTag()

        Catch ex As Exception
            LogsForm_Add(ex.Message & ErrorText & sender.Name & ErrorText)
        End Try

    End Sub

#End Region

    Private Sub PictureBox_CoverArt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_CoverArt.Paint


        Try

            ' With no picture handle, nothing is drawn and the box keeps its background.
            If m_hBitmapPicture = IntPtr.Zero Then
                Return
            End If

            Dim picSizeX As Integer = PictureBox_CoverArt.Width
            Dim picSizeY As Integer = PictureBox_CoverArt.Height

            ' FromHbitmap makes a managed copy; both Using blocks dispose the managed bitmaps,
            ' while the handle in m_hBitmapPicture is left as it is.
            Using sourceBitmap As Bitmap = Bitmap.FromHbitmap(m_hBitmapPicture)
                ' The copy is scaled to the control's exact size, so the image stretches without
                ' keeping its aspect ratio.
                Using coverBitmap As New Bitmap(sourceBitmap, picSizeX, picSizeY)
                    e.Graphics.DrawImage(coverBitmap, 0, 0, picSizeX, picSizeY)
                End Using
            End Using

        Catch ex As Exception
            LogsForm_Add(ex.Message & ErrorText & sender.Name & ErrorText)
        End Try

    End Sub

End Class
