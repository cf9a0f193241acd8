Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler22 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler22 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler22 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler28 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler28 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler28 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler28 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler25 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler25 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler25 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler25 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler27 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler27 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler27 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler27 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler18 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler18 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler18 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler18 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler24 As System.Windows.Forms.Panel
End Class
