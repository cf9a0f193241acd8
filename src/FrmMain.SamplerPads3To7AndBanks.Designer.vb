Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_Sampler7 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler7 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler7 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler7 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler4 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler4 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler4 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler4 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler3 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler3 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler3 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler3 As System.Windows.Forms.Panel
    Friend WithEvents DataSet1 As DJMusicMixer.DataSet
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Sampler_NAME1 As System.Windows.Forms.Label
    Friend WithEvents Button_Sampler_TriggerMode1 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label_Sampler_NAME4 As System.Windows.Forms.Label
    Friend WithEvents Button_Sampler_TriggerMode4 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label_Sampler_NAME3 As System.Windows.Forms.Label
    Friend WithEvents Button_Sampler_TriggerMode3 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label_Sampler_NAME2 As System.Windows.Forms.Label
    Friend WithEvents Button_Sampler_TriggerMode2 As System.Windows.Forms.Button
    Friend WithEvents Button_Sampler_FX1 As System.Windows.Forms.Button

End Class
