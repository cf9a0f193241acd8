Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Sampler12 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler12 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler12 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler12 As System.Windows.Forms.Panel

    Friend WithEvents Panel_Sampler9 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler9 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler9 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler9 As System.Windows.Forms.Panel

    Friend WithEvents Panel_Sampler11 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler11 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler11 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler11 As System.Windows.Forms.Panel

    Friend WithEvents Panel_Sampler8 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler8 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler8 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler8 As System.Windows.Forms.Panel

    Friend WithEvents Panel_Sampler5 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler5 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler5 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler5 As System.Windows.Forms.Panel
End Class
