Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler24 As Button
    Friend WithEvents ProgressBar_Sampler24 As Panel
    Friend WithEvents ProgressBarSampler24 As Panel
    Friend WithEvents Panel_Sampler21 As Panel
    Friend WithEvents Button_Sampler21 As Button
    Friend WithEvents ProgressBar_Sampler21 As Panel
    Friend WithEvents ProgressBarSampler21 As Panel
    Friend WithEvents Panel_Sampler23 As Panel
    Friend WithEvents Button_Sampler23 As Button
    Friend WithEvents ProgressBar_Sampler23 As Panel
    Friend WithEvents ProgressBarSampler23 As Panel
    Friend WithEvents Panel_Sampler17 As Panel
    Friend WithEvents Button_Sampler17 As Button
    Friend WithEvents ProgressBar_Sampler17 As Panel
    Friend WithEvents ProgressBarSampler17 As Panel
    Friend WithEvents Panel_Sampler20 As Panel
    Friend WithEvents Button_Sampler20 As Button
    Friend WithEvents ProgressBar_Sampler20 As Panel
    Friend WithEvents ProgressBarSampler20 As Panel
    Friend WithEvents Panel_Sampler19 As Panel
End Class
