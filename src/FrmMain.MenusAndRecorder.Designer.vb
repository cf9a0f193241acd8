Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckForUpdatesMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_CheckUpdate As System.Windows.Forms.Timer
    Friend WithEvents Timer_GetLastError As System.Windows.Forms.Timer
    Friend WithEvents Panel_Output As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_DiscardSilence As System.Windows.Forms.CheckBox
    Private WithEvents ComboBox_InputChannels As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox_InputDevices As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Recorder As System.Windows.Forms.Panel
    Friend WithEvents Button_Rec As System.Windows.Forms.Button
    Friend WithEvents Label_RecDuration As System.Windows.Forms.Label
    Friend WithEvents Label_ChannelVolume As System.Windows.Forms.Label
    Private WithEvents Button_Stop As System.Windows.Forms.Button
    Friend WithEvents Label_RecSize As System.Windows.Forms.Label
    Friend WithEvents Timer_Recorder_Blink As System.Windows.Forms.Timer
    Private WithEvents Timer_RecorderReady As System.Windows.Forms.Timer
    Private WithEvents Timer_Recorder_GetStatus As System.Windows.Forms.Timer
    Private WithEvents ComboBox_InputFormats As System.Windows.Forms.ComboBox
    Private WithEvents labelVuMeterLeft As System.Windows.Forms.Label
    Private WithEvents labelVuMeterRight As System.Windows.Forms.Label
    Private WithEvents ComboBox_OutputCBR As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Recorder_VUMeter As System.Windows.Forms.Panel
    Friend WithEvents Panel_Center As System.Windows.Forms.Panel
    Friend WithEvents Button_Center_Recorder As System.Windows.Forms.Button
    Friend WithEvents Button_Center_Player As System.Windows.Forms.Button
    Friend WithEvents TableLayout_TabButtons As System.Windows.Forms.TableLayoutPanel
End Class
