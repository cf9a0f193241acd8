Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler32 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler32 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler32 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler31 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler31 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler31 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler31 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler30 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler30 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler30 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler30 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler26 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler26 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler26 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler26 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler29 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler29 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler29 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler29 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler22 As System.Windows.Forms.Panel
End Class
