' Lets the user add cover pictures to the tag format chosen in ComboBox_AvailableTags, and builds
' the scrolling tag list where each tag becomes one row of FlowLayoutPanel_Tag. Pictures go to
' AudioSoundEditor1.TagsEditor, then the picture count is read back and DisplayPicture refreshes
' the preview. CreateTag adds rows one at a time and skips names already listed, and ClearTagList
' empties the list so a new set can be built. Every edit path shares the FormIsChanged flag, which
' CreateTag resets after filling the genre so that loading values does not count as a change.
Imports System.IO
Imports System.Collections.Generic

Imports VB = Microsoft.VisualBasic

Imports AudioSoundEditor

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Branches on the selected tag format. ID3v2, WMA and FLAC ask for path, description and
    ''' picture type through FrmTag_AddPicture. MP4 uses a plain file dialog and sends only the file
    ''' name. After an add, the picture count is re-read and FormIsChanged is set.
    ''' </summary>
    Private Sub PictureAdd()
        Dim FileEmbeddedPictureAdd As FrmTag_AddPicture = Nothing
        Dim FileCoverPictureAdd As FrmTag_AddPicture = Nothing
        Dim OpenFileDialog_Picture As OpenFileDialog = Nothing
        Dim newPicture As FrmTag_AddPicture = Nothing
        Try
            Select Case ComboBox_AvailableTags.Text
                Case My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v2Tag
                    FileEmbeddedPictureAdd = New FrmTag_AddPicture
                    ' A cancelled dialog leaves the tags and FormIsChanged untouched.
                    If FileEmbeddedPictureAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                    ' The dialog's integer picture type is cast to enumId3v2PictureType.
                    AudioSoundEditor1.TagsEditor.ID3V2_AddPictureFrameFromFile(FileEmbeddedPictureAdd.m_strPathname, FileEmbeddedPictureAdd.m_strDescription, CType(FileEmbeddedPictureAdd.m_nPictureType, AudioSoundEditor.enumId3v2PictureType))
                    FileEmbeddedPictureAdd.Dispose()
                    FileEmbeddedPictureAdd = Nothing
                    ' APIC is the ID3v2 attached-picture frame, so this count includes the picture
                    ' just added.
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.ID3V2_GetFramesCount("APIC")
                    If m_nAvailablePictures > 0 Then
                        DisplayPicture(My.Resources.GlobalString.FrmTag_AnalyzeTags_ID3v2Tag)
                    End If
                    FormIsChanged = True

                Case My.Resources.GlobalString.FrmTag_AnalyzeTags_WmaTag
                    FileCoverPictureAdd = New FrmTag_AddPicture
                    If FileCoverPictureAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                    ' WMA pictures are also typed with the ID3v2 picture-type enumeration.
                    AudioSoundEditor1.TagsEditor.WMA_AddPictureFromFile(FileCoverPictureAdd.m_strPathname, FileCoverPictureAdd.m_strDescription, CType(FileCoverPictureAdd.m_nPictureType, AudioSoundEditor.enumId3v2PictureType))
                    FileCoverPictureAdd.Dispose()
                    FileCoverPictureAdd = Nothing
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.WMA_GetPicturesCount()
                    If m_nAvailablePictures > 0 Then
                        DisplayPicture(My.Resources.GlobalString.FrmTag_AnalyzeTags_WmaTag)
                    End If
                    FormIsChanged = True

                Case My.Resources.GlobalString.FrmTag_AnalyzeTags_MP4Tag
                    OpenFileDialog_Picture = New OpenFileDialog
                    With OpenFileDialog_Picture
                        ' The remembered folder is used only if it still exists; otherwise the
                        ' dialog picks its own start folder.
                        If My.Computer.FileSystem.DirectoryExists(My.Settings.History_OpenImageFolder) Then
                            .InitialDirectory = My.Settings.History_OpenImageFolder
                        End If
                        ' There are two filter entries, the image extensions and then all files,
                        ' and FilterIndex 1 preselects the images.
                        .Filter = My.Resources.GlobalString.FrmTag_PictureAdd_SupportedGraphicFormats + "|*.bmp;*.dib;*.jpg;*.jpe;*.jpeg;*.jfif;*.gif;*.tif;*.tiff;*.png|" + My.Resources.GlobalString.FrmMain_PlayListView_OpenPlaylist_AllFiles + "|*.*"
                        .FilterIndex = 1
                        .FileName = ""
                        .RestoreDirectory = True
                        .Multiselect = False
                        .CheckFileExists = True
                        .CheckPathExists = True
                        .ShowReadOnly = False
                        .Title = My.Resources.GlobalString.FrmMain_PlayListView_Open_Open

                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' Stores the chosen folder so the next picture dialog opens there.
                            My.Settings.History_OpenImageFolder = Path.GetDirectoryName(.FileName)
                            AudioSoundEditor1.TagsEditor.MP4_AddPictureFromFile(.FileName)
                            m_nAvailablePictures = AudioSoundEditor1.TagsEditor.MP4_GetPicturesCount()
                            If m_nAvailablePictures > 0 Then
                                DisplayPicture(My.Resources.GlobalString.FrmTag_AnalyzeTags_MP4Tag)
                            End If
                            FormIsChanged = True
                        End If
                    End With

                Case My.Resources.GlobalString.FrmTag_AnalyzeTags_FlacTag
                    newPicture = New FrmTag_AddPicture
                    If newPicture.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                    AudioSoundEditor1.TagsEditor.FLAC_AddPictureFromFile(newPicture.m_strPathname, newPicture.m_strDescription, CType(newPicture.m_nPictureType, AudioSoundEditor.enumId3v2PictureType))
                    newPicture.Dispose()
                    newPicture = Nothing
                    m_nAvailablePictures = AudioSoundEditor1.TagsEditor.FLAC_GetPicturesCount()
                    If m_nAvailablePictures > 0 Then
                        DisplayPicture(My.Resources.GlobalString.FrmTag_AnalyzeTags_FlacTag)
                    End If
                    FormIsChanged = True
            End Select

        Catch ex As Exception
            ' The error is logged with the selected tag name and not rethrown, so a failed add
            ' leaves the earlier state shown.
            LogsForm_Add(ex.Message + "  " + ComboBox_AvailableTags.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one row Panel for a tag: a right-aligned 205-pixel label docked left, plus an editor
    ''' chosen by tag name. The trimmed name is stored in the row's Tag. Comparing that value
    ''' case-insensitively means a later "title" is skipped when a "Title" row exists.
    ''' </summary>
    Private Sub CreateTag(ByVal TagName As String, ByVal TabLabel As String, ByVal TagValue As String)
        Try
            If TagName = "" Then : Exit Sub : End If
            Dim nIndex As Integer

            TagName = VB.Trim(TagName)

            'A tag that is already displayed is not created twice :
            If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                For nIndex = 0 To FlowLayoutPanel_Tag.Controls.Count - 1
                    If VB.LCase(FlowLayoutPanel_Tag.Controls(nIndex).Tag) = VB.LCase(TagName) Then : Exit Sub : End If
                Next
            End If

            Dim Panel_Line As New Panel
            Panel_Line.Name = "Panel_" + TagName
            ' Rows are 33 pixels narrower than the flow panel. Each is as tall as the genre combo
            ' plus 6, so text rows and the genre row line up.
            Panel_Line.Size = New Size(FlowLayoutPanel_Tag.Width - 33, ComboBox_Genre.Height + 6)
            Panel_Line.Tag = TagName

            '******************************************
            'Label for the field name
            '******************************************
            Dim Label_Name As New Label
            '----------------------------------------------------------------------------------------------
            'Each Label.Name ("LabelTagname") corresponds to a tag
            '----------------------------------------------------------------------------------------------
            Label_Name.Name = "Label" + TagName
            Label_Name.TextAlign = ContentAlignment.MiddleRight
            Label_Name.Text = TabLabel
            Label_Name.Size = New Size(205, 17)
            Label_Name.Dock = DockStyle.Left

            ' Genre reuses the form's single ComboBox_Genre, COMM shows the existing
            ' Panel_Comments, and every other tag gets a new TextBox.
            Select Case TagName
                Case "Genre", "", ""
                    '-------------------------------------------------------
                    '    GENRES
                    '-------------------------------------------------------
                    Panel_Line.Controls.Add(Label_Name)
                    ' The editor starts at label width + 3 and is row width − 215 wide. With a
                    ' 500-pixel flow panel the row is 467 wide, and the editor spans x 208 to 460.
                    ComboBox_Genre.Size = New Size(Panel_Line.Width - 215, Panel_Line.Height - 4)
                    ComboBox_Genre.Location = New Point(Label_Name.Width + 3, 4)
                    If TagValue <> "" Then
                        TagValue = VB.Replace(TagValue, "", "")
                        TagValue = VB.Replace(TagValue, "", "")
                        Dim TagValue_Gener As String = ""
                        ' If Dictionary_ID3Genre has the value as a key, its mapped text is shown;
                        ' otherwise the value stays as given.
                        If Dictionary_ID3Genre.TryGetValue(TagValue, TagValue_Gener) Then : TagValue = TagValue_Gener : End If
                    End If
                    ComboBox_Genre.Text = TagValue
                    ' Setting ComboBox_Genre.Text raises ComboBox_Genre_TextChanged, which sets
                    ' FormIsChanged, so the flag is cleared again after loading.
                    FormIsChanged = False
                    Panel_Line.Controls.Add(ComboBox_Genre)
                    FlowLayoutPanel_Tag.Controls.Add(Panel_Line)
                    ComboBox_Genre.SelectionLength = 0 'This is necessary so that the Genre value be well displayed

                Case ""
                    Panel_PicturesCovertArt.Visible = True

                Case "", ""

                Case "COMM"
                    ' The comments panel is added as is, with no label row around it.
                    Panel_Comments.Visible = True
                    FlowLayoutPanel_Tag.Controls.Add(Panel_Comments)

                Case Else
                    '-----------------------
                    'NON-GENRES TEXT VALUES
                    '-----------------------
                    '*****************************************
                    'Textbox for the field value : TextBox_Value
                    '*****************************************
                    Dim TextBox_Value As New TextBox
                    TextBox_Value.Name = "TextBox" + TagName
                    TextBox_Value.Size = New Size(Panel_Line.Width - 215, Panel_Line.Height - 4)
                    TextBox_Value.Location = New Point(Label_Name.Width + 3, 4)
                    TextBox_Value.Text = TagValue
                    ' The handler is attached after Text is filled, so the initial value does not
                    ' mark the form changed.
                    AddHandler TextBox_Value.TextChanged, AddressOf TextBox_TextChanged

                    Panel_Line.Controls.Add(Label_Name)
                    Panel_Line.Controls.Add(TextBox_Value)
                    FlowLayoutPanel_Tag.Controls.Add(Panel_Line)
            End Select

            'Needed for that the Scroll bar be updated :
            FlowLayoutPanel_Tag.Controls(FlowLayoutPanel_Tag.Controls.Count - 1).TabIndex = FlowLayoutPanel_Tag.Controls.Count - 1
        Catch Exp As System.Exception
        End Try
    End Sub

    ' Clean the tag/controls list
    Private Sub ClearTagList()
        Try
            ' Removed controls are detached, which lets the shared ComboBox_Genre and
            ' Panel_Comments be added again by later CreateTag calls. The duplicate check also
            ' starts empty afterwards.
            FlowLayoutPanel_Tag.Controls.Clear()
            FlowLayoutPanel_Tag.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by every TextBox that CreateTag creates, so any user edit in the list marks the form
    ''' changed.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormIsChanged = True
    End Sub

    ''' <summary>
    ''' This also fires on programmatic Text changes, which is why CreateTag resets FormIsChanged
    ''' after setting the genre.
    ''' </summary>
    Private Sub ComboBox_Genre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Genre.TextChanged
        FormIsChanged = True
    End Sub
End Class
