Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_PitchValue_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents TrackBar_CrossFade As DJMusicMixer.MyTrackBar
    Friend WithEvents Timer_CrossFade As System.Windows.Forms.Timer
    Friend WithEvents Button_CrossFade_To_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_CrossFade_To_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Pitch_Reset_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Panel_WavePanel_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Label_PitchName_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Panel_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_WavePanel_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBar_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_ProgressBarPLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Button_Pause_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Play_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox_FullWave_PLAYER2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_ScrollingWave_PLAYER2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Pitch_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Label_PitchName_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Button_Pitch_Reset_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Label_PitchValue_PLAYER2 As System.Windows.Forms.Label
End Class
