<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOSD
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
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.GroupBox_Picture = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_Browse = New System.Windows.Forms.Button()
        Me.TrackBar_BitmapTransparency = New System.Windows.Forms.TrackBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label_Alignment = New System.Windows.Forms.Label()
        Me.Label_Transparency = New System.Windows.Forms.Label()
        Me.Button_RightBottom = New System.Windows.Forms.Button()
        Me.Button_Bottom = New System.Windows.Forms.Button()
        Me.Button_LeftBottom = New System.Windows.Forms.Button()
        Me.Button_RightCenter = New System.Windows.Forms.Button()
        Me.Button_Center = New System.Windows.Forms.Button()
        Me.Button_LeftCenter = New System.Windows.Forms.Button()
        Me.Button_RightTop = New System.Windows.Forms.Button()
        Me.Button_Top = New System.Windows.Forms.Button()
        Me.Button_LeftTop = New System.Windows.Forms.Button()
        Me.CheckBox_Enable = New System.Windows.Forms.CheckBox()
        Me.GroupBox_Picture.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TrackBar_BitmapTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_Close
        '
        Me.Button_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Close.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Close.Location = New System.Drawing.Point(378, 285)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(90, 27)
        Me.Button_Close.TabIndex = 15
        Me.Button_Close.Text = "Close"
        Me.Button_Close.UseVisualStyleBackColor = True
        '
        'GroupBox_Picture
        '
        Me.GroupBox_Picture.Controls.Add(Me.TrackBar_BitmapTransparency)
        Me.GroupBox_Picture.Controls.Add(Me.PictureBox1)
        Me.GroupBox_Picture.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox_Picture.Name = "GroupBox_Picture"
        Me.GroupBox_Picture.TabIndex = 16
        Me.GroupBox_Picture.TabStop = False
        Me.GroupBox_Picture.Controls.Add(Me.Label_Transparency)
        Me.GroupBox_Picture.Controls.Add(Me.Label_Alignment)
        Me.GroupBox_Picture.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox_Picture.Size = New System.Drawing.Size(456, 265)
        Me.GroupBox_Picture.Text = "Picture"
        Me.GroupBox_Picture.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Controls.Add(Me.Button_LeftTop, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_RightTop, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Top, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_LeftCenter, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Center, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_RightCenter, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_LeftBottom, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Bottom, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_RightBottom, 2, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(251, 63)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(184, 127)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Button_Browse
        '
        Me.GroupBox_Picture.Controls.Add(Me.Button_Browse)
        Me.Button_Browse.Location = New System.Drawing.Point(19, 32)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(122, 28)
        Me.Button_Browse.TabIndex = 2
        Me.Button_Browse.Text = "Browse..."
        Me.Button_Browse.UseVisualStyleBackColor = True
        '
        'TrackBar_BitmapTransparency
        '
        Me.TrackBar_BitmapTransparency.AutoSize = False
        Me.TrackBar_BitmapTransparency.Location = New System.Drawing.Point(19, 220)
        Me.TrackBar_BitmapTransparency.Name = "TrackBar_BitmapTransparency"
        Me.TrackBar_BitmapTransparency.Size = New System.Drawing.Size(184, 31)
        Me.TrackBar_BitmapTransparency.TabIndex = 1
        Me.TrackBar_BitmapTransparency.TickFrequency = 4
        Me.TrackBar_BitmapTransparency.Maximum = 100
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Black
        Me.PictureBox1.Location = New System.Drawing.Point(20, 66)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(183, 120)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label_Alignment
        '
        Me.Label_Alignment.Location = New System.Drawing.Point(251, 39)
        Me.Label_Alignment.Name = "Label_Alignment"
        Me.Label_Alignment.TabIndex = 5
        Me.Label_Alignment.BackColor = System.Drawing.Color.Transparent
        Me.Label_Alignment.Text = "Alignment"
        Me.Label_Alignment.AutoSize = True
        Me.Label_Alignment.Size = New System.Drawing.Size(53, 13)
        Me.Label_Alignment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Label_Transparency
        '
        Me.Label_Transparency.Location = New System.Drawing.Point(26, 203)
        Me.Label_Transparency.Name = "Label_Transparency"
        Me.Label_Transparency.TabIndex = 4
        Me.Label_Transparency.BackColor = System.Drawing.Color.Transparent
        Me.Label_Transparency.Text = "Transparency"
        Me.Label_Transparency.AutoSize = True
        Me.Label_Transparency.Size = New System.Drawing.Size(72, 13)
        '
        'Button_RightBottom
        '
        Me.Button_RightBottom.Location = New System.Drawing.Point(125, 87)
        Me.Button_RightBottom.Name = "Button_RightBottom"
        Me.Button_RightBottom.Size = New System.Drawing.Size(56, 37)
        Me.Button_RightBottom.TabIndex = 8
        Me.Button_RightBottom.BackColor = System.Drawing.Color.Black
        Me.Button_RightBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_RightBottom.FlatAppearance.BorderSize = 0
        Me.Button_RightBottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RightBottom.UseVisualStyleBackColor = False
        Me.Button_RightBottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_Bottom
        '
        Me.Button_Bottom.Location = New System.Drawing.Point(64, 87)
        Me.Button_Bottom.Name = "Button_Bottom"
        Me.Button_Bottom.Size = New System.Drawing.Size(55, 37)
        Me.Button_Bottom.TabIndex = 7
        Me.Button_Bottom.BackColor = System.Drawing.Color.Black
        Me.Button_Bottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Bottom.FlatAppearance.BorderSize = 0
        Me.Button_Bottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Bottom.UseVisualStyleBackColor = False
        Me.Button_Bottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_LeftBottom
        '
        Me.Button_LeftBottom.Location = New System.Drawing.Point(3, 87)
        Me.Button_LeftBottom.Name = "Button_LeftBottom"
        Me.Button_LeftBottom.Size = New System.Drawing.Size(55, 37)
        Me.Button_LeftBottom.TabIndex = 6
        Me.Button_LeftBottom.BackColor = System.Drawing.Color.Black
        Me.Button_LeftBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LeftBottom.FlatAppearance.BorderSize = 0
        Me.Button_LeftBottom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_LeftBottom.UseVisualStyleBackColor = False
        Me.Button_LeftBottom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_RightCenter
        '
        Me.Button_RightCenter.Location = New System.Drawing.Point(125, 45)
        Me.Button_RightCenter.Name = "Button_RightCenter"
        Me.Button_RightCenter.Size = New System.Drawing.Size(56, 36)
        Me.Button_RightCenter.TabIndex = 5
        Me.Button_RightCenter.BackColor = System.Drawing.Color.Black
        Me.Button_RightCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_RightCenter.FlatAppearance.BorderSize = 0
        Me.Button_RightCenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RightCenter.UseVisualStyleBackColor = False
        Me.Button_RightCenter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_Center
        '
        Me.Button_Center.Location = New System.Drawing.Point(64, 45)
        Me.Button_Center.Name = "Button_Center"
        Me.Button_Center.Size = New System.Drawing.Size(55, 36)
        Me.Button_Center.TabIndex = 4
        Me.Button_Center.BackColor = System.Drawing.Color.Black
        Me.Button_Center.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Center.FlatAppearance.BorderSize = 0
        Me.Button_Center.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Center.UseVisualStyleBackColor = False
        Me.Button_Center.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_LeftCenter
        '
        Me.Button_LeftCenter.Location = New System.Drawing.Point(3, 45)
        Me.Button_LeftCenter.Name = "Button_LeftCenter"
        Me.Button_LeftCenter.Size = New System.Drawing.Size(55, 36)
        Me.Button_LeftCenter.TabIndex = 3
        Me.Button_LeftCenter.BackColor = System.Drawing.Color.Black
        Me.Button_LeftCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LeftCenter.FlatAppearance.BorderSize = 0
        Me.Button_LeftCenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_LeftCenter.UseVisualStyleBackColor = False
        Me.Button_LeftCenter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_RightTop
        '
        Me.Button_RightTop.Location = New System.Drawing.Point(125, 3)
        Me.Button_RightTop.Name = "Button_RightTop"
        Me.Button_RightTop.Size = New System.Drawing.Size(56, 36)
        Me.Button_RightTop.TabIndex = 2
        Me.Button_RightTop.BackColor = System.Drawing.Color.Black
        Me.Button_RightTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_RightTop.FlatAppearance.BorderSize = 0
        Me.Button_RightTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_RightTop.UseVisualStyleBackColor = False
        Me.Button_RightTop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_Top
        '
        Me.Button_Top.Location = New System.Drawing.Point(64, 3)
        Me.Button_Top.Name = "Button_Top"
        Me.Button_Top.Size = New System.Drawing.Size(55, 36)
        Me.Button_Top.TabIndex = 1
        Me.Button_Top.BackColor = System.Drawing.Color.Black
        Me.Button_Top.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Top.FlatAppearance.BorderSize = 0
        Me.Button_Top.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Top.UseVisualStyleBackColor = False
        Me.Button_Top.ImeMode = System.Windows.Forms.ImeMode.NoControl
        '
        'Button_LeftTop
        '
        Me.Button_LeftTop.Location = New System.Drawing.Point(3, 3)
        Me.Button_LeftTop.Name = "Button_LeftTop"
        Me.Button_LeftTop.Size = New System.Drawing.Size(55, 36)
        Me.Button_LeftTop.TabIndex = 0
        Me.Button_LeftTop.BackColor = System.Drawing.Color.Black
        Me.Button_LeftTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_LeftTop.FlatAppearance.BorderSize = 0
        Me.Button_LeftTop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_LeftTop.UseVisualStyleBackColor = False
        '
        'CheckBox_Enable
        '
        Me.CheckBox_Enable.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Enable.Location = New System.Drawing.Point(22, 290)
        Me.CheckBox_Enable.Name = "CheckBox_Enable"
        Me.CheckBox_Enable.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox_Enable.TabIndex = 17
        Me.CheckBox_Enable.Text = "Enable"
        Me.CheckBox_Enable.UseVisualStyleBackColor = False
        Me.CheckBox_Enable.AutoSize = True
        '
        'FrmOSD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(476, 320)
        Me.Controls.Add(Me.CheckBox_Enable)
        Me.Controls.Add(Me.GroupBox_Picture)
        Me.Controls.Add(Me.Button_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ShowInTaskbar = False
        Me.Name = "FrmOSD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ControlBox = False
        Me.Text = "OSD"
        Me.ShowIcon = False
        Me.GroupBox_Picture.ResumeLayout(False)
        Me.GroupBox_Picture.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TrackBar_BitmapTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Picture As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents TrackBar_BitmapTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Alignment As System.Windows.Forms.Label
    Friend WithEvents Label_Transparency As System.Windows.Forms.Label
    Friend WithEvents Button_RightBottom As System.Windows.Forms.Button
    Friend WithEvents Button_Bottom As System.Windows.Forms.Button
    Friend WithEvents Button_LeftBottom As System.Windows.Forms.Button
    Friend WithEvents Button_RightCenter As System.Windows.Forms.Button
    Friend WithEvents Button_Center As System.Windows.Forms.Button
    Friend WithEvents Button_LeftCenter As System.Windows.Forms.Button
    Friend WithEvents Button_RightTop As System.Windows.Forms.Button
    Friend WithEvents Button_Top As System.Windows.Forms.Button
    Friend WithEvents Button_LeftTop As System.Windows.Forms.Button
    Private WithEvents CheckBox_Enable As System.Windows.Forms.CheckBox
End Class
