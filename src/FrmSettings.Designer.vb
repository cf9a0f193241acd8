Partial Class FrmSettings
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label_FormatQuality = New System.Windows.Forms.Label()
        Me.ComboBox_OutputCBR = New System.Windows.Forms.ComboBox()
        Me.Label_FormatBitrate = New System.Windows.Forms.Label()
        Me.GroupBox_OutputFile = New System.Windows.Forms.GroupBox()
        Me.Label_Example = New System.Windows.Forms.Label()
        Me.Button_OpenOutput = New System.Windows.Forms.Button()
        Me.Label_Where = New System.Windows.Forms.Label()
        Me.ComboBox_Where = New System.Windows.Forms.ComboBox()
        Me.CheckBox_DiscardSilence = New System.Windows.Forms.CheckBox()
        Me.ComboBox_FileRenaming = New System.Windows.Forms.ComboBox()
        Me.TextBox_OutputPath = New System.Windows.Forms.TextBox()
        Me.Label_FileName = New System.Windows.Forms.Label()
        Me.ComboBox_InputFormats = New System.Windows.Forms.ComboBox()
        Me.Label_FileRenaming = New System.Windows.Forms.Label()
        Me.GroupBox_Updates = New System.Windows.Forms.GroupBox()
        Me.Chk_SendReport = New System.Windows.Forms.CheckBox()
        Me.Chk_CheckUpdates = New System.Windows.Forms.CheckBox()
        Me.GroupBox_Automix = New System.Windows.Forms.GroupBox()
        Me.TrackBar_AutoMixTriggerEndofSong = New System.Windows.Forms.TrackBar()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label_AutoMix_Start = New System.Windows.Forms.Label()
        Me.Label_Automix_RemainingTime = New System.Windows.Forms.Label()
        Me.Panel_InputChannels = New System.Windows.Forms.Panel()
        Me.ComboBox_InputChannels = New System.Windows.Forms.ComboBox()
        Me.Label_Channels = New System.Windows.Forms.Label()
        Me.Button_Open_Recording_ControlPanel = New System.Windows.Forms.Button()
        Me.Panel_Recording = New System.Windows.Forms.Panel()
        Me.Panel_Output = New System.Windows.Forms.Panel()
        Me.GroupBox_Input = New System.Windows.Forms.GroupBox()
        Me.Label_Output = New System.Windows.Forms.Label()
        Me.Panel_InputDevice = New System.Windows.Forms.Panel()
        Me.Label_InputDevices = New System.Windows.Forms.Label()
        Me.ComboBox_InputDevices = New System.Windows.Forms.ComboBox()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.Button_Tab1 = New System.Windows.Forms.Button()
        Me.Button_Tab2 = New System.Windows.Forms.Button()
        Me.Panel_Playback = New System.Windows.Forms.Panel()
        Me.GroupBox_Playback = New System.Windows.Forms.GroupBox()
        Me.Button_Open_Playback_ControlPanel = New System.Windows.Forms.Button()
        Me.Label_PlayBack_Output1 = New System.Windows.Forms.Label()
        Me.ComboBox_Playback_Master = New System.Windows.Forms.ComboBox()
        Me.Label_PlayBack_Output2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel_General = New System.Windows.Forms.Panel()
        Me.GroupBox_Language = New System.Windows.Forms.GroupBox()
        Me.ComboBox_Languages = New System.Windows.Forms.ComboBox()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.ComboBox_Playback_Monitor = New System.Windows.Forms.ComboBox()
        Me.TextBox_FileName = New System.Windows.Forms.TextBox()
        Me.Button_OutputBrowse = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Tab3 = New System.Windows.Forms.Button()
        Me.Timer_RecorderReady = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_OutputFile.SuspendLayout()
        Me.GroupBox_Updates.SuspendLayout()
        Me.GroupBox_Automix.SuspendLayout()
        CType(Me.TrackBar_AutoMixTriggerEndofSong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel_InputChannels.SuspendLayout()
        Me.Panel_Recording.SuspendLayout()
        Me.Panel_Output.SuspendLayout()
        Me.GroupBox_Input.SuspendLayout()
        Me.Panel_InputDevice.SuspendLayout()
        Me.Panel_Playback.SuspendLayout()
        Me.GroupBox_Playback.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_General.SuspendLayout()
        Me.GroupBox_Language.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_FormatQuality
        '
        Me.Label_FormatQuality.AutoSize = True
        Me.Label_FormatQuality.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_FormatQuality.Location = New System.Drawing.Point(13, 24)
        Me.Label_FormatQuality.Name = "Label_FormatQuality"
        Me.Label_FormatQuality.Size = New System.Drawing.Size(74, 13)
        Me.Label_FormatQuality.TabIndex = 108
        Me.Label_FormatQuality.Text = "Bitrate type :"
        '
        'ComboBox_OutputCBR
        '
        Me.ComboBox_OutputCBR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_OutputCBR.Location = New System.Drawing.Point(181, 41)
        Me.ComboBox_OutputCBR.Name = "ComboBox_OutputCBR"
        Me.ComboBox_OutputCBR.Size = New System.Drawing.Size(151, 21)
        Me.ComboBox_OutputCBR.TabIndex = 100
        '
        'Label_FormatBitrate
        '
        Me.Label_FormatBitrate.AutoSize = True
        Me.Label_FormatBitrate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_FormatBitrate.Location = New System.Drawing.Point(178, 24)
        Me.Label_FormatBitrate.Name = "Label_FormatBitrate"
        Me.Label_FormatBitrate.Size = New System.Drawing.Size(63, 13)
        Me.Label_FormatBitrate.TabIndex = 109
        Me.Label_FormatBitrate.Text = "Bitrate (bps) :"
        '
        'GroupBox_OutputFile
        '
        Me.GroupBox_OutputFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_FormatBitrate)
        Me.GroupBox_OutputFile.Controls.Add(Me.ComboBox_OutputCBR)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_FormatQuality)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_Example)
        Me.GroupBox_OutputFile.Controls.Add(Me.Button_OpenOutput)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_Where)
        Me.GroupBox_OutputFile.Controls.Add(Me.ComboBox_Where)
        Me.GroupBox_OutputFile.Controls.Add(Me.CheckBox_DiscardSilence)
        Me.GroupBox_OutputFile.Controls.Add(Me.TextBox_FileName)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_FileRenaming)
        Me.GroupBox_OutputFile.Controls.Add(Me.ComboBox_InputFormats)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_FileName)
        Me.GroupBox_OutputFile.Controls.Add(Me.TextBox_OutputPath)
        Me.GroupBox_OutputFile.Controls.Add(Me.ComboBox_FileRenaming)
        Me.GroupBox_OutputFile.Controls.Add(Me.Button_OutputBrowse)
        Me.GroupBox_OutputFile.Controls.Add(Me.Label_Output)
        Me.GroupBox_OutputFile.Location = New System.Drawing.Point(9, 128)
        Me.GroupBox_OutputFile.Name = "GroupBox_OutputFile"
        Me.GroupBox_OutputFile.Size = New System.Drawing.Size(413, 241)
        Me.GroupBox_OutputFile.TabIndex = 23
        Me.GroupBox_OutputFile.TabStop = False
        Me.GroupBox_OutputFile.Text = "Output file"
        '
        'Label_Example
        '
        Me.Label_Example.AutoEllipsis = True
        Me.Label_Example.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label_Example.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Example.Location = New System.Drawing.Point(15, 160)
        Me.Label_Example.Name = "Label_Example"
        Me.Label_Example.Size = New System.Drawing.Size(382, 16)
        Me.Label_Example.TabIndex = 107
        Me.Label_Example.Text = "Example: Output"
        '
        'Button_OpenOutput
        '
        Me.Button_OpenOutput.BackColor = System.Drawing.Color.DimGray
        Me.Button_OpenOutput.FlatAppearance.BorderSize = 0
        Me.Button_OpenOutput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OpenOutput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_OpenOutput.Image = Global.DJMusicMixer.My.Resources.Resources.record_folder
        Me.Button_OpenOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenOutput.Location = New System.Drawing.Point(372, 205)
        Me.Button_OpenOutput.Name = "Button_OpenOutput"
        Me.Button_OpenOutput.Size = New System.Drawing.Size(25, 22)
        Me.Button_OpenOutput.TabIndex = 22
        Me.Button_OpenOutput.UseVisualStyleBackColor = False
        '
        'Label_Where
        '
        Me.Label_Where.AutoSize = True
        Me.Label_Where.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Where.Location = New System.Drawing.Point(178, 68)
        Me.Label_Where.Name = "Label_Where"
        Me.Label_Where.Size = New System.Drawing.Size(39, 13)
        Me.Label_Where.TabIndex = 104
        Me.Label_Where.Text = "Where"
        '
        'ComboBox_Where
        '
        Me.ComboBox_Where.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Where.FormattingEnabled = True
        Me.ComboBox_Where.Location = New System.Drawing.Point(181, 85)
        Me.ComboBox_Where.Name = "ComboBox_Where"
        Me.ComboBox_Where.Size = New System.Drawing.Size(151, 21)
        Me.ComboBox_Where.TabIndex = 103
        '
        'CheckBox_DiscardSilence
        '
        Me.CheckBox_DiscardSilence.AutoSize = True
        Me.CheckBox_DiscardSilence.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox_DiscardSilence.Location = New System.Drawing.Point(193, 188)
        Me.CheckBox_DiscardSilence.Name = "CheckBox_DiscardSilence"
        Me.CheckBox_DiscardSilence.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox_DiscardSilence.TabIndex = 83
        Me.CheckBox_DiscardSilence.Text = "Disable Silence"
        Me.CheckBox_DiscardSilence.UseVisualStyleBackColor = True
        Me.CheckBox_DiscardSilence.Visible = False
        '
        'ComboBox_FileRenaming
        '
        Me.ComboBox_FileRenaming.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_FileRenaming.FormattingEnabled = True
        Me.ComboBox_FileRenaming.Location = New System.Drawing.Point(15, 85)
        Me.ComboBox_FileRenaming.Name = "ComboBox_FileRenaming"
        Me.ComboBox_FileRenaming.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox_FileRenaming.TabIndex = 101
        '
        'TextBox_OutputPath
        '
        Me.TextBox_OutputPath.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_OutputPath.Location = New System.Drawing.Point(15, 205)
        Me.TextBox_OutputPath.Name = "TextBox_OutputPath"
        Me.TextBox_OutputPath.ReadOnly = True
        Me.TextBox_OutputPath.Size = New System.Drawing.Size(332, 20)
        Me.TextBox_OutputPath.TabIndex = 96
        '
        'Label_FileName
        '
        Me.Label_FileName.AutoSize = True
        Me.Label_FileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_FileName.Location = New System.Drawing.Point(13, 114)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.Size = New System.Drawing.Size(52, 13)
        Me.Label_FileName.TabIndex = 106
        Me.Label_FileName.Text = "File name"
        '
        'ComboBox_InputFormats
        '
        Me.ComboBox_InputFormats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputFormats.Location = New System.Drawing.Point(15, 41)
        Me.ComboBox_InputFormats.Name = "ComboBox_InputFormats"
        Me.ComboBox_InputFormats.Size = New System.Drawing.Size(154, 21)
        Me.ComboBox_InputFormats.TabIndex = 99
        '
        'Label_FileRenaming
        '
        Me.Label_FileRenaming.AutoSize = True
        Me.Label_FileRenaming.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_FileRenaming.Location = New System.Drawing.Point(13, 68)
        Me.Label_FileRenaming.Name = "Label_FileRenaming"
        Me.Label_FileRenaming.Size = New System.Drawing.Size(69, 13)
        Me.Label_FileRenaming.TabIndex = 102
        Me.Label_FileRenaming.Text = "File renaming"
        '
        'GroupBox_Updates
        '
        Me.GroupBox_Updates.Controls.Add(Me.Chk_SendReport)
        Me.GroupBox_Updates.Controls.Add(Me.Chk_CheckUpdates)
        Me.GroupBox_Updates.Location = New System.Drawing.Point(9, 96)
        Me.GroupBox_Updates.Name = "GroupBox_Updates"
        Me.GroupBox_Updates.Size = New System.Drawing.Size(413, 80)
        Me.GroupBox_Updates.TabIndex = 7
        Me.GroupBox_Updates.TabStop = False
        Me.GroupBox_Updates.Text = "Updates"
        '
        'Chk_SendReport
        '
        Me.Chk_SendReport.AutoSize = True
        Me.Chk_SendReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Chk_SendReport.Location = New System.Drawing.Point(19, 49)
        Me.Chk_SendReport.Name = "Chk_SendReport"
        Me.Chk_SendReport.Size = New System.Drawing.Size(231, 17)
        Me.Chk_SendReport.TabIndex = 6
        Me.Chk_SendReport.Text = "Send automatic report when the software crash"
        Me.Chk_SendReport.UseVisualStyleBackColor = True
        '
        'Chk_CheckUpdates
        '
        Me.Chk_CheckUpdates.AutoSize = True
        Me.Chk_CheckUpdates.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Chk_CheckUpdates.Location = New System.Drawing.Point(19, 27)
        Me.Chk_CheckUpdates.Name = "Chk_CheckUpdates"
        Me.Chk_CheckUpdates.Size = New System.Drawing.Size(177, 17)
        Me.Chk_CheckUpdates.TabIndex = 5
        Me.Chk_CheckUpdates.Text = "Automatically check for updates"
        Me.Chk_CheckUpdates.UseVisualStyleBackColor = True
        '
        'GroupBox_Automix
        '
        Me.GroupBox_Automix.Controls.Add(Me.TrackBar_AutoMixTriggerEndofSong)
        Me.GroupBox_Automix.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox_Automix.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox_Automix.Name = "GroupBox_Automix"
        Me.GroupBox_Automix.Size = New System.Drawing.Size(413, 86)
        Me.GroupBox_Automix.TabIndex = 8
        Me.GroupBox_Automix.TabStop = False
        Me.GroupBox_Automix.Text = "Automix"
        '
        'TrackBar_AutoMixTriggerEndofSong
        '
        Me.TrackBar_AutoMixTriggerEndofSong.AutoSize = False
        Me.TrackBar_AutoMixTriggerEndofSong.Location = New System.Drawing.Point(19, 42)
        Me.TrackBar_AutoMixTriggerEndofSong.Maximum = 30
        Me.TrackBar_AutoMixTriggerEndofSong.Minimum = 2
        Me.TrackBar_AutoMixTriggerEndofSong.Name = "TrackBar_AutoMixTriggerEndofSong"
        Me.TrackBar_AutoMixTriggerEndofSong.Size = New System.Drawing.Size(372, 27)
        Me.TrackBar_AutoMixTriggerEndofSong.TabIndex = 0
        Me.TrackBar_AutoMixTriggerEndofSong.Value = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.42577!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.57423!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label_AutoMix_Start, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label_Automix_RemainingTime, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(20, 15)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(369, 22)
        Me.TableLayoutPanel2.TabIndex = 10
        '
        'Label_AutoMix_Start
        '
        Me.Label_AutoMix_Start.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_AutoMix_Start.Location = New System.Drawing.Point(240, 0)
        Me.Label_AutoMix_Start.Name = "Label_AutoMix_Start"
        Me.Label_AutoMix_Start.Size = New System.Drawing.Size(126, 22)
        Me.Label_AutoMix_Start.TabIndex = 2
        Me.Label_AutoMix_Start.Text = "Start 10 Sec before"
        Me.Label_AutoMix_Start.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_Automix_RemainingTime
        '
        Me.Label_Automix_RemainingTime.AutoSize = True
        Me.Label_Automix_RemainingTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Automix_RemainingTime.Location = New System.Drawing.Point(3, 0)
        Me.Label_Automix_RemainingTime.Name = "Label_Automix_RemainingTime"
        Me.Label_Automix_RemainingTime.Size = New System.Drawing.Size(231, 22)
        Me.Label_Automix_RemainingTime.TabIndex = 1
        Me.Label_Automix_RemainingTime.Text = "Automatically trigger the end of song at"
        Me.Label_Automix_RemainingTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel_InputChannels
        '
        Me.Panel_InputChannels.Controls.Add(Me.ComboBox_InputChannels)
        Me.Panel_InputChannels.Controls.Add(Me.Label_Channels)
        Me.Panel_InputChannels.Location = New System.Drawing.Point(246, 68)
        Me.Panel_InputChannels.Name = "Panel_InputChannels"
        Me.Panel_InputChannels.Size = New System.Drawing.Size(161, 41)
        Me.Panel_InputChannels.TabIndex = 102
        '
        'ComboBox_InputChannels
        '
        Me.ComboBox_InputChannels.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_InputChannels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputChannels.Location = New System.Drawing.Point(3, 16)
        Me.ComboBox_InputChannels.Name = "ComboBox_InputChannels"
        Me.ComboBox_InputChannels.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox_InputChannels.TabIndex = 3
        '
        'Label_Channels
        '
        Me.Label_Channels.AutoSize = True
        Me.Label_Channels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Channels.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Channels.Location = New System.Drawing.Point(1, 1)
        Me.Label_Channels.Name = "Label_Channels"
        Me.Label_Channels.Size = New System.Drawing.Size(78, 13)
        Me.Label_Channels.TabIndex = 83
        Me.Label_Channels.Text = "Label_Channels"
        '
        'Button_Open_Recording_ControlPanel
        '
        Me.Button_Open_Recording_ControlPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Open_Recording_ControlPanel.Location = New System.Drawing.Point(18, 71)
        Me.Button_Open_Recording_ControlPanel.Name = "Button_Open_Recording_ControlPanel"
        Me.Button_Open_Recording_ControlPanel.Size = New System.Drawing.Size(221, 35)
        Me.Button_Open_Recording_ControlPanel.TabIndex = 11
        Me.Button_Open_Recording_ControlPanel.Text = "Open the Windows ""Recording Devices Control Panel"""
        Me.Button_Open_Recording_ControlPanel.UseVisualStyleBackColor = True
        '
        'Panel_Recording
        '
        Me.Panel_Recording.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Recording.Controls.Add(Me.Panel_Output)
        Me.Panel_Recording.Location = New System.Drawing.Point(8, 65)
        Me.Panel_Recording.Name = "Panel_Recording"
        Me.Panel_Recording.Size = New System.Drawing.Size(434, 381)
        Me.Panel_Recording.TabIndex = 20
        '
        'Panel_Output
        '
        Me.Panel_Output.Controls.Add(Me.GroupBox_Input)
        Me.Panel_Output.Controls.Add(Me.GroupBox_OutputFile)
        Me.Panel_Output.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Output.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Output.Name = "Panel_Output"
        Me.Panel_Output.Size = New System.Drawing.Size(432, 379)
        Me.Panel_Output.TabIndex = 103
        '
        'GroupBox_Input
        '
        Me.GroupBox_Input.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Input.Controls.Add(Me.Panel_InputChannels)
        Me.GroupBox_Input.Controls.Add(Me.Panel_InputDevice)
        Me.GroupBox_Input.Controls.Add(Me.Button_Open_Recording_ControlPanel)
        Me.GroupBox_Input.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox_Input.Name = "GroupBox_Input"
        Me.GroupBox_Input.Size = New System.Drawing.Size(413, 117)
        Me.GroupBox_Input.TabIndex = 23
        Me.GroupBox_Input.TabStop = False
        Me.GroupBox_Input.Text = "Input"
        '
        'Label_Output
        '
        Me.Label_Output.AutoSize = True
        Me.Label_Output.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Output.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Output.Location = New System.Drawing.Point(15, 188)
        Me.Label_Output.Name = "Label_Output"
        Me.Label_Output.Size = New System.Drawing.Size(65, 13)
        Me.Label_Output.TabIndex = 97
        Me.Label_Output.Text = "Label_Output"
        '
        'Panel_InputDevice
        '
        Me.Panel_InputDevice.Controls.Add(Me.Label_InputDevices)
        Me.Panel_InputDevice.Controls.Add(Me.ComboBox_InputDevices)
        Me.Panel_InputDevice.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_InputDevice.Location = New System.Drawing.Point(3, 16)
        Me.Panel_InputDevice.Name = "Panel_InputDevice"
        Me.Panel_InputDevice.Size = New System.Drawing.Size(407, 52)
        Me.Panel_InputDevice.TabIndex = 101
        '
        'Label_InputDevices
        '
        Me.Label_InputDevices.AutoSize = True
        Me.Label_InputDevices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_InputDevices.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_InputDevices.Location = New System.Drawing.Point(14, 7)
        Me.Label_InputDevices.Name = "Label_InputDevices"
        Me.Label_InputDevices.Size = New System.Drawing.Size(73, 13)
        Me.Label_InputDevices.TabIndex = 82
        Me.Label_InputDevices.Text = "Input devices"
        '
        'ComboBox_InputDevices
        '
        Me.ComboBox_InputDevices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_InputDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_InputDevices.Location = New System.Drawing.Point(16, 24)
        Me.ComboBox_InputDevices.Name = "ComboBox_InputDevices"
        Me.ComboBox_InputDevices.Size = New System.Drawing.Size(374, 21)
        Me.ComboBox_InputDevices.TabIndex = 2
        '
        'Button_Apply
        '
        Me.Button_Apply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Apply.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Apply.Location = New System.Drawing.Point(256, 459)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(90, 26)
        Me.Button_Apply.TabIndex = 14
        Me.Button_Apply.Text = "Apply"
        Me.Button_Apply.UseVisualStyleBackColor = True
        '
        'Button_Tab1
        '
        Me.Button_Tab1.BackColor = System.Drawing.Color.LightGray
        Me.Button_Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Tab1.FlatAppearance.BorderSize = 0
        Me.Button_Tab1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Tab1.Image = Global.DJMusicMixer.My.Resources.Resources.settings_speaker
        Me.Button_Tab1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Tab1.Location = New System.Drawing.Point(3, 3)
        Me.Button_Tab1.Name = "Button_Tab1"
        Me.Button_Tab1.Size = New System.Drawing.Size(110, 53)
        Me.Button_Tab1.TabIndex = 17
        Me.Button_Tab1.Text = "Playback"
        Me.Button_Tab1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Tab1.UseVisualStyleBackColor = False
        '
        'Button_Tab2
        '
        Me.Button_Tab2.BackColor = System.Drawing.Color.LightGray
        Me.Button_Tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Tab2.FlatAppearance.BorderSize = 0
        Me.Button_Tab2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Tab2.Image = Global.DJMusicMixer.My.Resources.Resources.settings_recording
        Me.Button_Tab2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Tab2.Location = New System.Drawing.Point(119, 3)
        Me.Button_Tab2.Name = "Button_Tab2"
        Me.Button_Tab2.Size = New System.Drawing.Size(110, 53)
        Me.Button_Tab2.TabIndex = 18
        Me.Button_Tab2.Text = "Recording"
        Me.Button_Tab2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Tab2.UseVisualStyleBackColor = False
        '
        'Panel_Playback
        '
        Me.Panel_Playback.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Playback.Controls.Add(Me.GroupBox_Playback)
        Me.Panel_Playback.Location = New System.Drawing.Point(8, 65)
        Me.Panel_Playback.Name = "Panel_Playback"
        Me.Panel_Playback.Size = New System.Drawing.Size(434, 381)
        Me.Panel_Playback.TabIndex = 16
        '
        'GroupBox_Playback
        '
        Me.GroupBox_Playback.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Playback.Controls.Add(Me.ComboBox_Playback_Monitor)
        Me.GroupBox_Playback.Controls.Add(Me.PictureBox1)
        Me.GroupBox_Playback.Controls.Add(Me.Button_Open_Playback_ControlPanel)
        Me.GroupBox_Playback.Controls.Add(Me.Label_PlayBack_Output1)
        Me.GroupBox_Playback.Controls.Add(Me.ComboBox_Playback_Master)
        Me.GroupBox_Playback.Controls.Add(Me.Label_PlayBack_Output2)
        Me.GroupBox_Playback.Controls.Add(Me.PictureBox2)
        Me.GroupBox_Playback.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox_Playback.Name = "GroupBox_Playback"
        Me.GroupBox_Playback.Size = New System.Drawing.Size(413, 363)
        Me.GroupBox_Playback.TabIndex = 12
        Me.GroupBox_Playback.TabStop = False
        Me.GroupBox_Playback.Text = "Playback"
        '
        'Button_Open_Playback_ControlPanel
        '
        Me.Button_Open_Playback_ControlPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button_Open_Playback_ControlPanel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Open_Playback_ControlPanel.Location = New System.Drawing.Point(42, 147)
        Me.Button_Open_Playback_ControlPanel.MinimumSize = New System.Drawing.Size(103, 35)
        Me.Button_Open_Playback_ControlPanel.Name = "Button_Open_Playback_ControlPanel"
        Me.Button_Open_Playback_ControlPanel.Size = New System.Drawing.Size(221, 35)
        Me.Button_Open_Playback_ControlPanel.TabIndex = 11
        Me.Button_Open_Playback_ControlPanel.Text = "Open the Windows ""Playback Devices Control Panel"""
        Me.Button_Open_Playback_ControlPanel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Open_Playback_ControlPanel.UseVisualStyleBackColor = True
        '
        'Label_PlayBack_Output1
        '
        Me.Label_PlayBack_Output1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_PlayBack_Output1.Location = New System.Drawing.Point(40, 16)
        Me.Label_PlayBack_Output1.Name = "Label_PlayBack_Output1"
        Me.Label_PlayBack_Output1.Size = New System.Drawing.Size(366, 33)
        Me.Label_PlayBack_Output1.TabIndex = 5
        Me.Label_PlayBack_Output1.Text = "Choose here where you want to play or moniter the mix :"
        Me.Label_PlayBack_Output1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ComboBox_Playback_Master
        '
        Me.ComboBox_Playback_Master.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Playback_Master.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Playback_Master.Location = New System.Drawing.Point(43, 52)
        Me.ComboBox_Playback_Master.Name = "ComboBox_Playback_Master"
        Me.ComboBox_Playback_Master.Size = New System.Drawing.Size(354, 21)
        Me.ComboBox_Playback_Master.TabIndex = 6
        '
        'Label_PlayBack_Output2
        '
        Me.Label_PlayBack_Output2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_PlayBack_Output2.Location = New System.Drawing.Point(40, 75)
        Me.Label_PlayBack_Output2.Name = "Label_PlayBack_Output2"
        Me.Label_PlayBack_Output2.Size = New System.Drawing.Size(366, 29)
        Me.Label_PlayBack_Output2.TabIndex = 7
        Me.Label_PlayBack_Output2.Text = "Master = Audio Control Panel setting to play the music. If you have a problem wit" & _
    "h the device you choosed use the ""Master"""
        Me.Label_PlayBack_Output2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DJMusicMixer.My.Resources.Resources.settings_speaker
        Me.PictureBox1.Location = New System.Drawing.Point(5, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.DJMusicMixer.My.Resources.Resources.settings_headset
        Me.PictureBox2.Location = New System.Drawing.Point(5, 100)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Panel_General
        '
        Me.Panel_General.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_General.Controls.Add(Me.GroupBox_Language)
        Me.Panel_General.Controls.Add(Me.GroupBox_Automix)
        Me.Panel_General.Controls.Add(Me.GroupBox_Updates)
        Me.Panel_General.Location = New System.Drawing.Point(8, 65)
        Me.Panel_General.Name = "Panel_General"
        Me.Panel_General.Size = New System.Drawing.Size(434, 381)
        Me.Panel_General.TabIndex = 21
        '
        'GroupBox_Language
        '
        Me.GroupBox_Language.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Language.Controls.Add(Me.ComboBox_Languages)
        Me.GroupBox_Language.Location = New System.Drawing.Point(9, 180)
        Me.GroupBox_Language.Name = "GroupBox_Language"
        Me.GroupBox_Language.Size = New System.Drawing.Size(413, 72)
        Me.GroupBox_Language.TabIndex = 9
        Me.GroupBox_Language.TabStop = False
        Me.GroupBox_Language.Text = "Language"
        '
        'ComboBox_Languages
        '
        Me.ComboBox_Languages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Languages.FormattingEnabled = True
        Me.ComboBox_Languages.Location = New System.Drawing.Point(34, 31)
        Me.ComboBox_Languages.Name = "ComboBox_Languages"
        Me.ComboBox_Languages.Size = New System.Drawing.Size(139, 21)
        Me.ComboBox_Languages.TabIndex = 0
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(351, 459)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(90, 26)
        Me.Button_Cancel.TabIndex = 15
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'ComboBox_Playback_Monitor
        '
        Me.ComboBox_Playback_Monitor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_Playback_Monitor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Playback_Monitor.Location = New System.Drawing.Point(43, 107)
        Me.ComboBox_Playback_Monitor.Name = "ComboBox_Playback_Monitor"
        Me.ComboBox_Playback_Monitor.Size = New System.Drawing.Size(354, 21)
        Me.ComboBox_Playback_Monitor.TabIndex = 8
        '
        'TextBox_FileName
        '
        Me.TextBox_FileName.Location = New System.Drawing.Point(15, 131)
        Me.TextBox_FileName.MaxLength = 100
        Me.TextBox_FileName.Name = "TextBox_FileName"
        Me.TextBox_FileName.Size = New System.Drawing.Size(382, 20)
        Me.TextBox_FileName.TabIndex = 105
        '
        'Button_OutputBrowse
        '
        Me.Button_OutputBrowse.BackColor = System.Drawing.Color.DimGray
        Me.Button_OutputBrowse.FlatAppearance.BorderSize = 0
        Me.Button_OutputBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_OutputBrowse.ForeColor = System.Drawing.Color.White
        Me.Button_OutputBrowse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OutputBrowse.Location = New System.Drawing.Point(347, 205)
        Me.Button_OutputBrowse.Name = "Button_OutputBrowse"
        Me.Button_OutputBrowse.Size = New System.Drawing.Size(23, 22)
        Me.Button_OutputBrowse.TabIndex = 98
        Me.Button_OutputBrowse.Text = "..."
        Me.Button_OutputBrowse.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Tab1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Tab2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Tab3, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 9)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(349, 59)
        Me.TableLayoutPanel1.TabIndex = 22
        '
        'Button_Tab3
        '
        Me.Button_Tab3.BackColor = System.Drawing.Color.LightGray
        Me.Button_Tab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Tab3.FlatAppearance.BorderSize = 0
        Me.Button_Tab3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Tab3.Image = Global.DJMusicMixer.My.Resources.Resources.settings_general
        Me.Button_Tab3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Tab3.Location = New System.Drawing.Point(235, 3)
        Me.Button_Tab3.Name = "Button_Tab3"
        Me.Button_Tab3.Size = New System.Drawing.Size(111, 53)
        Me.Button_Tab3.TabIndex = 19
        Me.Button_Tab3.Text = "General"
        Me.Button_Tab3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button_Tab3.UseVisualStyleBackColor = False
        '
        'FrmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(450, 493)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel_Recording)
        Me.Controls.Add(Me.Panel_Playback)
        Me.Controls.Add(Me.Panel_General)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.GroupBox_OutputFile.ResumeLayout(False)
        Me.GroupBox_OutputFile.PerformLayout()
        Me.GroupBox_Updates.ResumeLayout(False)
        Me.GroupBox_Updates.PerformLayout()
        Me.GroupBox_Automix.ResumeLayout(False)
        CType(Me.TrackBar_AutoMixTriggerEndofSong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel_InputChannels.ResumeLayout(False)
        Me.Panel_InputChannels.PerformLayout()
        Me.Panel_Recording.ResumeLayout(False)
        Me.Panel_Output.ResumeLayout(False)
        Me.GroupBox_Input.ResumeLayout(False)
        Me.Panel_InputDevice.ResumeLayout(False)
        Me.Panel_InputDevice.PerformLayout()
        Me.Panel_Playback.ResumeLayout(False)
        Me.GroupBox_Playback.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_General.ResumeLayout(False)
        Me.GroupBox_Language.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private components As System.ComponentModel.IContainer
End Class
