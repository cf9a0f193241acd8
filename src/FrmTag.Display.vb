' Fills the tag dialog's display for one media file. ShowInfo lists basic file facts in
' ListView_Info and loads the file into AudioSoundEditor1. AnalyzeTags then decides from
' m_nFileType which tag formats the dialog offers. DisplayPicture and DisplayComment render the
' cover picture and ID3v2 comment at the current m_nPictureIndex and m_nCommentIndex, along with
' an "n/total" counter. ShowInfo reports errors in a message box and closes the form, while the
' other three routines only log the error and leave the form open.
Imports System.IO
Imports System.Security
Imports Vb = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports DJMusicMixer.My.Resources

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists name, extension, folder, size, creation date and attributes for MediaFileName, then
    ''' replaces whatever sound the editor held with this file.
    ''' </summary>
    Private Sub ShowInfo(ByVal MediaFileName As String)

        Try
            ' Every action button and the tag selector start disabled or hidden. Of these,
            ' AnalyzeTags turns back on only Save, RemoveTag and the selector, and only when some
            ' tag format is offered.
            Button_Previous_File.Enabled = False
            Button_Next_File.Enabled = False
            Button_RemoveTag.Enabled = False
            Button_Save.Enabled = False
            ComboBox_AvailableTags.Visible = False
            Label_AvailableTags.Visible = False

            Dim MediaFileInfo As FileInfo
            MediaFileInfo = New FileInfo(MediaFileName)

            ' The list is cleared so rows from the previously shown file don't remain, and it
            ' stays hidden until every row below has been added.
            ListView_Info.Items.Clear()
            ListView_Info.Visible = False

            ' File Information
            AddLine(GlobalString.FrmMain_FrmMain_Load_File, "", True, "")
            ' The heading row passes True with an empty value, while each data row passes False
            ' with its value.
            AddLine(GlobalString.frmNewPreset_frmNewPreset_Load_Name + ": ", Path.GetFileName(MediaFileName), False, "")

            ' Path.GetExtension keeps the leading dot, so "Song.MP3" is listed as ".mp3".
            AddLine(GlobalString.frmProperties_ShowInfo_Extention + ":", Replace(Path.GetExtension(MediaFileName).ToLower, "", "", 1, -1, CompareMethod.Text), False, "")
            AddLine(GlobalString.frmProperties_ShowInfo_FolderPath + ":", Path.GetDirectoryName(MediaFileName), False, "")

            AddLine(GlobalString.frmProperties_ShowInfo_Size + ":", RoundObjectSize(BytesConvert(My.Computer.FileSystem.GetFileInfo(MediaFileName).Length)), False, "")
            ' Only the date part of the creation time is kept, so the time of day is dropped.
            AddLine(GlobalString.frmProperties_ShowInfo_DateCreated + ": ", MediaFileInfo.CreationTime.Date, False, "")
            AddLine(GlobalString.frmProperties_ShowInfo_Attributes + ": ", GetFileAttribute(MediaFileName), False, "")

            Me.Text = Path.GetFileName(MediaFileName)

            ListView_Info.Visible = True
            ListView_Info.Refresh()

            ' CloseSound runs first so the editor holds only this file. If the load fails, only a
            ' message is shown: the form stays open and the file rows above remain.
            AudioSoundEditor1.CloseSound()
            If AudioSoundEditor1.LoadSound(MediaFileName) <> AudioSoundEditor.enumErrorCodes.ERR_NOERROR Then
                MessageBox.Show(GlobalString.FrmTag_CannotLoadFile + Vb.ControlChars.CrLf + MediaFileName, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Any exception, for example from FileInfo on an unusable path, shows its message and
            ' closes the form instead of leaving a half-filled dialog.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub
    Private Sub AnalyzeTags()

        Try
            ' Clear Available Tags
            ComboBox_AvailableTags.Items.Clear()
            ' Every availability flag is reset first, so flags from a previously analyzed file
            ' don't carry over when this file offers fewer formats.
            m_bId3v2TagAvailable = False
            m_bId3v1TagAvailable = False
            m_bMp4TagAvailable = False
            m_bFlacTagAvailable = False
            m_bOggTagAvailable = False
            m_bWmaTagAvailable = False

            ' The analysis result is kept in m_nTagFormat, but the formats offered below depend
            ' only on m_nFileType.
            m_nTagFormat = AudioSoundEditor1.TagsEditor.ALL_AnalyzeAll()

            Select Case m_nFileType
                ' Each Insert(0) pushes earlier items down, so ID3v2, inserted second, ends at
                ' index 0 above ID3v1 at index 1. It is therefore the one selected below.
                Case AudioSoundEditor.enumFileTypes.enumMP3, AudioSoundEditor.enumFileTypes.enumMP2, AudioSoundEditor.enumFileTypes.enumMP1
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_ID3v1Tag)
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_ID3v2Tag)
                    m_bId3v1TagAvailable = True
                    m_bId3v2TagAvailable = True
                ' WAVE offers no tag format, and neither does any type not listed. In those cases
                ' the selector stays hidden and Save and RemoveTag stay disabled.
                Case AudioSoundEditor.enumFileTypes.enumWAVE
                Case AudioSoundEditor.enumFileTypes.enumOGG
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_OggTag) : m_bOggTagAvailable = True
                Case AudioSoundEditor.enumFileTypes.enumWMA
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_WmaTag) : m_bWmaTagAvailable = True
                Case AudioSoundEditor.enumFileTypes.enumFLAC
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_FlacTag) : m_bFlacTagAvailable = True
                Case AudioSoundEditor.enumFileTypes.enumM4A
                    ComboBox_AvailableTags.Items.Insert(0, GlobalString.FrmTag_AnalyzeTags_MP4Tag) : m_bMp4TagAvailable = True
            End Select

            If ComboBox_AvailableTags.Items.Count > 0 Then
                Button_Save.Enabled = True
                Button_RemoveTag.Enabled = True
                ComboBox_AvailableTags.Visible = True
                Label_AvailableTags.Visible = True
                ' After the Clear above, the selection is -1, so setting it to 0 changes the index
                ' and raises the combo box's SelectedIndexChanged event.
                ComboBox_AvailableTags.SelectedIndex = 0
            End If

        Catch ex As Exception
            ' Errors are only logged and the form stays open, with whatever buttons ShowInfo
            ' disabled still disabled.
            LogsForm_Add(ex.Message + "Sund lib:")
        End Try
    End Sub
    ''' <summary>
    ''' TagsName must equal one of the localized format names offered by AnalyzeTags. A name that
    ''' matches no case, such as ID3v1 or Ogg, leaves the picture label unchanged, but the counter
    ''' and Next button are still updated.
    ''' </summary>
    Private Sub DisplayPicture(ByVal TagsName As String)

        Try
            ' The picture box's current size is passed as the last two arguments of each
            ' GetPictureAsBitmap call. The Width and Height out values are what the label reports
            ' as the picture's dimensions.
            m_nBitmapWidth = PictureBox_CoverArt.Width
            m_nBitmapHeight = PictureBox_CoverArt.Height

            Select Case TagsName

                Case GlobalString.FrmTag_AnalyzeTags_ID3v2Tag
                    Dim Width As Int32 = 0
                    Dim Height As Int32 = 0
                    ' The bitmap handle is written into m_hBitmapPicture. Its value is checked
                    ' below before the box is repainted.
                    AudioSoundEditor1.TagsEditor.ID3V2_GetPictureAsBitmap(m_nPictureIndex, m_hBitmapPicture, Width, Height, m_nBitmapWidth, m_nBitmapHeight)

                    Dim MimeType As String = AudioSoundEditor1.TagsEditor.ID3V2_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureMineType)
                    Dim Description As String = AudioSoundEditor1.TagsEditor.ID3V2_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureDescription)
                    Dim PictureFormat As String = AudioSoundEditor1.TagsEditor.ID3V2_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureFormat)
                    Dim Datasize As Int32 = 0
                    AudioSoundEditor1.TagsEditor.ID3V2_GetPictureSize(m_nPictureIndex, Datasize)
                    If Description = "" Then Description = ""

                    Label_PictureDesc.Text = GlobalString.frmProperties_ShowInfo_Type + ": " + MimeType + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Description + ": " + Description + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Format + ": " + PictureFormat + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Dimention + ": " + CStr(Width) + " x " + CStr(Height) + " " + GlobalString.FrmTag_DisplayPicture_Pixels + Vb.ControlChars.CrLf + _
                    GlobalString.frmProperties_ShowInfo_Size + ": " + RoundObjectSize(BytesConvert(CStr(Datasize)))

                ' The MP4 branch reads no MIME type or description, so its label has only three
                ' lines: format, dimensions and size.
                Case GlobalString.FrmTag_AnalyzeTags_MP4Tag
                    Dim Width As Int32 = 0
                    Dim Height As Int32 = 0
                    AudioSoundEditor1.TagsEditor.MP4_GetPictureAsBitmap(m_nPictureIndex, m_hBitmapPicture, Width, Height, m_nBitmapWidth, m_nBitmapHeight)
                    Dim PictureFormat As String = AudioSoundEditor1.TagsEditor.MP4_GetPictureFormat(m_nPictureIndex)
                    Dim Datasize As Int32 = 0
                    AudioSoundEditor1.TagsEditor.MP4_GetPictureSize(m_nPictureIndex, Datasize)

                    Label_PictureDesc.Text = GlobalString.FrmTag_DisplayPicture_Format + ": " + PictureFormat + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Dimention + ": " + CStr(Width) + " x " + CStr(Height) + " " + GlobalString.FrmTag_DisplayPicture_Pixels + Vb.ControlChars.CrLf + _
                    GlobalString.frmProperties_ShowInfo_Size + ": " + RoundObjectSize(BytesConvert(CStr(Datasize)))

                Case GlobalString.FrmTag_AnalyzeTags_FlacTag
                    Dim Width As Int32 = 0
                    Dim Height As Int32 = 0
                    AudioSoundEditor1.TagsEditor.FLAC_GetPictureAsBitmap(m_nPictureIndex, m_hBitmapPicture, Width, Height, m_nBitmapWidth, m_nBitmapHeight)

                    Dim MimeType As String = AudioSoundEditor1.TagsEditor.FLAC_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureMineType)
                    Dim Description As String = AudioSoundEditor1.TagsEditor.FLAC_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureDescription)
                    If Description = "" Then Description = ""
                    Dim PictureFormat As String = AudioSoundEditor1.TagsEditor.FLAC_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureFormat)
                    Dim Datasize As Int32 = 0
                    AudioSoundEditor1.TagsEditor.FLAC_GetPictureSize(m_nPictureIndex, Datasize)

                    Label_PictureDesc.Text = GlobalString.frmProperties_ShowInfo_Type + ": " + MimeType + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Description + ": " + Description + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Format + ": " + PictureFormat + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Dimention + ": " + CStr(Width) + " x " + CStr(Height) + " " + GlobalString.FrmTag_DisplayPicture_Pixels + Vb.ControlChars.CrLf + _
                    GlobalString.frmProperties_ShowInfo_Size + ": " + RoundObjectSize(BytesConvert(CStr(Datasize)))

                Case GlobalString.FrmTag_AnalyzeTags_WmaTag
                    Dim Width As Int32 = 0
                    Dim Height As Int32 = 0
                    AudioSoundEditor1.TagsEditor.WMA_GetPictureAsBitmap(m_nPictureIndex, m_hBitmapPicture, Width, Height, m_nBitmapWidth, m_nBitmapHeight)

                    Dim MimeType As String = AudioSoundEditor1.TagsEditor.WMA_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureMineType)
                    Dim Description As String = AudioSoundEditor1.TagsEditor.WMA_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureDescription)
                    Dim PictureFormat As String = AudioSoundEditor1.TagsEditor.WMA_GetPictureInfo(m_nPictureIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FramePictureFormat)
                    Dim Datasize As Int32 = 0
                    If Description = "" Then Description = ""
                    AudioSoundEditor1.TagsEditor.WMA_GetPictureSize(m_nPictureIndex, Datasize)

                    Label_PictureDesc.Text = GlobalString.frmProperties_ShowInfo_Type + ": " + MimeType + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Description + ": " + Description + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Format + ": " + PictureFormat + Vb.ControlChars.CrLf + _
                    GlobalString.FrmTag_DisplayPicture_Dimention + ": " + CStr(Width) + " x " + CStr(Height) + " " + GlobalString.FrmTag_DisplayPicture_Pixels + Vb.ControlChars.CrLf + _
                    GlobalString.frmProperties_ShowInfo_Size + ": " + RoundObjectSize(BytesConvert(CStr(Datasize)))

            End Select
            ' The counter is 1-based, so index 0 of 3 available pictures shows "1/3".
            Label_DisplayedPicture.Text = CStr(m_nPictureIndex + 1) + "/" + CStr(m_nAvailablePictures)

            ' Next is disabled only when exactly one picture exists. Any other count, zero
            ' included, leaves it enabled.
            If m_nAvailablePictures = 1 Then Button_Picture_Next.Enabled = False Else Button_Picture_Next.Enabled = True

            ' A repaint is requested only when a bitmap handle was obtained.
            If m_hBitmapPicture <> IntPtr.Zero Then PictureBox_CoverArt.Refresh()

        Catch ex As Exception
            ' The tag name is appended to the log entry so the failing format can be identified.
            LogsForm_Add(ex.Message + " TagsName:" + TagsName)
        End Try
    End Sub
    ''' <summary>
    ''' Always reads the ID3v2 comment at m_nCommentIndex, whichever tag format the selector shows.
    ''' </summary>
    Private Sub DisplayComment()
        Try
            ' The language code is trimmed and lowercased before lookup, so "ENG " and "eng" find
            ' the same entry.
            Dim Id3Language As String = Trim(AudioSoundEditor1.TagsEditor.ID3V2_GetCommentInfo(m_nCommentIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FrameCommentLanguage))
            Dim Id3Description As String = AudioSoundEditor1.TagsEditor.ID3V2_GetCommentInfo(m_nCommentIndex, AudioSoundEditor.enumId3v2FrameInfo.enumId3v2FrameCommentDescription)

            Dim MatchCulture As String = ""
            MainModule.Dictionary_LngCultureName.TryGetValue(Id3Language.ToLower, MatchCulture)
            ' On a miss, TryGetValue sets MatchCulture to Nothing, which VB's string equality
            ' treats as equal to "". The raw lowercased code is then shown instead, for example
            ' "Comment (xyz):".
            If MatchCulture = "" Then MatchCulture = Id3Language.ToLower
            Label_Comments.Text = GlobalString.PlayList_Comment + " (" + MatchCulture + "):"

            TextBox_CommentDescription.Text = Id3Description
            TextBox_Comment.Text = AudioSoundEditor1.TagsEditor.ID3V2_GetCommentText(m_nCommentIndex)

            ' Same 1-based "index/total" form as the picture counter.
            Label_DisplayedComment.Text = (m_nCommentIndex + 1).ToString + "/" + m_nAvailableComments.ToString

            ' As with pictures, Next is disabled only when exactly one comment exists.
            If m_nAvailableComments = 1 Then Button_Comment_Next.Enabled = False Else Button_Comment_Next.Enabled = True

        Catch ex As Exception
            LogsForm_Add(ex.Message + "toto")
        End Try
    End Sub
End Class
