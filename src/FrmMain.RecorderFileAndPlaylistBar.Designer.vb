Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_RecFile As System.Windows.Forms.Label
    Private WithEvents Button_Rec_Settings As System.Windows.Forms.Button
    Friend WithEvents Button_Tools As System.Windows.Forms.Button
    Friend WithEvents Button_LoadOnDeckA As System.Windows.Forms.Button
    Friend WithEvents Button_LoadOnDeckB As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Training1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_Trial_Stop As System.Windows.Forms.Timer
    Friend WithEvents Button_AutoMixPlaylist As System.Windows.Forms.Button
    Friend WithEvents Button_Tag_Playlist As System.Windows.Forms.Button
    Friend WithEvents Label_Playlist_TimeInfo As System.Windows.Forms.Label
    Friend WithEvents Label_Playlist_SelectedItemsTime As System.Windows.Forms.Label
    Friend WithEvents ToolTip_Main As System.Windows.Forms.ToolTip
    Friend WithEvents ListBox_Beats_PLAYER2 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox_CuePoint1_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CuePoint8_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CuePoint7_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CuePoint6_PLAYER1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_CuePoint5_PLAYER1 As System.Windows.Forms.PictureBox
End Class
