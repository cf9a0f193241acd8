<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTrialReminder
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
        Me.Button_BuyNow = New System.Windows.Forms.Button()
        Me.Button_Activate = New System.Windows.Forms.Button()
        Me.Button_Continue = New System.Windows.Forms.Button()
        Me.Label_Title = New System.Windows.Forms.Label()
        Me.Label_Msg = New System.Windows.Forms.Label()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_BuyNow
        '
        Me.Button_BuyNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_BuyNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_BuyNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button_BuyNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_BuyNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Button_BuyNow.ForeColor = System.Drawing.Color.White
        Me.Button_BuyNow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_BuyNow.Location = New System.Drawing.Point(237, 222)
        Me.Button_BuyNow.Name = "Button_BuyNow"
        Me.Button_BuyNow.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Button_BuyNow.Size = New System.Drawing.Size(137, 32)
        Me.Button_BuyNow.TabIndex = 1
        Me.Button_BuyNow.Text = "Buy Now"
        Me.Button_BuyNow.UseVisualStyleBackColor = False
        '
        'Button_Activate
        '
        Me.Button_Activate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Activate.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_Activate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Activate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Button_Activate.ForeColor = System.Drawing.Color.White
        Me.Button_Activate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Activate.Location = New System.Drawing.Point(381, 222)
        Me.Button_Activate.Name = "Button_Activate"
        Me.Button_Activate.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Button_Activate.Size = New System.Drawing.Size(137, 32)
        Me.Button_Activate.TabIndex = 0
        Me.Button_Activate.Text = "Activate"
        Me.Button_Activate.UseVisualStyleBackColor = False
        '
        'Button_Continue
        '
        Me.Button_Continue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Continue.BackColor = System.Drawing.Color.DimGray
        Me.Button_Continue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Continue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Button_Continue.ForeColor = System.Drawing.Color.White
        Me.Button_Continue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Continue.Location = New System.Drawing.Point(13, 222)
        Me.Button_Continue.Name = "Button_Continue"
        Me.Button_Continue.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Button_Continue.Size = New System.Drawing.Size(89, 32)
        Me.Button_Continue.TabIndex = 2
        Me.Button_Continue.Text = "Continue"
        Me.Button_Continue.UseVisualStyleBackColor = False
        '
        'Label_Title
        '
        Me.Label_Title.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label_Title.Location = New System.Drawing.Point(10, 129)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(508, 17)
        Me.Label_Title.TabIndex = 4
        Me.Label_Title.Text = "System DJ Britetix Pro Evaluation Version"
        Me.Label_Title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_Msg
        '
        Me.Label_Msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label_Msg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_Msg.Location = New System.Drawing.Point(10, 161)
        Me.Label_Msg.Name = "Label_Msg"
        Me.Label_Msg.Size = New System.Drawing.Size(508, 49)
        Me.Label_Msg.TabIndex = 7
        Me.Label_Msg.Text = "This is an Evaluation version. You can use Trial and Evaluation version to simula" & _
    "te DJ, or if  you did not buy the program. To buy, please goto www.dj-britetix.com" & _
    "."
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.Image = My.Resources.Resources.AppIcon
        Me.PictureBox_Logo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox_Logo.Location = New System.Drawing.Point(210, 12)
        Me.PictureBox_Logo.Name = "PictureBox_Logo"
        Me.PictureBox_Logo.Size = New System.Drawing.Size(106, 93)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_Logo.TabIndex = 18
        Me.PictureBox_Logo.TabStop = False
        '
        'FrmTrialReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(531, 268)
        Me.Controls.Add(Me.Button_Activate)
        Me.Controls.Add(Me.Label_Title)
        Me.Controls.Add(Me.Button_BuyNow)
        Me.Controls.Add(Me.Label_Msg)
        Me.Controls.Add(Me.PictureBox_Logo)
        Me.Controls.Add(Me.Button_Continue)
        Me.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTrialReminder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Message"
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_BuyNow As System.Windows.Forms.Button
    Friend WithEvents Button_Activate As System.Windows.Forms.Button
    Friend WithEvents Button_Continue As System.Windows.Forms.Button
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents Label_Msg As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
End Class
