Partial Class FrmTag
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents ListView_Info As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_Comments As System.Windows.Forms.Panel
    Private WithEvents Label_Comments As System.Windows.Forms.Label
    Private WithEvents TextBox_Comment As System.Windows.Forms.TextBox
    Private WithEvents Button_Comment_Previous As System.Windows.Forms.Button
    Private WithEvents Button_Comment_Next As System.Windows.Forms.Button
    Private WithEvents Button_Comment_Remove As System.Windows.Forms.Button
    Private WithEvents Label_DisplayedComment As System.Windows.Forms.Label
    Private WithEvents Button_Comment_Add As System.Windows.Forms.Button
    Private WithEvents Button_Comment_Edit As System.Windows.Forms.Button
    Private WithEvents ComboBox_AvailableTags As System.Windows.Forms.ComboBox
    Private WithEvents Label_PictureDesc As System.Windows.Forms.Label
    Private WithEvents Button_Picture_Remove As System.Windows.Forms.Button
    Private WithEvents Button_Picture_Add As System.Windows.Forms.Button
    Private WithEvents Button_Picture_Extract As System.Windows.Forms.Button
    Private WithEvents PictureBox_CoverArt As System.Windows.Forms.PictureBox
    Private WithEvents Label_DisplayedPicture As System.Windows.Forms.Label
    Private WithEvents Button_Picture_Next As System.Windows.Forms.Button
    Private WithEvents Button_Picture_Previous As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel_PicturesCovertArt As System.Windows.Forms.Panel

End Class
