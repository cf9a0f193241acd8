Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MyKnob_Volume_Recorder As DJMusicMixer.MyKnob
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer_RecorderWaitForSound As System.Windows.Forms.Timer
    Friend WithEvents Label_Recorder_Waiting As System.Windows.Forms.Label
    Friend WithEvents Timer_DrawCurrentPos_PLAYER2 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label_VU_Temp_Player2 As System.Windows.Forms.Label
    Friend WithEvents Label_VU_Temp_Player1 As System.Windows.Forms.Label
    Friend WithEvents Timer_Init_Recorder As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel_Video As System.Windows.Forms.Panel
    Private WithEvents Label_VideoPosition2 As System.Windows.Forms.Label
    Private WithEvents Label_VideoPosition1 As System.Windows.Forms.Label
    Private WithEvents checkBoxKeepAspectRatio As System.Windows.Forms.CheckBox
    Friend WithEvents Button_VideoScreen As System.Windows.Forms.Button
    Friend WithEvents Timer_ExtractAudio As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel_Center_Buttons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Center_Video As System.Windows.Forms.Button
    Friend WithEvents TrackBar_VideoCrossFade As DJMusicMixer.MyTrackBar
    Friend WithEvents TrackBar_Alpha_PLAYER1 As DJMusicMixer.MyTrackBar

End Class
