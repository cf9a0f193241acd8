<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다. 
    '수정하려면 Windows Form 디자이너를 사용하여 수정합니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_EULA = New System.Windows.Forms.LinkLabel()
        Me.Panel_Bottom = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label_Copyright = New System.Windows.Forms.Label()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        Me.Button_Site = New System.Windows.Forms.Button()
        Me.Button_Twitter = New System.Windows.Forms.Button()
        Me.Button_FaceBook = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox_Top = New System.Windows.Forms.PictureBox()
        Me.Label_Ver = New System.Windows.Forms.Label()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_Bottom.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_EULA
        '
        Me.Label_EULA.AutoSize = True
        Me.Label_EULA.BackColor = System.Drawing.Color.Transparent
        Me.Label_EULA.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_EULA.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_EULA.DisabledLinkColor = System.Drawing.Color.Black
        Me.Label_EULA.Font = New System.Drawing.Font(My.Resources.GlobalString.Font_StringArial, 9.0!)
        Me.Label_EULA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_EULA.LinkColor = System.Drawing.Color.White
        Me.Label_EULA.Location = New System.Drawing.Point(233, 11)
        Me.Label_EULA.Name = My.Resources.GlobalString.FrmAbout_Label_EULA_Name
        Me.Label_EULA.Size = New System.Drawing.Size(33, 21)
        Me.Label_EULA.TabIndex = 2
        Me.Label_EULA.TabStop = True
        Me.Label_EULA.Text = My.Resources.GlobalString.FrmAbout_Label_EULA_Text
        Me.Label_EULA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label_EULA.UseCompatibleTextRendering = True
        '
        'Panel_Bottom
        '
        Me.Panel_Bottom.Controls.Add(Me.Panel1)
        Me.Panel_Bottom.Controls.Add(Me.PictureBox_Logo)
        Me.Panel_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 268)
        Me.Panel_Bottom.Name = My.Resources.GlobalString.FrmAbout_FrmAbout_Panel_Bottom_Name
        Me.Panel_Bottom.Size = New System.Drawing.Size(428, 37)
        Me.Panel_Bottom.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label_EULA)
        Me.Panel1.Controls.Add(Me.Label_Copyright)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = My.Resources.GlobalString.FrmAbout_FrmAbout_Panel1_Name
        Me.Panel1.Padding = New System.Windows.Forms.Padding(7, 11, 7, 7)
        Me.Panel1.Size = New System.Drawing.Size(316, 37)
        Me.Panel1.TabIndex = 4
        '
        'Label_Copyright
        '
        Me.Label_Copyright.AutoSize = True
        Me.Label_Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Label_Copyright.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label_Copyright.ForeColor = System.Drawing.Color.White
        Me.Label_Copyright.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Copyright.Location = New System.Drawing.Point(7, 11)
        Me.Label_Copyright.Name = My.Resources.GlobalString.FrmAbout_Label_Copyright_Name
        Me.Label_Copyright.Size = New System.Drawing.Size(226, 13)
        Me.Label_Copyright.TabIndex = 0
        Me.Label_Copyright.Text = My.Resources.GlobalString.FrmAbout_Label_Copyright_Text
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox_Logo.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox_Logo.Image = My.Resources.Resources.About_Logo
        Me.PictureBox_Logo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox_Logo.Location = New System.Drawing.Point(316, 0)
        Me.PictureBox_Logo.Name = My.Resources.GlobalString.FrmAbout_FrmAbout_pictureBox_Logo_Name
        Me.PictureBox_Logo.Size = New System.Drawing.Size(112, 37)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_Logo.TabIndex = 3
        Me.PictureBox_Logo.TabStop = False
        '
        'Button_Site
        '
        Me.Button_Site.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button_Site.BackColor = System.Drawing.Color.LimeGreen
        Me.Button_Site.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Site.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button_Site.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Site.Font = New System.Drawing.Font(My.Resources.GlobalString.Font_StringArial, 9.0!)
        Me.Button_Site.ForeColor = System.Drawing.Color.White
        Me.Button_Site.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Site.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Site.Location = New System.Drawing.Point(158, 190)
        Me.Button_Site.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_Site.Name = My.Resources.GlobalString.FrmAbout_Button_Site_Name
        Me.Button_Site.Size = New System.Drawing.Size(113, 40)
        Me.Button_Site.TabIndex = 28
        Me.Button_Site.Text = My.Resources.GlobalString.FrmAbout_Button_Site_Text
        Me.Button_Site.UseVisualStyleBackColor = False
        '
        'Button_Twitter
        '
        Me.Button_Twitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button_Twitter.BackColor = System.Drawing.Color.LimeGreen
        Me.Button_Twitter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_Twitter.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button_Twitter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Twitter.Font = New System.Drawing.Font(My.Resources.GlobalString.Font_StringAriblk, 9.0!)
        Me.Button_Twitter.ForeColor = System.Drawing.Color.White
        Me.Button_Twitter.Image = My.Resources.Resources.social_twitter
        Me.Button_Twitter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Twitter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Twitter.Location = New System.Drawing.Point(275, 190)
        Me.Button_Twitter.Name = My.Resources.GlobalString.FrmAbout_Button_Twitter_Name
        Me.Button_Twitter.Padding = New System.Windows.Forms.Padding(4, 0, 2, 2)
        Me.Button_Twitter.Size = New System.Drawing.Size(113, 40)
        Me.Button_Twitter.TabIndex = 26
        Me.Button_Twitter.Text = My.Resources.GlobalString.FrmAbout_Button_Twitter_Text
        Me.Button_Twitter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Twitter.UseVisualStyleBackColor = False
        '
        'Button_FaceBook
        '
        Me.Button_FaceBook.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button_FaceBook.BackColor = System.Drawing.Color.LimeGreen
        Me.Button_FaceBook.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_FaceBook.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button_FaceBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_FaceBook.Font = New System.Drawing.Font(My.Resources.GlobalString.Font_StringAriblk, 9.0!)
        Me.Button_FaceBook.ForeColor = System.Drawing.Color.White
        Me.Button_FaceBook.Image = My.Resources.Resources.social_facebook
        Me.Button_FaceBook.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_FaceBook.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_FaceBook.Location = New System.Drawing.Point(41, 190)
        Me.Button_FaceBook.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_FaceBook.Name = My.Resources.GlobalString.FrmAbout_Button_FaceBook_Name
        Me.Button_FaceBook.Padding = New System.Windows.Forms.Padding(4, 0, 2, 2)
        Me.Button_FaceBook.Size = New System.Drawing.Size(113, 40)
        Me.Button_FaceBook.TabIndex = 25
        Me.Button_FaceBook.Text = My.Resources.GlobalString.FrmAbout_Button_FaceBook_Text
        Me.Button_FaceBook.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_FaceBook.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DimGray
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(0, 267)
        Me.Label1.Name = My.Resources.GlobalString.FrmAbout_Label1_Name
        Me.Label1.Size = New System.Drawing.Size(428, 1)
        Me.Label1.TabIndex = 31
        '
        'PictureBox_Top
        '
        Me.PictureBox_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox_Top.Image = My.Resources.Resources.About
        Me.PictureBox_Top.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox_Top.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Top.Name = My.Resources.GlobalString.FrmAbout_pictureBox_PictureBox_Name
        Me.PictureBox_Top.Size = New System.Drawing.Size(428, 157)
        Me.PictureBox_Top.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_Top.TabIndex = 30
        Me.PictureBox_Top.TabStop = False
        '
        'Label_Ver
        '
        Me.Label_Ver.BackColor = System.Drawing.Color.Transparent
        Me.Label_Ver.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Ver.ForeColor = System.Drawing.Color.White
        Me.Label_Ver.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Ver.Text = My.Resources.GlobalString.FrmTag_VersionNumber
        Me.Label_Ver.Location = New System.Drawing.Point(127, 0)
        Me.Label_Ver.Name = My.Resources.GlobalString.FrmAbout_Label_Ver_Name
        Me.Label_Ver.Size = New System.Drawing.Size(50, 19)
        Me.Label_Ver.TabIndex = 23
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.BackColor = System.Drawing.Color.Transparent
        Me.Label_Version.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Version.ForeColor = System.Drawing.Color.White
        Me.Label_Version.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Version.Text = My.Resources.GlobalString.FrmTag_Version
        Me.Label_Version.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label_Version.Location = New System.Drawing.Point(3, 0)
        Me.Label_Version.Name = My.Resources.GlobalString.FrmAbout_Label_Version_Name
        Me.Label_Version.Size = New System.Drawing.Size(118, 19)
        Me.Label_Version.TabIndex = 22
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.44444!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.55556!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label_Version, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label_Ver, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(204, 102)
        Me.TableLayoutPanel1.Name = My.Resources.GlobalString.FrmAbout_TableLayoutPanel1_Name
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(180, 19)
        Me.TableLayoutPanel1.TabIndex = 32
        '
        'FrmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(428, 305)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel_Bottom)
        Me.Controls.Add(Me.Button_Site)
        Me.Controls.Add(Me.Button_Twitter)
        Me.Controls.Add(Me.Button_FaceBook)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox_Top)
        Me.Font = New System.Drawing.Font(My.Resources.GlobalString.Font_StringArial, 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = My.Resources.GlobalString.FrmAbout_Name
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_About
        Me.Panel_Bottom.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_EULA As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel_Bottom As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Site As System.Windows.Forms.Button
    Friend WithEvents Button_Twitter As System.Windows.Forms.Button
    Friend WithEvents Button_FaceBook As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Top As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Ver As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
