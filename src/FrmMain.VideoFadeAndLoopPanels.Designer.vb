Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TrackBar_Alpha_PLAYER2 As MyTrackBar
    Friend WithEvents Button_VideoFadeLink As System.Windows.Forms.Button
    Friend WithEvents Timer_VideoCrossFade As System.Windows.Forms.Timer
    Friend WithEvents Timer_Brake As System.Windows.Forms.Timer
    Friend WithEvents Timer_AutoSeek As System.Windows.Forms.Timer
    Friend WithEvents Panel_Loop_InOut_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Loop_InOut_PLAYER2 As System.Windows.Forms.Panel
    Private WithEvents Label_VideoPosition2_Back As System.Windows.Forms.Label
    Private WithEvents Label_VideoPosition1_Back As System.Windows.Forms.Label
    Friend WithEvents Button_VideoOSD As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
End Class
