' Code in FrmMain that drives 32 sampler pads: it moves pad settings between the Panel_SamplerN
' panels and a SAMPLER DataSet table saved through DataMod, fills each pad's name, colour and
' group label, plays a pad's sound on a DJStudio player, and restores a pad's look after its
' player stops. Each pad's child controls are found by replacing "Panel_Sampler" in the panel name
' with another prefix. A setting travels as a semicolon-separated record. On load it goes from a
' table row to a string, then to Sampler_SetupButton and AudioSetup_LoadSetup. On save it goes
' back from AudioSetup_SaveSetup to a table row. Every method catches its own exceptions and logs
' them with its name in brackets.
Imports AudioDjStudio

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Restores the look of the pad whose player has stopped.
    ''' </summary>
    Private Sub Sampler_DoneStop(ByVal nSamplerIndex As Integer)
        Try
            Dim ColorPanel As Drawing.Color
            Dim PanelControl As Panel
            PanelControl = Nothing

            ' Player indexes 5 to 36 map to pads 1 to 32, so the pad is the index minus 4. For
            ' example, 7 gives Panel_Sampler3. Any other index leaves PanelControl Nothing, so the
            ' next line throws and the catch logs it.
            Select Case nSamplerIndex
                Case 5
                PanelControl = Panel_Sampler1
                Case 6
                PanelControl = Panel_Sampler2
                Case 7
                PanelControl = Panel_Sampler3
                Case 8
                PanelControl = Panel_Sampler4
                Case 9
                PanelControl = Panel_Sampler5
                Case 10
                PanelControl = Panel_Sampler6
                Case 11
                PanelControl = Panel_Sampler7
                Case 12
                PanelControl = Panel_Sampler8
                Case 13
                PanelControl = Panel_Sampler9
                Case 14
                PanelControl = Panel_Sampler10
                Case 15
                PanelControl = Panel_Sampler11
                Case 16
                PanelControl = Panel_Sampler12
                Case 17
                PanelControl = Panel_Sampler13
                Case 18
                PanelControl = Panel_Sampler14
                Case 19
                PanelControl = Panel_Sampler15
                Case 20
                PanelControl = Panel_Sampler16
                Case 21
                PanelControl = Panel_Sampler17
                Case 22
                PanelControl = Panel_Sampler18
                Case 23
                PanelControl = Panel_Sampler19
                Case 24
                PanelControl = Panel_Sampler20
                Case 25
                PanelControl = Panel_Sampler21
                Case 26
                PanelControl = Panel_Sampler22
                Case 27
                PanelControl = Panel_Sampler23
                Case 28
                PanelControl = Panel_Sampler24
                Case 29
                PanelControl = Panel_Sampler25
                Case 30
                PanelControl = Panel_Sampler26
                Case 31
                PanelControl = Panel_Sampler27
                Case 32
                PanelControl = Panel_Sampler28
                Case 33
                PanelControl = Panel_Sampler29
                Case 34
                PanelControl = Panel_Sampler30
                Case 35
                PanelControl = Panel_Sampler31
                Case 36
                PanelControl = Panel_Sampler32

            End Select
            ' The child name comes from the panel name, so "Panel_Sampler3" becomes
            ' "Sampler_Effect_Panel_3".
            ColorPanel = PanelControl.Controls(Replace(PanelControl.Name, "Panel_Sampler", "Sampler_Effect_Panel_")).BackColor
            ' Opaque gray 80,80,80 is the colour Sampler_SetupButton gives a pad with no playable
            ' file, so it stays as it is. Any other colour gets alpha 150, the same alpha a loaded
            ' pad gets.
            If ColorPanel <> Color.FromArgb(255, 80, 80, 80) Then
                ColorPanel = Color.FromArgb(150, ColorPanel.R, ColorPanel.G, ColorPanel.B)
            End If

            PanelControl.Controls(Replace(PanelControl.Name, "Panel_Sampler", "Sampler_Effect_Panel_")).BackColor = ColorPanel
            ' The progress child here is "ProgressBar_Sampler3", and it is passed to
            ' LoadingProgress with 0, False and 100.
            LoadingProgress(CType(PanelControl.Controls(Replace(PanelControl.Name, "Panel_Sampler", "ProgressBar_Sampler")), Panel), 0, False, 100)
        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_DoneStop]")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the file if the player is empty, then either seeks or starts a bounded repeat between
    ''' StartPos and EndPos.
    ''' </summary>
    Private Sub Sampler_Player(ByVal nPlayerIndex As Integer, ByVal FilePath As String, ByVal PlayLoop As Boolean, ByVal StartPos As Double, ByVal EndPos As Double, ByVal Volume As Single, Optional ByVal ZipFilePassword As String = "", Optional ByVal ZipFileEntryName As String = "")
        Try
            Dim PrevScaleUnit As enumScaleUnits
            Dim MasterPlayerStatus As enumPlayerStatus
            ' The status is read once, before any load. After a fresh load the variable still
            ' holds SOUND_NONE, so the sound goes to the PlayRepeat branch and not to the seek.
            MasterPlayerStatus = DJStudio.GetPlayerStatus(nPlayerIndex)
            DJStudio.StreamVolumeLevelSet(nPlayerIndex, Volume, enumVolumeScales.SCALE_LINEAR)
            Sampler_ApplyVolume(0)
            Sampler_ApplyVolume(1)
            Sampler_ApplyVolume(2)
            Sampler_ApplyEffect(0)
            Sampler_ApplyEffect(1)
            Sampler_ApplyEffect(2)
            ' The unit is switched to milliseconds so that StartPos and EndPos are read as
            ' milliseconds. The previous unit is put back at the end.
            PrevScaleUnit = DJStudio.ScaleUnits
            DJStudio.ScaleUnits = enumScaleUnits.SCALE_MILLISECONDS
            If MasterPlayerStatus = enumPlayerStatus.SOUND_NONE Then
                ' A non-empty entry name makes the code open that entry from the archive with the
                ' password. Without one the path is loaded directly. A failed load ends the call.
                If ZipFileEntryName <> "" Then
                    If DJStudio.OpenFile(nPlayerIndex, FilePath, ZipFilePassword, ZipFileEntryName, False) <> enumErrorCodes.ERR_NOERROR Then
                        Exit Sub
                    End If
                Else
                    If DJStudio.LoadSound(nPlayerIndex, FilePath) <> enumErrorCodes.ERR_NOERROR Then
                        Exit Sub
                    End If
                End If
            End If
            ' If the pad is already playing, it only jumps back to StartPos.
            If MasterPlayerStatus = enumPlayerStatus.SOUND_PLAYING Then
                DJStudio.SeekSound(nPlayerIndex, StartPos)
            Else
                ' Playback stops 50 ms before EndPos. For example, StartPos 0 and EndPos 1670 play
                ' 0 to 1620. A count of -1 repeats, and 1 plays once.
                If PlayLoop = True Then
                    DJStudio.PlayRepeat(nPlayerIndex, StartPos, EndPos - 50, -1)
                Else
                    DJStudio.PlayRepeat(nPlayerIndex, StartPos, EndPos - 50, 1)
                End If
            End If
            DJStudio.ScaleUnits = PrevScaleUnit
        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_Player]")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the SAMPLER preset and configures one pad for each row.
    ''' </summary>
    Private Sub Sampler_LoadSetting(ByVal SamplerXML As String)
        Try
            If (DataMod.OpenPreset(DataSet1, "SAMPLER", SamplerXML, "") = True) Then
                Dim Length, Counter As Integer
                Dim Setting As String
                Dim ButtonPanel As Panel
                ' With an empty table, Length is -1, so the loop condition is false at once and no
                ' pad changes.
                Length = DataSet1.Tables("SAMPLER").Rows.Count - 1
                Counter = 0
                While Counter <> Length + 1
                    ' The columns are joined in the same order that Sampler_SaveSettings writes
                    ' them, which gives an eight-field record.
                    Setting = DataSet1.Tables("SAMPLER").Rows(Counter).Item("START_POS") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("END_POS") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LOAD_NAME") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LOAD_PATH") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LOAD_EFFECT") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LABEL_1") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LABEL_2") & ";" & DataSet1.Tables("SAMPLER").Rows(Counter).Item("LABEL_3")
                    ' Row Counter goes to pad Counter+1. A 33rd row finds no panel, so the (0)
                    ' index throws and the remaining rows are skipped.
                    ButtonPanel = Me.Controls.Find("Panel_Sampler" & (Counter + 1), True)(0)
                    Sampler_SetupButton(ButtonPanel, Setting)
                    Counter += 1
                End While
            End If
        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_LoadSetting]")
        End Try
    End Sub


    ''' <summary>
    ''' Gives a pad its setting, name and colour if field 1 is a usable file. Otherwise it blanks
    ''' the pad.
    ''' </summary>
    Private Sub Sampler_SetupButton(ByVal ButtonPanel As Panel, ByVal ButtonSetting As String)
        Try
            Dim SettingArray() As String
            Dim FilePath As String
            Dim ColorNumber As String
            Dim EffectName As String
            Dim ButtonName As String
            Dim LabelName As String
            Dim m As Integer

            ' The record needs at least eight fields, or reading index 7 throws and the catch logs
            ' it.
            SettingArray = ButtonSetting.Split(";"c)
            EffectName = SettingArray(0)
            FilePath = SettingArray(1)
            ButtonName = SettingArray(2)
            ColorNumber = SettingArray(3)
            LabelName = SettingArray(7)
            If ColorNumber = "" Then
                ColorNumber = ""
            End If
            ' The full record is loaded first. The blank branch below then overwrites it.
            AudioSetup_LoadSetup(ButtonPanel, ButtonSetting)
            ' A pad counts as usable when field 1 is an existing file or starts with
            ' DJStudio_LibMediaIndicator.
            If Not (My.Computer.FileSystem.FileExists(Replace(FilePath, "", "")) Or Strings.Left(FilePath, 1) = DJStudio_LibMediaIndicator) Then
                ' The blank record takes its number from the panel name, so Panel_Sampler7 gets
                ' "START_POS7;;;;;;;".
                AudioSetup_LoadSetup(ButtonPanel, Replace(ButtonPanel.Name, "Panel_Sampler", "START_POS") & ";;;;;;;")
                ButtonPanel.Controls(Replace(ButtonPanel.Name, "Panel_Sampler", "Sampler_Label_Sampler_NAME")).Text = ""
                ButtonPanel.Controls(Replace(ButtonPanel.Name, "Panel_Sampler", "Sampler_Effect_Panel_")).BackColor = Color.FromArgb(255, 80, 80, 80)
            Else
                ButtonPanel.Controls(Replace(ButtonPanel.Name, "Panel_Sampler", "Sampler_Label_Sampler_NAME")).Text = ButtonName
                ' The colour number starts at 1, so "2" picks SAMPLER_ColorArray(1), shown at
                ' alpha 150. A number that is not numeric or is out of range throws and is logged.
                ButtonPanel.Controls(Replace(ButtonPanel.Name, "Panel_Sampler", "Sampler_Effect_Panel_")).BackColor = Color.FromArgb(150, SAMPLER_ColorArray(CInt(ColorNumber) - 1).R, SAMPLER_ColorArray(CInt(ColorNumber) - 1).G, SAMPLER_ColorArray(CInt(ColorNumber) - 1).B)

                ' The number after "START_POS" in field 0 picks the group label. Values up to 8 go
                ' to NAME1, 9–16 to NAME2, 17–24 to NAME3 and 25–32 to NAME4. For example,
                ' START_POS10 puts field 7 on Label_Sampler_NAME2.
                m = CInt(Replace(SettingArray(0), "START_POS", ""))
                If (m <= 8) Then
                    Label_Sampler_NAME1.Text = LabelName
                End If
                If (m >= 9 And m <= 16) Then
                    Label_Sampler_NAME2.Text = LabelName
                End If
                If (m >= 17 And m <= 24) Then
                    Label_Sampler_NAME3.Text = LabelName
                End If
                If (m >= 25 And m <= 32) Then
                    Label_Sampler_NAME4.Text = LabelName
                End If
            End If
        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_SetupButton]")
        End Try
    End Sub

    ''' <summary>
    ''' Resets all 32 pads to empty records.
    ''' </summary>
    Private Sub Sampler_InitAllButtons()
        Try
            Dim Counter As Integer = 1
            ' The loop covers pads 1 to 32, so pad 5 gets the empty record "START_POS5;;;;;;;".
            While Counter <> 33
                ' Each blank record has seven semicolons, so it keeps the eight-field layout that
                ' the other methods split.
                AudioSetup_LoadSetup(CType(Me.Controls.Find("Panel_Sampler" & Counter, True)(0), Panel), "START_POS" + Counter.ToString + ";;;;;;;")
                Counter += 1
            End While
            ' The group labels that Sampler_SetupButton fills are cleared here as well.
            Label_Sampler_NAME1.Text = ""
            Label_Sampler_NAME2.Text = ""
            Label_Sampler_NAME3.Text = ""
            Label_Sampler_NAME4.Text = ""

        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_InitAllButtons]")
        End Try
    End Sub

    ''' <summary>
    ''' Writes all 32 pads to the SAMPLER table and saves it to filepath_current_sampler_project.
    ''' </summary>
    Private Sub Sampler_SaveSettings()
        Try
            Dim ButtonSetup() As String
            Dim SAMPLER As DataRow
            Dim m As Integer = 1
            ' The table is cleared first so the preset holds just the 32 rows built below. An
            ' exception partway through skips SavePreset.
            DataSet1.Tables("SAMPLER").Clear()
