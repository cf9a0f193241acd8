Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Effects_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Effect9_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect10_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect12_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect11_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect8_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect1_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect7_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect2_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect6_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect3_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect5_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect4_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Panel_Loop_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Loop_PLAYER2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_LoopBounce4_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce132_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopBounce2_PLAYER2 As System.Windows.Forms.Button

End Class
