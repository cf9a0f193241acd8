Partial Class FrmSettings
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Apply As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel_Playback As System.Windows.Forms.Panel
    Private WithEvents ComboBox_Playback_Monitor As System.Windows.Forms.ComboBox
    Private WithEvents Label_PlayBack_Output2 As System.Windows.Forms.Label
    Private WithEvents ComboBox_Playback_Master As System.Windows.Forms.ComboBox
    Private WithEvents Label_PlayBack_Output1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Open_Playback_ControlPanel As System.Windows.Forms.Button
    Friend WithEvents Button_Tab1 As System.Windows.Forms.Button
    Friend WithEvents Button_Tab2 As System.Windows.Forms.Button
    Friend WithEvents Button_Tab3 As System.Windows.Forms.Button
    Friend WithEvents Panel_Recording As System.Windows.Forms.Panel
    Friend WithEvents Panel_General As System.Windows.Forms.Panel
    Friend WithEvents Chk_SendReport As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CheckUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Output As System.Windows.Forms.Panel
    Private WithEvents ComboBox_OutputCBR As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox_InputFormats As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_DiscardSilence As System.Windows.Forms.CheckBox
    Friend WithEvents Button_OutputBrowse As System.Windows.Forms.Button
    Friend WithEvents TextBox_OutputPath As System.Windows.Forms.TextBox
    Friend WithEvents Button_OpenOutput As System.Windows.Forms.Button
    Friend WithEvents Label_Output As System.Windows.Forms.Label
    Friend WithEvents Panel_InputChannels As System.Windows.Forms.Panel
    Private WithEvents ComboBox_InputChannels As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Channels As System.Windows.Forms.Label
    Friend WithEvents Panel_InputDevice As System.Windows.Forms.Panel
    Friend WithEvents Label_InputDevices As System.Windows.Forms.Label
    Private WithEvents ComboBox_InputDevices As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Open_Recording_ControlPanel As System.Windows.Forms.Button
    Friend WithEvents Label_Example As System.Windows.Forms.Label
End Class
