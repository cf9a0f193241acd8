' Fills the tag form's information list once the sound editor has loaded a file, and finds that
' file in the main form's playlist to decide which previous and next buttons show. The load-done
' handler sets the navigation buttons first, then stops with a message if the sound has zero
' duration. Otherwise it reads the file format, runs AnalyzeTags for some formats, and writes an
' audio section of rows through AddLine. AddLine creates the two-column details view on first use
' and puts a not-available text in place of blank values. Helpers turn a channel count and file
' attribute flags into display text, and errors are logged rather than raised.
Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    '______________________________ FRM TAG 
#Region "FrmTag"
    ''' <summary>
    ''' Runs when the sound editor finishes loading. Button visibility is worked out before the
    ''' duration check, so navigation stays usable even when the file cannot be read.
    ''' </summary>
    Private Sub AudioSoundEditor1_SoundLoadingDone(ByVal sender As Object, ByVal e As AudioSoundEditor.SoundLoadingDoneEventArgs)
        Try
            Label_Wait.Visible = False
            ' ShowInfo disabled the file navigation for the load; which button shows is set below.
            Button_Previous_File.Enabled = True
            Button_Next_File.Enabled = True
            ' A FileIndex of -1 means the file's place in the playlist is not yet known. A linear
            ' search compares each item's Tag with m_FileName and keeps the first match.
            If FileIndex = -1 Then
                Dim f As FrmMain
                f = My.Forms.FrmMain
                If f.PlaylistView.Items.Count > 0 Then
                    For x As Integer = 0 To f.PlaylistView.Items.Count - 1
                        If f.PlaylistView.Items(x).Tag = m_FileName Then
                            FileIndex = x
                            Exit For
                        End If
                    Next
                Else
                    ' With an empty playlist there is nothing to move to, so both buttons are
                    ' hidden.
                    Button_Previous_File.Visible = False
                    Button_Next_File.Visible = False
                End If
                f = Nothing
            End If

            Dim y As FrmMain
            y = My.Forms.FrmMain
            ' If the search found no match but the playlist has items, index 0 is assumed. Only
            ' Next can show, and only when there are at least two items.
            If FileIndex = -1 Then
                If y.PlaylistView.Items.Count > 0 Then
                    FileIndex = 0
                    Button_Previous_File.Visible = False
                    If y.PlaylistView.Items.Count > 1 Then
                        Button_Next_File.Visible = True
                    End If
                Else
                    Button_Previous_File.Visible = False
                    Button_Next_File.Visible = False
                End If
            Else
                ' Worked example with 5 items: FileIndex 4 shows Previous and hides Next, 0 hides
                ' Previous and shows Next, and 2 shows both. With a single item, index 0 equals
                ' Count - 1, so this first branch runs and hides Next.
                If FileIndex = y.PlaylistView.Items.Count - 1 Then
                    If y.PlaylistView.Items.Count > 1 Then
                        Button_Previous_File.Visible = True
                    End If
                    Button_Next_File.Visible = False
                ElseIf FileIndex = 0 Then
                    Button_Previous_File.Visible = False
                    If y.PlaylistView.Items.Count > 1 Then
                        Button_Next_File.Visible = True
                    End If
                Else
                    Button_Previous_File.Visible = True
                    Button_Next_File.Visible = True
                End If
            End If
            y = Nothing

            ' A zero duration is treated as a failed load, so the message is shown and no audio
            ' rows are added.
            If AudioSoundEditor1.GetSoundDuration() = 0 Then
                MessageBox.Show(My.Resources.GlobalString.FrmTag_CannotLoadFile & m_FileName, "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            ' The format code is kept in m_nFileType, and the Select below uses it to choose the
            ' type label and whether AnalyzeTags runs. Formats not listed leave str_Type empty.
            m_nFileType = AudioSoundEditor1.GetFileFormat()
            Dim str_Type As String = ""
            Select Case m_nFileType
                Case AudioSoundEditor.enumFileTypes.ACON_API_SNDF
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.ACON_API_SOUNDLIB_SNDF
                    str_Type = "" & AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.SoundFormat)
                Case AudioSoundEditor.enumFileTypes.ACON_API_XACT_SOUND_BANK_SNDF
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.BZ2
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.CC3
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.COB
                    ' If() returns "" when the editor gives back Nothing, so str_Type is never
                    ' Nothing here.
                    str_Type = If(AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.SoundFormat), "")
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.CUE_SHEET
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.DJPLAYLIST
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.DOSearch
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.DPO
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.FXP
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.GCF
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.FDB
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.IFO
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.IFZ
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.LIC
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.LRC
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.Lyric
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.NSF
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.Ogg
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.Ogg_Theora
                    str_Type = "" & AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.SoundFormat)
                Case AudioSoundEditor.enumFileTypes.OPUS
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.Rss
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.SNG
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.VOBSUB
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.VP6
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.XML_Lyric
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.Video_submarine_m2ts
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.AC3_Audio_File
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.Adobe_Filmstrip
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.Adobe_Live_Motion_Style
                    str_Type = ""
                Case AudioSoundEditor.enumFileTypes.ADOBE_Media_Player_Playlist
                Case AudioSoundEditor.enumFileTypes.Advanced_Streaming_Format
                    str_Type = ""
                    AnalyzeTags()
                Case AudioSoundEditor.enumFileTypes.AiCar_Streetwise_Graph
                    str_Type = ""
            End Select

            ' A blank spacer row comes first, then a styled title row, then one row per audio
            ' property.
            AddLine("", "", False)
            AddLine(My.Resources.GlobalString.FileListControl_Add_Audio, "", True)
            AddLine(My.Resources.GlobalString.frmProperties_ShowInfo_Type, str_Type, False)
            ' Any value that comes back blank or as a dash or question mark is shown by AddLine as
            ' not available.
            AddLine(My.Resources.GlobalString.frmProperties_ShowInfo_Length, AudioSoundEditor1.GetSoundLength(False, True), False)
            AddLine(My.Resources.GlobalString.frmProperties_ShowInfo_SampleRate, AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.SampleRate) & " Hz", False)
            AddLine(My.Resources.GlobalString.FrmTag_AudioSoundEditor1_SoundLoadingDone_BitPerSample, AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.BitsPerSample), False)
            ' The channel count is passed as text and turned into a mono, stereo or "n channels"
            ' label.
            AddLine(My.Resources.GlobalString.frmNewFormatSetting_frmNewFormatSetting_Load_Channels, Show_AudioChannels_Name(AudioSoundEditor1.GetSoundInformation(AudioSoundEditor.enumEditorSoundInfo.Channels)), False)
        Catch ex As Exception
            LogsForm_Add(ex.Message & My.Resources.GlobalString.VBMessageBox_Info_AudioSoundEditor1_SoundLoadingDone)
        End Try
    End Sub

    ''' <summary>
    ''' Examples: "1" gives the mono text, "2" the stereo text, " 6 " gives "6" plus the channels
    ''' suffix, and "" or "0" gives an empty string. Any exception also returns an empty string.
    ''' </summary>
    Private Function Show_AudioChannels_Name(ByVal TotalChannel As String) As String
        Try
            Dim ChannelName As String = Trim(TotalChannel)
            Select Case ChannelName
                Case "", "0"
                    Return ""
                Case "1"
                    Return My.Resources.GlobalString.frmProperties_Show_AudioChannels_Name_1ChannelMono
                Case "2"
                    Return My.Resources.GlobalString.frmProperties_Show_AudioChannels_Name_2ChannelsStereo
                Case Else
                    Return Trim(TotalChannel) & My.Resources.GlobalString.frmProperties_Show_AudioChannels_Name_Channels
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    '______________________________ FILE GET FILE ATTRIBUTE
    Private Function GetFileAttribute(ByVal FileName As String) As String
        ' Builds a list of labels from the file's attribute flags. For example, Hidden and
        ' ReadOnly give "Hidden;ReadOnly;", which is then trimmed and spaced to "Hidden;
        ' ReadOnly".
        Dim Attributes As IO.FileAttributes
        Try
            Dim StrFileAttribute As String = ""
            Attributes = IO.File.GetAttributes(FileName)
            If (Attributes And IO.FileAttributes.Hidden) = IO.FileAttributes.Hidden Then
                StrFileAttribute = StrFileAttribute & My.Resources.GlobalString.frmProperties_GetFileAttribute_Hidden & ";"
            End If
            If (Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                StrFileAttribute = StrFileAttribute & My.Resources.GlobalString.frmProperties_GetFileAttribute_ReadOnly & ";"
            End If
            If (Attributes And IO.FileAttributes.System) = IO.FileAttributes.System Then
                StrFileAttribute = StrFileAttribute & My.Resources.GlobalString.frmProperties_GetFileAttribute_System & ";"
            End If
            If (Attributes And IO.FileAttributes.Normal) = IO.FileAttributes.Normal Then
                StrFileAttribute = StrFileAttribute & My.Resources.GlobalString.FrmMain_FrmMain_Load_Normal & ";"
            End If
            ' When none of the four checked flags is set, the archive label is used as the
            ' fallback.
            If StrFileAttribute = "" Then
                StrFileAttribute = My.Resources.GlobalString.frmProperties_GetFileAttribute_Archive
            End If
            ' Drops the trailing separator so the result does not end in ";".
            If Strings.Right(StrFileAttribute, 1) = ";" Then
                StrFileAttribute = Strings.Left(StrFileAttribute, Len(StrFileAttribute) - 1)
            End If
            ' Puts a space after each separator, for display only.
            Return Replace(StrFileAttribute, ";", "; ", 1, -1, CompareMethod.Text)
        Catch ex As Exception
            ' Any failure to read the attributes, such as a missing path, gives the unknown label
            ' instead of an exception.
            Return My.Resources.GlobalString.frmProperties_GetFileAttribute_Unknown
        End Try
    End Function
#End Region
#Region "FrmTag Add Line"
    ''' <summary>
    ''' Appends one property/value row to ListView_Info. Callers depend on the order of their calls,
    ''' because rows only ever go on the end of the list.
    ''' </summary>
    Private Sub AddLine(ByVal PropertyName As String, ByVal Value As String, Optional ByVal IsTitle As Boolean = False, Optional ByVal UnitStr As String = "")
        Try
            ListView_Info.View = View.Details
            ListView_Info.FullRowSelect = True
            ' The two columns are created only on the first call, so repeated calls never add
            ' duplicate headers.
            If ListView_Info.Columns.Count = 0 Then
                ListView_Info.Columns.Add(My.Resources.GlobalString.frmProperties_AddLine_Property, 194, HorizontalAlignment.Left)
                ListView_Info.Columns.Add(My.Resources.GlobalString.frmProperties_AddLine_Value, 194, HorizontalAlignment.Left)
            End If
            ' Blank, dash and question-mark values are shown as not available and their unit is
            ' dropped. Title rows and rows with an empty name are left as they are, which keeps
            ' spacer rows blank.
            If Value = "" Or Value = "—" Or Value = "-" Or Value = "?" Then
                If Not IsTitle And PropertyName <> "" Then
                    UnitStr = ""
                    Value = My.Resources.GlobalString.frmProperties_AddLine_NotAvailable
                End If
            End If
            ListView_Info.Items.Add(PropertyName)
            ' The new item is always the last one, so its index is Count - 1. The NameUnit
            ' resource is added between the value and UnitStr even when UnitStr is empty.
            ListView_Info.Items(ListView_Info.Items.Count - 1).SubItems.Add(Value & My.Resources.GlobalString.NameUnit & UnitStr)
            ' Title rows get their own font, scaled by the DPI factor, plus a fixed background and
            ' white text.
            If IsTitle Then
                ListView_Info.Items(ListView_Info.Items.Count - 1).Font = New Font("Tahoma", 8 * MainModule.dpivalue, FontStyle.Regular)
                ListView_Info.Items(ListView_Info.Items.Count - 1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(243, Byte), Integer))
                ListView_Info.Items(ListView_Info.Items.Count - 1).ForeColor = Color.White
            End If
            ' Processing pending messages lets the list repaint as each row is added during a long
            ' fill.
            My.Application.DoEvents()
        Catch ex As Exception
            ' The log entry includes the property name and value, so a failing row can be
            ' identified.
            LogsForm_Add(ex.Message & My.Resources.GlobalString.VBMessageBox_Info_AddLineThe & PropertyName & My.Resources.GlobalString.VBMessageBox_Info_AddLineHas & Value)
        End Try
    End Sub
#End Region
End Class
