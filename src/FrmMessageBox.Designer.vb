<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMessageBox
    Inherits System.Windows.Forms.Form

    'Form 复写 Dispose 以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Msg = New System.Windows.Forms.Panel()
        Me.Label_Msg = New System.Windows.Forms.Label()
        Me.PictureBox_MsgIcon = New System.Windows.Forms.PictureBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel_Msg.SuspendLayout()
        CType(Me.PictureBox_MsgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Msg
        '
        Me.Panel_Msg.Controls.Add(Me.Label_Msg)
        Me.Panel_Msg.Controls.Add(Me.PictureBox_MsgIcon)
        Me.Panel_Msg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Msg.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Msg.Name = "Panel_Msg"
        Me.Panel_Msg.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel_Msg.Size = New System.Drawing.Size(340, 96)
        Me.Panel_Msg.TabIndex = 0
        '
        'Label_Msg
        '
        Me.Label_Msg.AutoEllipsis = True
        Me.Label_Msg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label_Msg.Location = New System.Drawing.Point(85, 8)
        Me.Label_Msg.Name = "Label_Msg"
        Me.Label_Msg.Padding = New System.Windows.Forms.Padding(5)
        Me.Label_Msg.Size = New System.Drawing.Size(247, 80)
        Me.Label_Msg.TabIndex = 1
        Me.Label_Msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_MsgIcon
        '
        Me.PictureBox_MsgIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_MsgIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox_MsgIcon.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox_MsgIcon.Name = "PictureBox_MsgIcon"
        Me.PictureBox_MsgIcon.Size = New System.Drawing.Size(77, 80)
        Me.PictureBox_MsgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_MsgIcon.TabIndex = 0
        Me.PictureBox_MsgIcon.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 96)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(340, 44)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(119, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 30)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(228, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 30)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'FrmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(340, 140)
        Me.Controls.Add(Me.Panel_Msg)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMessageBox"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel_Msg.ResumeLayout(False)
        CType(Me.PictureBox_MsgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Msg As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox_MsgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Msg As System.Windows.Forms.Label

End Class
