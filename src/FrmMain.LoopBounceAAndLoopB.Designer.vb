Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_LoopBounce4_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce132_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce2_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce116_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce1_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce18_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce12_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce14_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents TrackBar_Effect_PLAYER1 As MyTrackBar
    Friend WithEvents Button_LoopOut_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopIn_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopPlus_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopOnOff_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopMinus_PLAYER2 As System.Windows.Forms.Button

End Class