NextPad:
            ' Fields 0 to 7 map to the columns in the order Sampler_LoadSetting joins them, so a
            ' save followed by a load gives each pad the same record back.
            ButtonSetup = CStr(AudioSetup_SaveSetup(CType(Me.Controls.Find("Panel_Sampler" & m, True)(0), Panel))).Split(";"c)
            SAMPLER = DataSet1.Tables("SAMPLER").NewRow
            SAMPLER.Item("START_POS") = ButtonSetup(0)
            SAMPLER.Item("END_POS") = ButtonSetup(1)
            SAMPLER.Item("LOAD_NAME") = ButtonSetup(2)
            SAMPLER.Item("LOAD_PATH") = ButtonSetup(3)
            SAMPLER.Item("LOAD_EFFECT") = ButtonSetup(4)

            SAMPLER.Item("LABEL_1") = ButtonSetup(5)
            SAMPLER.Item("LABEL_2") = ButtonSetup(6)
            SAMPLER.Item("LABEL_3") = ButtonSetup(7)
            DataSet1.SAMPLER.AddSAMPLERRow(CType(SAMPLER, DataSet.SAMPLERRow))
            ' The GoTo loop runs m from 1 to 32 and then falls through to the save.
            If m <> 32 Then
                m += 1
                GoTo NextPad
            End If
            DataMod.SavePreset(DataSet1, "SAMPLER", "", filepath_current_sampler_project)
        Catch ex As Exception
            LogsForm_Add(ex.Message + " [Sampler_SaveSettings]")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the project file with an empty one, then sets nine pads and saves.
    ''' </summary>
    Private Sub Sampler_CreateDefault()
        ' This call has no catch, so a file error here reaches the caller.
        IO.File.WriteAllText(IO.Path.GetFullPath(filepath_current_sampler_project), "")

        ' These records have nine fields. Sampler_SetupButton treats field 1 as the file path, so
        ' each pad follows the usable or blank branch by that value. Pads not listed keep their
        ' current state.
        Sampler_SetupButton(Panel_Sampler1, "START_POS;1670;LOAD_NAME;LOAD_PATH;1;Label 1;Label 2;Label 3;Label 4")
        Sampler_SetupButton(Panel_Sampler2, "START_POS;2660;LOAD_NAME;LOAD_PATH;1;Label 1;Label 2;Label 3;Label 4")
        Sampler_SetupButton(Panel_Sampler9, "START_POS;LOAD_EFFECT;LOAD_NAME;LOAD_PATH;1;Label 1;Label 2;Label 3;Label 4")
        Sampler_SetupButton(Panel_Sampler10, "START_POS;262;LOAD_NAME;LOAD_PATH;1;DJ;M;I;C")
        Sampler_SetupButton(Panel_Sampler17, "START_POS;313;LOAD_NAME;LOAD_PATH;1;Power;by;the;Beat")
        Sampler_SetupButton(Panel_Sampler18, "START_POS;48395;LOAD_NAME;LOAD_PATH;2;Label 1;Label 2;Label 3;Label 4")
        Sampler_SetupButton(Panel_Sampler19, "START_POS;LOAD_EFFECT;LOAD_NAME;LOAD_PATH;1;L1;L2;L3;L4")
        Sampler_SetupButton(Panel_Sampler25, "START_POS;190;LOAD_NAME;LOAD_PATH;1;L3;L4;L1;L2")
        Sampler_SetupButton(Panel_Sampler26, "START_POS;0;LOAD_NAME;LOAD_PATH;1;Label 1;Label 2;Label 3;Label 4")
        ' The save writes whatever AudioSetup_SaveSetup now reports for all 32 pads.
        Sampler_SaveSettings()

    End Sub
End Class
