Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_LoopBounce116_PLAYER2 As Button
    Friend WithEvents Button_LoopBounce1_PLAYER2 As Button
    Friend WithEvents Button_LoopBounce18_PLAYER2 As Button
    Friend WithEvents Button_LoopBounce12_PLAYER2 As Button
    Friend WithEvents Button_LoopBounce14_PLAYER2 As Button
    Friend WithEvents Panel_Cue_PLAYER2 As Panel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents Button_Cue8_PLAYER2 As Button
    Friend WithEvents Button_Cue1_PLAYER2 As Button
    Friend WithEvents Button_Cue7_PLAYER2 As Button
    Friend WithEvents Button_Cue2_PLAYER2 As Button
    Friend WithEvents Button_Cue6_PLAYER2 As Button
    Friend WithEvents Button_Cue3_PLAYER2 As Button
    Friend WithEvents Button_Cue5_PLAYER2 As Button
    Friend WithEvents Button_Cue4_PLAYER2 As Button
    Friend WithEvents Button_PlayerTab3_PLAYER2 As Button
    Friend WithEvents Button_PlayerTab2_PLAYER2 As Button


End Class
