Partial Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler13 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler6 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler12 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler9 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler11 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler2 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler8 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler5 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler7 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler1 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler4 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler3 As System.Windows.Forms.Button
    Friend WithEvents TextBox_Sampler_NAME4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Sampler_NAME3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Sampler_NAME1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Sampler_NAME2 As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel_1 As System.Windows.Forms.FlowLayoutPanel
End Class
