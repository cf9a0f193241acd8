Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox_CuePoint4_PLAYER1 As PictureBox
    Friend WithEvents PictureBox_CuePoint3_PLAYER1 As PictureBox
    Friend WithEvents PictureBox_CuePoint2_PLAYER1 As PictureBox
    Friend WithEvents PictureBox_CuePoint8_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint7_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint6_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint5_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint4_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint3_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint2_PLAYER2 As PictureBox
    Friend WithEvents PictureBox_CuePoint1_PLAYER2 As PictureBox
    Friend WithEvents Label_ScanningBPM_PLAYER1 As Label
    Friend WithEvents Label_ScanningBPM_PLAYER2 As Label
End Class
