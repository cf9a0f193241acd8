Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox_Beats_PLAYER1 As System.Windows.Forms.ListBox
    Friend WithEvents Panel_BeatShow As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Beat_Show As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label_Beat1_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat2_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat3_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat4_PLAYER1 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat1_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat2_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat3_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_Beat4_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Button_Sync_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Sync_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel_Effect_PLAYER1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Effect8_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect1_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect7_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Effect2_PLAYER1 As System.Windows.Forms.Button
End Class
