Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_PlayerTab1_PLAYER2 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel_Time_PLAYER1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Time_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Time_PLAYER2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Time_PLAYER2 As System.Windows.Forms.Panel
    Friend WithEvents Timer_BlinkPlayButton As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel_MainTabs As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_SamplerSetting As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Sampler1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler2 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler2 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler2 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Sampler16 As System.Windows.Forms.Panel
    Friend WithEvents Button_Sampler16 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Sampler16 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarSampler16 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel_Sampler32 As System.Windows.Forms.Panel
End Class
