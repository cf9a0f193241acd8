Partial Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_Name = New System.Windows.Forms.Label()
        Me.Label_Color = New System.Windows.Forms.Label()
        Me.Button_Color4 = New System.Windows.Forms.Button()
        Me.Button_Color5 = New System.Windows.Forms.Button()
        Me.Button_Color3 = New System.Windows.Forms.Button()
        Me.Button_Color1 = New System.Windows.Forms.Button()
        Me.Button_Color2 = New System.Windows.Forms.Button()
        Me.Button_Color6 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel_1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button_Sampler1 = New System.Windows.Forms.Button()
        Me.Button_Sampler6 = New System.Windows.Forms.Button()
        Me.Button_Sampler8 = New System.Windows.Forms.Button()
        Me.Button_Sampler4 = New System.Windows.Forms.Button()
        Me.Button_Sampler2 = New System.Windows.Forms.Button()
        Me.Button_Sampler3 = New System.Windows.Forms.Button()
        Me.Button_Sampler5 = New System.Windows.Forms.Button()
        Me.Button_Sampler7 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel_2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button_Sampler9 = New System.Windows.Forms.Button()
        Me.Button_Sampler11 = New System.Windows.Forms.Button()
        Me.Button_Sampler10 = New System.Windows.Forms.Button()
        Me.Button_Sampler13 = New System.Windows.Forms.Button()
        Me.Button_Sampler12 = New System.Windows.Forms.Button()
        Me.Button_Sampler14 = New System.Windows.Forms.Button()
        Me.Button_Sampler17 = New System.Windows.Forms.Button()
        Me.Button_Sampler20 = New System.Windows.Forms.Button()
        Me.Button_Sampler21 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel_3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button_Sampler23 = New System.Windows.Forms.Button()
        Me.Button_Sampler24 = New System.Windows.Forms.Button()
        Me.Button_Sampler22 = New System.Windows.Forms.Button()
        Me.Button_Sampler16 = New System.Windows.Forms.Button()
        Me.Button_Sampler19 = New System.Windows.Forms.Button()
        Me.Button_Sampler15 = New System.Windows.Forms.Button()
        Me.Button_Sampler18 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel_4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button_Sampler25 = New System.Windows.Forms.Button()
        Me.Button_Sampler27 = New System.Windows.Forms.Button()
        Me.Button_Sampler26 = New System.Windows.Forms.Button()
        Me.Button_Sampler30 = New System.Windows.Forms.Button()
        Me.Button_Sampler29 = New System.Windows.Forms.Button()
        Me.Button_Sampler28 = New System.Windows.Forms.Button()
        Me.Button_Sampler31 = New System.Windows.Forms.Button()
        Me.Button_Sampler32 = New System.Windows.Forms.Button()
        Me.TextBox_Sampler_NAME1 = New System.Windows.Forms.TextBox()
        Me.TextBox_Sampler_NAME2 = New System.Windows.Forms.TextBox()
        Me.TextBox_Sampler_NAME3 = New System.Windows.Forms.TextBox()
        Me.TextBox_Sampler_NAME4 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button_Play = New System.Windows.Forms.Button()
        Me.Button_Remove = New System.Windows.Forms.Button()
        Me.Label_File = New System.Windows.Forms.Label()
        Me.Button_Browse = New System.Windows.Forms.Button()
        Me.TextBox_Name = New System.Windows.Forms.TextBox()
        Me.Label_FileName = New System.Windows.Forms.Label()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel_1.SuspendLayout()
        Me.FlowLayoutPanel_2.SuspendLayout()
        Me.FlowLayoutPanel_3.SuspendLayout()
        Me.FlowLayoutPanel_4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Name
        '
        Me.Label_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Name.Location = New System.Drawing.Point(399, 72)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(128, 15)
        Me.Label_Name.TabIndex = 4
        Me.Label_Name.Text = ""
        '
        'Label_Color
        '
        Me.Label_Color.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Color.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Color.Location = New System.Drawing.Point(399, 6)
        Me.Label_Color.Name = "Label_Color"
        Me.Label_Color.Size = New System.Drawing.Size(106, 17)
        Me.Label_Color.TabIndex = 5
        Me.Label_Color.Text = ""
        '
        'Button_Color4
        '
        Me.Button_Color4.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color4.FlatAppearance.BorderSize = 0
        Me.Button_Color4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color4.Image = My.Resources.Resources.pad_color_4
        Me.Button_Color4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color4.Location = New System.Drawing.Point(520, 27)
        Me.Button_Color4.Name = "Button_Color4"
        Me.Button_Color4.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color4.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color4.TabIndex = 9
        Me.Button_Color4.UseVisualStyleBackColor = False
        '
        'Button_Color5
        '
        Me.Button_Color5.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color5.FlatAppearance.BorderSize = 0
        Me.Button_Color5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color5.Image = My.Resources.Resources.pad_color_5
        Me.Button_Color5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color5.Location = New System.Drawing.Point(559, 27)
        Me.Button_Color5.Name = "Button_Color5"
        Me.Button_Color5.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color5.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color5.TabIndex = 10
        Me.Button_Color5.UseVisualStyleBackColor = False
        '
        'Button_Color3
        '
        Me.Button_Color3.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color3.FlatAppearance.BorderSize = 0
        Me.Button_Color3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color3.Image = My.Resources.Resources.pad_color_3
        Me.Button_Color3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color3.Location = New System.Drawing.Point(481, 27)
        Me.Button_Color3.Name = "Button_Color3"
        Me.Button_Color3.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color3.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color3.TabIndex = 8
        Me.Button_Color3.UseVisualStyleBackColor = False
        '
        'Button_Color1
        '
        Me.Button_Color1.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color1.FlatAppearance.BorderSize = 0
        Me.Button_Color1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color1.Image = My.Resources.Resources.pad_color_1
        Me.Button_Color1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color1.Location = New System.Drawing.Point(402, 27)
        Me.Button_Color1.Name = "Button_Color1"
        Me.Button_Color1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color1.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color1.TabIndex = 6
        Me.Button_Color1.UseVisualStyleBackColor = False
        '
        'Button_Color2
        '
        Me.Button_Color2.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color2.FlatAppearance.BorderSize = 0
        Me.Button_Color2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color2.Image = My.Resources.Resources.pad_color_2
        Me.Button_Color2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color2.Location = New System.Drawing.Point(442, 27)
        Me.Button_Color2.Name = "Button_Color2"
        Me.Button_Color2.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color2.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color2.TabIndex = 7
        Me.Button_Color2.UseVisualStyleBackColor = False
        '
        'Button_Color6
        '
        Me.Button_Color6.BackColor = System.Drawing.Color.Transparent
        Me.Button_Color6.FlatAppearance.BorderSize = 0
        Me.Button_Color6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Color6.Image = My.Resources.Resources.pad_color_6
        Me.Button_Color6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Color6.Location = New System.Drawing.Point(598, 27)
        Me.Button_Color6.Name = "Button_Color6"
        Me.Button_Color6.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Button_Color6.Size = New System.Drawing.Size(36, 35)
        Me.Button_Color6.TabIndex = 11
        Me.Button_Color6.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel_1
        '
        Me.FlowLayoutPanel_1.AllowDrop = True
        Me.FlowLayoutPanel_1.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler1)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler2)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler3)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler4)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler5)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler6)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler7)
        Me.FlowLayoutPanel_1.Controls.Add(Me.Button_Sampler8)
        Me.FlowLayoutPanel_1.Location = New System.Drawing.Point(12, 36)
        Me.FlowLayoutPanel_1.Name = "FlowLayoutPanel_1"
        Me.FlowLayoutPanel_1.Size = New System.Drawing.Size(315, 91)
        Me.FlowLayoutPanel_1.TabIndex = 41
        '
        'Button_Sampler1
        '
        Me.Button_Sampler1.AutoEllipsis = True
        Me.Button_Sampler1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_Sampler1.Font = New System.Drawing.Font("Century Gothic", 8.25!)
        Me.Button_Sampler1.FlatAppearance.BorderSize = 0
        Me.Button_Sampler1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler1.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler1.Location = New System.Drawing.Point(3, 3)
        Me.Button_Sampler1.Name = "Button_Sampler1"
        Me.Button_Sampler1.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler1.TabIndex = 0
        Me.Button_Sampler1.UseVisualStyleBackColor = False
        '
        'Button_Sampler6
        '
        Me.Button_Sampler6.AutoEllipsis = True
        Me.Button_Sampler6.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler6.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler6.FlatAppearance.BorderSize = 0
        Me.Button_Sampler6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler6.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler6.Location = New System.Drawing.Point(81, 47)
        Me.Button_Sampler6.Name = "Button_Sampler6"
        Me.Button_Sampler6.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler6.TabIndex = 0
        Me.Button_Sampler6.UseVisualStyleBackColor = False
        '
        'Button_Sampler8
        '
        Me.Button_Sampler8.AutoEllipsis = True
        Me.Button_Sampler8.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler8.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Sampler8.FlatAppearance.BorderSize = 0
        Me.Button_Sampler8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler8.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler8.Location = New System.Drawing.Point(237, 47)
        Me.Button_Sampler8.Name = "Button_Sampler8"
        Me.Button_Sampler8.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler8.TabIndex = 0
        Me.Button_Sampler8.UseVisualStyleBackColor = False
        '
        'Button_Sampler4
        '
        Me.Button_Sampler4.AutoEllipsis = True
        Me.Button_Sampler4.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler4.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Sampler4.FlatAppearance.BorderSize = 0
        Me.Button_Sampler4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler4.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler4.Location = New System.Drawing.Point(237, 3)
        Me.Button_Sampler4.Name = "Button_Sampler4"
        Me.Button_Sampler4.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler4.TabIndex = 0
        Me.Button_Sampler4.UseVisualStyleBackColor = False
        '
        'Button_Sampler2
        '
        Me.Button_Sampler2.AutoEllipsis = True
        Me.Button_Sampler2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler2.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler2.FlatAppearance.BorderSize = 0
        Me.Button_Sampler2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler2.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler2.Location = New System.Drawing.Point(81, 3)
        Me.Button_Sampler2.Name = "Button_Sampler2"
        Me.Button_Sampler2.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler2.TabIndex = 0
        Me.Button_Sampler2.UseVisualStyleBackColor = False
        '
        'Button_Sampler3
        '
        Me.Button_Sampler3.AutoEllipsis = True
        Me.Button_Sampler3.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler3.Font = New System.Drawing.Font("Century Gothic", 8.25!)
        Me.Button_Sampler3.FlatAppearance.BorderSize = 0
        Me.Button_Sampler3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler3.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler3.Location = New System.Drawing.Point(159, 3)
        Me.Button_Sampler3.Name = "Button_Sampler3"
        Me.Button_Sampler3.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler3.TabIndex = 0
        Me.Button_Sampler3.UseVisualStyleBackColor = False
        '
        'Button_Sampler5
        '
        Me.Button_Sampler5.AutoEllipsis = True
        Me.Button_Sampler5.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler5.FlatAppearance.BorderSize = 0
        Me.Button_Sampler5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler5.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler5.Location = New System.Drawing.Point(3, 47)
        Me.Button_Sampler5.Name = "Button_Sampler5"
        Me.Button_Sampler5.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler5.TabIndex = 0
        Me.Button_Sampler5.UseVisualStyleBackColor = False
        '
        'Button_Sampler7
        '
        Me.Button_Sampler7.AutoEllipsis = True
        Me.Button_Sampler7.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler7.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler7.FlatAppearance.BorderSize = 0
        Me.Button_Sampler7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler7.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler7.Location = New System.Drawing.Point(159, 47)
        Me.Button_Sampler7.Name = "Button_Sampler7"
        Me.Button_Sampler7.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler7.TabIndex = 0
        Me.Button_Sampler7.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel_2
        '
        Me.FlowLayoutPanel_2.AllowDrop = True
        Me.FlowLayoutPanel_2.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler9)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler10)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler11)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler12)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler13)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler14)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler15)
        Me.FlowLayoutPanel_2.Controls.Add(Me.Button_Sampler16)
        Me.FlowLayoutPanel_2.Location = New System.Drawing.Point(341, 36)
        Me.FlowLayoutPanel_2.Name = "FlowLayoutPanel_2"
        Me.FlowLayoutPanel_2.Size = New System.Drawing.Size(315, 91)
        Me.FlowLayoutPanel_2.TabIndex = 43
        '
        'Button_Sampler9
        '
        Me.Button_Sampler9.AutoEllipsis = True
        Me.Button_Sampler9.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler9.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler9.FlatAppearance.BorderSize = 0
        Me.Button_Sampler9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler9.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler9.Location = New System.Drawing.Point(3, 3)
        Me.Button_Sampler9.Name = "Button_Sampler9"
        Me.Button_Sampler9.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler9.TabIndex = 0
        Me.Button_Sampler9.UseVisualStyleBackColor = False
        '
        'Button_Sampler11
        '
        Me.Button_Sampler11.AutoEllipsis = True
        Me.Button_Sampler11.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler11.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler11.FlatAppearance.BorderSize = 0
        Me.Button_Sampler11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler11.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler11.Location = New System.Drawing.Point(159, 3)
        Me.Button_Sampler11.Name = "Button_Sampler11"
        Me.Button_Sampler11.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler11.TabIndex = 0
        Me.Button_Sampler11.UseVisualStyleBackColor = False
        '
        'Button_Sampler10
        '
        Me.Button_Sampler10.AutoEllipsis = True
        Me.Button_Sampler10.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler10.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Sampler10.FlatAppearance.BorderSize = 0
        Me.Button_Sampler10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler10.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler10.Location = New System.Drawing.Point(81, 3)
        Me.Button_Sampler10.Name = "Button_Sampler10"
        Me.Button_Sampler10.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler10.TabIndex = 0
        Me.Button_Sampler10.UseVisualStyleBackColor = False
        '
        'Button_Sampler13
        '
        Me.Button_Sampler13.AutoEllipsis = True
        Me.Button_Sampler13.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler13.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler13.FlatAppearance.BorderSize = 0
        Me.Button_Sampler13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler13.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler13.Location = New System.Drawing.Point(3, 47)
        Me.Button_Sampler13.Name = "Button_Sampler13"
        Me.Button_Sampler13.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler13.TabIndex = 0
        Me.Button_Sampler13.UseVisualStyleBackColor = False
        '
        'Button_Sampler12
        '
        Me.Button_Sampler12.AutoEllipsis = True
        Me.Button_Sampler12.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler12.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler12.FlatAppearance.BorderSize = 0
        Me.Button_Sampler12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler12.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler12.Location = New System.Drawing.Point(237, 3)
        Me.Button_Sampler12.Name = "Button_Sampler12"
        Me.Button_Sampler12.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler12.TabIndex = 0
        Me.Button_Sampler12.UseVisualStyleBackColor = False
        '
        'Button_Sampler14
        '
        Me.Button_Sampler14.AutoEllipsis = True
        Me.Button_Sampler14.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler14.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler14.FlatAppearance.BorderSize = 0
        Me.Button_Sampler14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler14.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler14.Location = New System.Drawing.Point(81, 47)
        Me.Button_Sampler14.Name = "Button_Sampler14"
        Me.Button_Sampler14.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler14.TabIndex = 0
        Me.Button_Sampler14.UseVisualStyleBackColor = False
        '
        'Button_Sampler17
        '
        Me.Button_Sampler17.AutoEllipsis = True
        Me.Button_Sampler17.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler17.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler17.FlatAppearance.BorderSize = 0
        Me.Button_Sampler17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler17.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler17.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler17.Location = New System.Drawing.Point(3, 3)
        Me.Button_Sampler17.Name = "Button_Sampler17"
        Me.Button_Sampler17.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler17.TabIndex = 0
        Me.Button_Sampler17.UseVisualStyleBackColor = False
        '
        'Button_Sampler20
        '
        Me.Button_Sampler20.AutoEllipsis = True
        Me.Button_Sampler20.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler20.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler20.FlatAppearance.BorderSize = 0
        Me.Button_Sampler20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler20.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler20.Location = New System.Drawing.Point(237, 3)
        Me.Button_Sampler20.Name = "Button_Sampler20"
        Me.Button_Sampler20.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler20.TabIndex = 0
        Me.Button_Sampler20.UseVisualStyleBackColor = False
        '
        'Button_Sampler21
        '
        Me.Button_Sampler21.AutoEllipsis = True
        Me.Button_Sampler21.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler21.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler21.FlatAppearance.BorderSize = 0
        Me.Button_Sampler21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler21.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler21.Location = New System.Drawing.Point(3, 47)
        Me.Button_Sampler21.Name = "Button_Sampler21"
        Me.Button_Sampler21.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler21.TabIndex = 0
        Me.Button_Sampler21.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel_3
        '
        Me.FlowLayoutPanel_3.AllowDrop = True
        Me.FlowLayoutPanel_3.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler17)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler18)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler19)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler20)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler21)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler22)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler23)
        Me.FlowLayoutPanel_3.Controls.Add(Me.Button_Sampler24)
        Me.FlowLayoutPanel_3.Location = New System.Drawing.Point(12, 173)
        Me.FlowLayoutPanel_3.Name = "FlowLayoutPanel_3"
        Me.FlowLayoutPanel_3.Size = New System.Drawing.Size(315, 91)
        Me.FlowLayoutPanel_3.TabIndex = 44
        '
        'Button_Sampler23
        '
        Me.Button_Sampler23.AutoEllipsis = True
        Me.Button_Sampler23.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler23.FlatAppearance.BorderSize = 0
        Me.Button_Sampler23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler23.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler23.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler23.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler23.Location = New System.Drawing.Point(159, 47)
        Me.Button_Sampler23.Name = "Button_Sampler23"
        Me.Button_Sampler23.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler23.TabIndex = 0
        Me.Button_Sampler23.UseVisualStyleBackColor = False
        '
        'Button_Sampler24
        '
        Me.Button_Sampler24.AutoEllipsis = True
        Me.Button_Sampler24.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler24.FlatAppearance.BorderSize = 0
        Me.Button_Sampler24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler24.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler24.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler24.Location = New System.Drawing.Point(237, 47)
        Me.Button_Sampler24.Name = "Button_Sampler24"
        Me.Button_Sampler24.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler24.TabIndex = 0
        Me.Button_Sampler24.UseVisualStyleBackColor = False
        '
        'Button_Sampler22
        '
        Me.Button_Sampler22.AutoEllipsis = True
        Me.Button_Sampler22.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler22.FlatAppearance.BorderSize = 0
        Me.Button_Sampler22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler22.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Sampler22.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler22.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler22.Location = New System.Drawing.Point(81, 47)
        Me.Button_Sampler22.Name = "Button_Sampler22"
        Me.Button_Sampler22.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler22.TabIndex = 0
        Me.Button_Sampler22.UseVisualStyleBackColor = False
        '
        'Button_Sampler16
        '
        Me.Button_Sampler16.AutoEllipsis = True
        Me.Button_Sampler16.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler16.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler16.FlatAppearance.BorderSize = 0
        Me.Button_Sampler16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler16.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler16.Location = New System.Drawing.Point(237, 47)
        Me.Button_Sampler16.Name = "Button_Sampler16"
        Me.Button_Sampler16.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler16.TabIndex = 0
        Me.Button_Sampler16.UseVisualStyleBackColor = False
        '
        'Button_Sampler19
        '
        Me.Button_Sampler19.AutoEllipsis = True
        Me.Button_Sampler19.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler19.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler19.FlatAppearance.BorderSize = 0
        Me.Button_Sampler19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler19.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler19.Location = New System.Drawing.Point(159, 3)
        Me.Button_Sampler19.Name = "Button_Sampler19"
        Me.Button_Sampler19.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler19.TabIndex = 0
        Me.Button_Sampler19.UseVisualStyleBackColor = False
        '
        'Button_Sampler15
        '
        Me.Button_Sampler15.AutoEllipsis = True
        Me.Button_Sampler15.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler15.Font = New System.Drawing.Font("Bodoni MT Condensed", 8.25!)
        Me.Button_Sampler15.FlatAppearance.BorderSize = 0
        Me.Button_Sampler15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler15.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler15.Location = New System.Drawing.Point(159, 47)
        Me.Button_Sampler15.Name = "Button_Sampler15"
        Me.Button_Sampler15.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler15.TabIndex = 0
        Me.Button_Sampler15.UseVisualStyleBackColor = False
        '
        'Button_Sampler18
        '
        Me.Button_Sampler18.AutoEllipsis = True
        Me.Button_Sampler18.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler18.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Sampler18.FlatAppearance.BorderSize = 0
        Me.Button_Sampler18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler18.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler18.Location = New System.Drawing.Point(81, 3)
        Me.Button_Sampler18.Name = "Button_Sampler18"
        Me.Button_Sampler18.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler18.TabIndex = 0
        Me.Button_Sampler18.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel_4
        '
        Me.FlowLayoutPanel_4.AllowDrop = True
        Me.FlowLayoutPanel_4.BackColor = System.Drawing.Color.Black
        Me.FlowLayoutPanel_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FlowLayoutPanel_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler25)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler26)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler27)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler28)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler29)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler30)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler31)
        Me.FlowLayoutPanel_4.Controls.Add(Me.Button_Sampler32)
        Me.FlowLayoutPanel_4.Location = New System.Drawing.Point(341, 173)
        Me.FlowLayoutPanel_4.Name = "FlowLayoutPanel_4"
        Me.FlowLayoutPanel_4.Size = New System.Drawing.Size(315, 91)
        Me.FlowLayoutPanel_4.TabIndex = 45
        '
        'Button_Sampler25
        '
        Me.Button_Sampler25.AutoEllipsis = True
        Me.Button_Sampler25.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler25.FlatAppearance.BorderSize = 0
        Me.Button_Sampler25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler25.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler25.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler25.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler25.Location = New System.Drawing.Point(3, 3)
        Me.Button_Sampler25.Name = "Button_Sampler25"
        Me.Button_Sampler25.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler25.TabIndex = 0
        Me.Button_Sampler25.UseVisualStyleBackColor = False
        '
        'Button_Sampler27
        '
        Me.Button_Sampler27.AutoEllipsis = True
        Me.Button_Sampler27.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler27.FlatAppearance.BorderSize = 0
        Me.Button_Sampler27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler27.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler27.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler27.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler27.Location = New System.Drawing.Point(159, 3)
        Me.Button_Sampler27.Name = "Button_Sampler27"
        Me.Button_Sampler27.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler27.TabIndex = 0
        Me.Button_Sampler27.UseVisualStyleBackColor = False
        '
        'Button_Sampler26
        '
        Me.Button_Sampler26.AutoEllipsis = True
        Me.Button_Sampler26.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler26.FlatAppearance.BorderSize = 0
        Me.Button_Sampler26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler26.Font = New System.Drawing.Font("Century Gothic", 8.25!)
        Me.Button_Sampler26.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler26.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler26.Location = New System.Drawing.Point(81, 3)
        Me.Button_Sampler26.Name = "Button_Sampler26"
        Me.Button_Sampler26.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler26.TabIndex = 0
        Me.Button_Sampler26.UseVisualStyleBackColor = False
        '
        'Button_Sampler30
        '
        Me.Button_Sampler30.AutoEllipsis = True
        Me.Button_Sampler30.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler30.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler30.FlatAppearance.BorderSize = 0
        Me.Button_Sampler30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler30.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler30.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler30.Location = New System.Drawing.Point(81, 47)
        Me.Button_Sampler30.Name = "Button_Sampler30"
        Me.Button_Sampler30.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler30.TabIndex = 0
        Me.Button_Sampler30.UseVisualStyleBackColor = False
        '
        'Button_Sampler29
        '
        Me.Button_Sampler29.AutoEllipsis = True
        Me.Button_Sampler29.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler29.FlatAppearance.BorderSize = 0
        Me.Button_Sampler29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler29.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Button_Sampler29.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler29.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler29.Location = New System.Drawing.Point(3, 47)
        Me.Button_Sampler29.Name = "Button_Sampler29"
        Me.Button_Sampler29.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler29.TabIndex = 0
        Me.Button_Sampler29.UseVisualStyleBackColor = False
        '
        'Button_Sampler28
        '
        Me.Button_Sampler28.AutoEllipsis = True
        Me.Button_Sampler28.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler28.FlatAppearance.BorderSize = 0
        Me.Button_Sampler28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler28.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler28.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler28.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler28.Location = New System.Drawing.Point(237, 3)
        Me.Button_Sampler28.Name = "Button_Sampler28"
        Me.Button_Sampler28.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler28.TabIndex = 0
        Me.Button_Sampler28.UseVisualStyleBackColor = False
        '
        'Button_Sampler31
        '
        Me.Button_Sampler31.AutoEllipsis = True
        Me.Button_Sampler31.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler31.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler31.FlatAppearance.BorderSize = 0
        Me.Button_Sampler31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler31.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler31.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler31.Location = New System.Drawing.Point(159, 47)
        Me.Button_Sampler31.Name = "Button_Sampler31"
        Me.Button_Sampler31.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler31.TabIndex = 0
        Me.Button_Sampler31.UseVisualStyleBackColor = False
        '
        'Button_Sampler32
        '
        Me.Button_Sampler32.AutoEllipsis = True
        Me.Button_Sampler32.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Sampler32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button_Sampler32.FlatAppearance.BorderSize = 0
        Me.Button_Sampler32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Sampler32.Font = New System.Drawing.Font("Agency FB", 8.25!)
        Me.Button_Sampler32.ForeColor = System.Drawing.Color.White
        Me.Button_Sampler32.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button_Sampler32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sampler32.Location = New System.Drawing.Point(237, 47)
        Me.Button_Sampler32.Name = "Button_Sampler32"
        Me.Button_Sampler32.Size = New System.Drawing.Size(72, 38)
        Me.Button_Sampler32.TabIndex = 0
        Me.Button_Sampler32.UseVisualStyleBackColor = False
        '
        'TextBox_Sampler_NAME1
        '
        Me.TextBox_Sampler_NAME1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Sampler_NAME1.Location = New System.Drawing.Point(12, 13)
        Me.TextBox_Sampler_NAME1.Name = "TextBox_Sampler_NAME1"
        Me.TextBox_Sampler_NAME1.Size = New System.Drawing.Size(315, 23)
        Me.TextBox_Sampler_NAME1.TabIndex = 0
        Me.TextBox_Sampler_NAME1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Sampler_NAME2
        '
        Me.TextBox_Sampler_NAME2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Sampler_NAME2.Location = New System.Drawing.Point(341, 13)
        Me.TextBox_Sampler_NAME2.Name = "TextBox_Sampler_NAME2"
        Me.TextBox_Sampler_NAME2.Size = New System.Drawing.Size(315, 23)
        Me.TextBox_Sampler_NAME2.TabIndex = 39
        Me.TextBox_Sampler_NAME2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Sampler_NAME3
        '
        Me.TextBox_Sampler_NAME3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Sampler_NAME3.Location = New System.Drawing.Point(12, 150)
        Me.TextBox_Sampler_NAME3.Name = "TextBox_Sampler_NAME3"
        Me.TextBox_Sampler_NAME3.Size = New System.Drawing.Size(315, 23)
        Me.TextBox_Sampler_NAME3.TabIndex = 40
        Me.TextBox_Sampler_NAME3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Sampler_NAME4
        '
        Me.TextBox_Sampler_NAME4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Sampler_NAME4.Location = New System.Drawing.Point(341, 150)
        Me.TextBox_Sampler_NAME4.Name = "TextBox_Sampler_NAME4"
        Me.TextBox_Sampler_NAME4.Size = New System.Drawing.Size(315, 23)
        Me.TextBox_Sampler_NAME4.TabIndex = 41
        Me.TextBox_Sampler_NAME4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button_Remove)
        Me.Panel1.Controls.Add(Me.Button_Play)
        Me.Panel1.Controls.Add(Me.Label_File)
        Me.Panel1.Controls.Add(Me.Button_Browse)
        Me.Panel1.Controls.Add(Me.TextBox_Name)
        Me.Panel1.Controls.Add(Me.Label_FileName)
        Me.Panel1.Controls.Add(Me.Button_Color6)
        Me.Panel1.Controls.Add(Me.Button_Color2)
        Me.Panel1.Controls.Add(Me.Button_Color1)
        Me.Panel1.Controls.Add(Me.Button_Color3)
        Me.Panel1.Controls.Add(Me.Button_Color4)
        Me.Panel1.Controls.Add(Me.Button_Color5)
        Me.Panel1.Controls.Add(Me.Label_Name)
        Me.Panel1.Controls.Add(Me.Label_Color)
        Me.Panel1.Location = New System.Drawing.Point(12, 279)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(644, 134)
        Me.Panel1.TabIndex = 46
        '
        'Button_Play
        '
        Me.Button_Play.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Play.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Play.Image = My.Resources.Resources.play_sampler_edit
        Me.Button_Play.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Play.Location = New System.Drawing.Point(14, 60)
        Me.Button_Play.Name = "Button_Play"
        Me.Button_Play.Size = New System.Drawing.Size(38, 30)
        Me.Button_Play.TabIndex = 43
        Me.Button_Play.Tag = "Sampler Pad 1"
        Me.Button_Play.UseVisualStyleBackColor = True
        '
        'Button_Remove
        '
        Me.Button_Remove.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Remove.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.Button_Remove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Remove.Image = My.Resources.Resources.delete_sampler_edit
        Me.Button_Remove.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Remove.Location = New System.Drawing.Point(57, 60)
        Me.Button_Remove.Name = "Button_Remove"
        Me.Button_Remove.Size = New System.Drawing.Size(38, 30)
        Me.Button_Remove.TabIndex = 44
        Me.Button_Remove.Tag = "Sampler Pad 1"
        Me.Button_Remove.UseVisualStyleBackColor = True
        '
        'Label_File
        '
        Me.Label_File.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_File.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_File.Location = New System.Drawing.Point(12, 12)
        Me.Label_File.Name = "Label_File"
        Me.Label_File.Size = New System.Drawing.Size(125, 15)
        Me.Label_File.TabIndex = 1
        Me.Label_File.Text = ""
        '
        'Button_Browse
        '
        Me.Button_Browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Browse.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Browse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Browse.Location = New System.Drawing.Point(244, 28)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Tag = "Open"
        Me.Button_Browse.Size = New System.Drawing.Size(37, 25)
        Me.Button_Browse.TabIndex = 2
        Me.Button_Browse.Text = "..."
        Me.Button_Browse.UseVisualStyleBackColor = True
        '
        'TextBox_Name
        '
        Me.TextBox_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Name.BackColor = System.Drawing.Color.White
        Me.TextBox_Name.ForeColor = System.Drawing.Color.Black
        Me.TextBox_Name.Location = New System.Drawing.Point(402, 90)
        Me.TextBox_Name.Name = "TextBox_Name"
        Me.TextBox_Name.Size = New System.Drawing.Size(223, 23)
        Me.TextBox_Name.TabIndex = 3
        '
        'Label_FileName
        '
        Me.Label_FileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_FileName.AutoEllipsis = True
        Me.Label_FileName.BackColor = System.Drawing.Color.White
        Me.Label_FileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_FileName.ForeColor = System.Drawing.Color.Black
        Me.Label_FileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_FileName.Location = New System.Drawing.Point(14, 29)
        Me.Label_FileName.Name = "Label_FileName"
        Me.Label_FileName.Size = New System.Drawing.Size(231, 23)
        Me.Label_FileName.TabIndex = 0
        Me.Label_FileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.SystemColors.Control
        Me.Button_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_OK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OK.Location = New System.Drawing.Point(461, 420)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Tag = "OK"
        Me.Button_OK.Size = New System.Drawing.Size(94, 30)
        Me.Button_OK.TabIndex = 13
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(562, 420)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Tag = "Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(94, 30)
        Me.Button_Cancel.TabIndex = 12
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'FrmEdit_Sampler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(667, 462)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox_Sampler_NAME4)
        Me.Controls.Add(Me.TextBox_Sampler_NAME2)
        Me.Controls.Add(Me.TextBox_Sampler_NAME1)
        Me.Controls.Add(Me.TextBox_Sampler_NAME3)
        Me.Controls.Add(Me.FlowLayoutPanel_4)
        Me.Controls.Add(Me.FlowLayoutPanel_3)
        Me.Controls.Add(Me.FlowLayoutPanel_2)
        Me.Controls.Add(Me.FlowLayoutPanel_1)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Font = New System.Drawing.Font("Agency FB", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEdit_Sampler"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sampler Pad 1 Edit"
        Me.FlowLayoutPanel_1.ResumeLayout(False)
        Me.FlowLayoutPanel_2.ResumeLayout(False)
        Me.FlowLayoutPanel_3.ResumeLayout(False)
        Me.FlowLayoutPanel_4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
