Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Effect6_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect3_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect5_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect4_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect9_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect10_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect12_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect11_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Monitor_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Monitor_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Label_Artist_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Artist_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Elapsed_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Remain_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_BPM_Title_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Low_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Mid_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_High_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Low_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Mid_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_High_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Elapsed_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Remain_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Filter_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Filter_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Sampler As System.Windows.Forms.Panel
    Friend WithEvents Label_BPM_Title_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Timer_WavePulse_PLAYER1 As System.Windows.Forms.Timer
    Friend WithEvents Timer_WavePulse_PLAYER2 As System.Windows.Forms.Timer
End Class
