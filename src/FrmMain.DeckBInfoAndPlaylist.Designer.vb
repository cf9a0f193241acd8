Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents TrackBar_Pitch_PLAYER2 As MyTrackBar
    Friend WithEvents Panel_Info_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Label_RemainTime_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_ElapsedTime_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_BPM_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents Label_FileTitle_PLAYER2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Cover_PLAYER2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_VUMeter_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents PictureVuMeterLeft_PLAYER2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureVuMeterRight_PLAYER2 As System.Windows.Forms.PictureBox
    Friend WithEvents PlaylistView As DJMusicMixer.playlistctrl
    Friend WithEvents ImageList_Small_Playlist As System.Windows.Forms.ImageList
    Friend WithEvents Button_Add_Playlist As System.Windows.Forms.Button
    Friend WithEvents Button_Remove_Playlist As System.Windows.Forms.Button
    Friend WithEvents Button_RemoveAll_Playlist As System.Windows.Forms.Button
    Friend WithEvents Panel_Playlist_Buttons As System.Windows.Forms.Panel
    Friend WithEvents Panel_Playlist_Status As System.Windows.Forms.Panel
    Friend WithEvents Label_Playlist_TotalItems As System.Windows.Forms.Label
    Friend WithEvents Panel_PlayList As System.Windows.Forms.Panel
    Friend WithEvents Button_LoopPlus_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopOnOff_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopMinus_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopOut_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_LoopIn_PLAYER1 As System.Windows.Forms.Button

End Class
