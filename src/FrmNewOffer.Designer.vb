<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewOffer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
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
        Me.CheckBox_DontShow = New System.Windows.Forms.CheckBox()
        Me.PictureBox_Ads = New System.Windows.Forms.PictureBox()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Button_Link = New System.Windows.Forms.Button()
        CType(Me.PictureBox_Ads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBox_DontShow
        '
        Me.CheckBox_DontShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_DontShow.AutoSize = True
        Me.CheckBox_DontShow.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DontShow.ForeColor = System.Drawing.Color.White
        Me.CheckBox_DontShow.Location = New System.Drawing.Point(40, 365)
        Me.CheckBox_DontShow.Name = "CheckBox_DontShow"
        Me.CheckBox_DontShow.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox_DontShow.TabIndex = 2
        Me.CheckBox_DontShow.Text = "Don't show ads on starting up"
        Me.CheckBox_DontShow.UseVisualStyleBackColor = False
        '
        'PictureBox_Ads
        '
        Me.PictureBox_Ads.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBox_Ads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Ads.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Ads.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_Ads.Name = "PictureBox_Ads"
        Me.PictureBox_Ads.Size = New System.Drawing.Size(684, 411)
        Me.PictureBox_Ads.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_Ads.TabIndex = 3
        Me.PictureBox_Ads.TabStop = False
        '
        'Button_Close
        '
        Me.Button_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Close.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Close.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Close.ForeColor = System.Drawing.Color.White
        Me.Button_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Close.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Close.Location = New System.Drawing.Point(264, 351)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button_Close.Size = New System.Drawing.Size(185, 40)
        Me.Button_Close.TabIndex = 5
        Me.Button_Close.Text = "Close"
        Me.Button_Close.UseVisualStyleBackColor = False
        '
        'Button_Link
        '
        Me.Button_Link.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Link.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Link.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Link.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Link.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Link.ForeColor = System.Drawing.Color.White
        Me.Button_Link.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Link.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Link.Location = New System.Drawing.Point(477, 351)
        Me.Button_Link.Name = "Button_Link"
        Me.Button_Link.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Button_Link.Size = New System.Drawing.Size(185, 40)
        Me.Button_Link.TabIndex = 4
        Me.Button_Link.Text = "Download"
        Me.Button_Link.UseVisualStyleBackColor = False
        '
        'FrmNewOffer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(684, 411)
        Me.Controls.Add(Me.Button_Close)
        Me.Controls.Add(Me.Button_Link)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox_DontShow)
        Me.Controls.Add(Me.PictureBox_Ads)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewOffer"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox_Ads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_DontShow As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox_Ads As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Close As System.Windows.Forms.Button
    Friend WithEvents Button_Link As System.Windows.Forms.Button
End Class
