Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button_Sampler_FX4 As Button
    Friend WithEvents Button_Sampler_FX3 As Button
    Friend WithEvents Button_Sampler_FX2 As Button
    Friend WithEvents Label_Time As Label
    Friend WithEvents Timer_Time As Timer
    Friend WithEvents Timer_StopWatch As Timer
    Friend WithEvents TableLayoutPanel_Top As TableLayoutPanel
    Friend WithEvents Panel_TopRight As Panel
    Friend WithEvents Button_Settings As Button
    Friend WithEvents Button_TempoLock_PLAYER1 As Button
    Friend WithEvents Button_TempoLock_PLAYER2 As Button
    Friend WithEvents Panel_Beats As Panel
    Friend WithEvents Button_Menu As Button
    Friend WithEvents Panel_TopLeft As Panel
    Friend WithEvents Button_Activate As Button
    Friend WithEvents MainContextMenuStrip As ContextMenuStrip
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents ContactSupportMenu As ToolStripMenuItem
    Friend WithEvents GetMoreEvlaRixSoftwareMenu As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents FeedbackMenu As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
End Class
