Partial Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler28 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler25 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler27 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler18 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler24 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler21 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler23 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler17 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler20 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler19 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler16 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler15 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler14 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler10 As System.Windows.Forms.Button

End Class
