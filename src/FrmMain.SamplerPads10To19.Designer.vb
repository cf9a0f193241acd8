Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler19 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler19 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler19 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler15 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler15 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler15 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler15 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler14 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler14 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler14 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler14 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler10 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler10 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler10 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler10 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler13 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler13 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler13 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler13 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler6 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler6 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler6 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler6 As System.Windows.Forms.Panel
End Class
