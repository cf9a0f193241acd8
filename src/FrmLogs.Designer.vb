<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ErrorMsg = New System.Windows.Forms.TabPage()
        Me.TextBox_ErrorMsg = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_ClearErrMsg = New System.Windows.Forms.Button()
        Me.Skin = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox_Skin = New System.Windows.Forms.TextBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button_Trial30Min = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.ErrorMsg.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Skin.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.ErrorMsg)
        Me.TabControl1.Controls.Add(Me.Skin)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(8, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 490)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 7
        '
        'ErrorMsg
        '
        Me.ErrorMsg.Controls.Add(Me.TextBox_ErrorMsg)
        Me.ErrorMsg.Controls.Add(Me.Panel1)
        Me.ErrorMsg.Location = New System.Drawing.Point(4, 22)
        Me.ErrorMsg.Name = "ErrorMsg"
        Me.ErrorMsg.Size = New System.Drawing.Size(767, 464)
        Me.ErrorMsg.TabIndex = 5
        Me.ErrorMsg.Text = "ErrorMsg"
        Me.ErrorMsg.UseVisualStyleBackColor = True
        '
        'TextBox_ErrorMsg
        '
        Me.TextBox_ErrorMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_ErrorMsg.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.TextBox_ErrorMsg.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_ErrorMsg.Multiline = True
        Me.TextBox_ErrorMsg.Name = "TextBox_ErrorMsg"
        Me.TextBox_ErrorMsg.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_ErrorMsg.Size = New System.Drawing.Size(767, 428)
        Me.TextBox_ErrorMsg.TabIndex = 2
        Me.TextBox_ErrorMsg.WordWrap = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button_ClearErrMsg)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 428)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(767, 36)
        Me.Panel1.TabIndex = 3
        '
        'Button_ClearErrMsg
        '
        Me.Button_ClearErrMsg.Location = New System.Drawing.Point(12, 8)
        Me.Button_ClearErrMsg.Name = "Button_ClearErrMsg"
        Me.Button_ClearErrMsg.Size = New System.Drawing.Size(66, 21)
        Me.Button_ClearErrMsg.TabIndex = 0
        Me.Button_ClearErrMsg.Text = "Clear"
        Me.Button_ClearErrMsg.UseVisualStyleBackColor = True
        '
        'Skin
        '
        Me.Skin.AutoScroll = True
        Me.Skin.Controls.Add(Me.Button15)
        Me.Skin.Controls.Add(Me.Button14)
        Me.Skin.Controls.Add(Me.Button13)
        Me.Skin.Controls.Add(Me.Button12)
        Me.Skin.Controls.Add(Me.Button11)
        Me.Skin.Controls.Add(Me.TextBox_Skin)
        Me.Skin.Controls.Add(Me.Button10)
        Me.Skin.Controls.Add(Me.Button9)
        Me.Skin.Controls.Add(Me.Button8)
        Me.Skin.Controls.Add(Me.Button7)
        Me.Skin.Controls.Add(Me.Button6)
        Me.Skin.Controls.Add(Me.Button5)
        Me.Skin.Controls.Add(Me.Button4)
        Me.Skin.Controls.Add(Me.Button3)
        Me.Skin.Controls.Add(Me.Button2)
        Me.Skin.Controls.Add(Me.Button1)
        Me.Skin.Location = New System.Drawing.Point(4, 22)
        Me.Skin.Name = "Skin"
        Me.Skin.Size = New System.Drawing.Size(767, 464)
        Me.Skin.TabIndex = 4
        Me.Skin.Text = "Skin"
        Me.Skin.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.Location = New System.Drawing.Point(15, 254)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(127, 28)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.Location = New System.Drawing.Point(15, 548)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(127, 28)
        Me.Button14.TabIndex = 14
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.Location = New System.Drawing.Point(15, 514)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(127, 28)
        Me.Button13.TabIndex = 13
        Me.Button13.Text = "Button13"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.Location = New System.Drawing.Point(15, 480)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(127, 28)
        Me.Button12.TabIndex = 12
        Me.Button12.Text = "Button12"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Location = New System.Drawing.Point(15, 446)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(127, 28)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "Button11"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'TextBox_Skin
        '
        Me.TextBox_Skin.Location = New System.Drawing.Point(164, 17)
        Me.TextBox_Skin.Multiline = True
        Me.TextBox_Skin.Name = "TextBox_Skin"
        Me.TextBox_Skin.Size = New System.Drawing.Size(432, 359)
        Me.TextBox_Skin.TabIndex = 10
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.Location = New System.Drawing.Point(15, 381)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(127, 28)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.Location = New System.Drawing.Point(15, 347)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(127, 28)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.Location = New System.Drawing.Point(15, 313)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(127, 28)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.Location = New System.Drawing.Point(15, 220)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(127, 28)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Location = New System.Drawing.Point(15, 186)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(127, 28)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Location = New System.Drawing.Point(15, 152)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(127, 28)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Location = New System.Drawing.Point(15, 118)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(127, 28)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Location = New System.Drawing.Point(15, 84)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(127, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(15, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Location = New System.Drawing.Point(15, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button_Trial30Min)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(767, 464)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button_Trial30Min
        '
        Me.Button_Trial30Min.Location = New System.Drawing.Point(25, 21)
        Me.Button_Trial30Min.Name = "Button_Trial30Min"
        Me.Button_Trial30Min.Size = New System.Drawing.Size(157, 39)
        Me.Button_Trial30Min.TabIndex = 0
        Me.Button_Trial30Min.Text = "Trial - Maximum 30 Minutes"
        Me.Button_Trial30Min.UseVisualStyleBackColor = True
        '
        'FrmLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(789, 508)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Name = "FrmLogs"
        Me.ShowIcon = False
        Me.Text = "FrmLogs"
        Me.TabControl1.ResumeLayout(False)
        Me.ErrorMsg.ResumeLayout(False)
        Me.ErrorMsg.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Skin.ResumeLayout(False)
        Me.Skin.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Skin As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox_Skin As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents ErrorMsg As System.Windows.Forms.TabPage
    Friend WithEvents TextBox_ErrorMsg As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button_Trial30Min As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_ClearErrMsg As System.Windows.Forms.Button
End Class
