Partial Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label_FileName As System.Windows.Forms.Label
    Friend WithEvents Label_File As System.Windows.Forms.Label
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents TextBox_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents Label_Color As System.Windows.Forms.Label
    Friend WithEvents Button_Color1 As System.Windows.Forms.Button
    Friend WithEvents Button_Color2 As System.Windows.Forms.Button
    Friend WithEvents Button_Color3 As System.Windows.Forms.Button
    Friend WithEvents Button_Color4 As System.Windows.Forms.Button
    Friend WithEvents Button_Color5 As System.Windows.Forms.Button
    Friend WithEvents Button_Color6 As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler32 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler31 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler30 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler26 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler29 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler22 As System.Windows.Forms.Button
End Class
