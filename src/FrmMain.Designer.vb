Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox_ScrollingWave_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_FullWave_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Play_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Pause_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents PictureVuMeterLeft_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureVuMeterRight_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerHighRes As System.Windows.Forms.Timer
    Friend WithEvents Timer_DrawCurrentPos_PLAYER1 As System.Windows.Forms.Timer
    Friend WithEvents Panel_VUMeter_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_Cover_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar_Pitch_PLAYER1 As MyTrackBar
    Friend WithEvents Panel_Info_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Label_RemainTime_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_ElapsedTime_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_BPM_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_FileTitle_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Panel_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_PLAYERS As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBar_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBarPLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Mixer As System.Windows.Forms.Panel
    Friend WithEvents TrackBar_Volume_PLAYER1 As MyTrackBar
    Friend WithEvents TrackBar_Volume_PLAYER2 As MyTrackBar
    Friend WithEvents Panel_Pitch_PLAYER1 As System.Windows.Forms.Panel
End Class
