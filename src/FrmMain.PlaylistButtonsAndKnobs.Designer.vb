Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_CrossFade_Reset As System.Windows.Forms.Button
    Friend WithEvents Button_AutoMix_Loop As System.Windows.Forms.Button

    Friend WithEvents Button_OpenPlaylist_Playlist As System.Windows.Forms.Button
    Friend WithEvents Button_SavePlaylist_Playlist As System.Windows.Forms.Button
    Friend WithEvents PictureBox_Playlist_Headphone As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Playlist_Play As System.Windows.Forms.Button
    Friend WithEvents PictureBox_FullWave_PLAYER_MONITOR As PictureBox
    Friend WithEvents Button_ViewColumn_Playlist As Button
    Friend WithEvents Button_ViewList_Playlist As Button
    Friend WithEvents Panel_Sep1 As Panel
    Friend WithEvents Button_Tab1 As Button
    Friend WithEvents Button_Tab2 As Button
    Friend WithEvents Knob_High_PLAYER2 As MyKnob
    Friend WithEvents Knob_High_PLAYER1 As MyKnob
    Friend WithEvents Knob_Mid_PLAYER2 As MyKnob
    Friend WithEvents Knob_Mid_PLAYER1 As MyKnob
    Friend WithEvents Knob_Low_PLAYER1 As MyKnob
End Class
