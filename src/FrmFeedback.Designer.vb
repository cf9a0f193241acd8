<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFeedback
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
    Me.components = New System.ComponentModel.Container()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.TextBox_Email = New System.Windows.Forms.TextBox()
    Me.TextBox_Dislike = New System.Windows.Forms.TextBox()
    Me.Label_Email = New System.Windows.Forms.Label()
    Me.Label_Like = New System.Windows.Forms.Label()
    Me.Label_Dislike = New System.Windows.Forms.Label()
    Me.TextBox_Like = New System.Windows.Forms.TextBox()
    Me.Label_Top = New System.Windows.Forms.Label()
    Me.Button_Send = New System.Windows.Forms.Button()
    Me.Timer_CheckEmpty = New System.Windows.Forms.Timer(Me.components)
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.Label_Like, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label_Dislike, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.TextBox_Like, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Label_Top, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Label_Email, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.TextBox_Email, 0, 6)
    Me.TableLayoutPanel1.Controls.Add(Me.TextBox_Dislike, 0, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.Button_Send, 0, 7)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(10)
    Me.TableLayoutPanel1.RowCount = 8
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(500, 340)
    Me.TableLayoutPanel1.TabIndex = 13
    '
    'TextBox_Email
    '
    Me.TextBox_Email.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TextBox_Email.Location = New System.Drawing.Point(13, 253)
    Me.TextBox_Email.MaxLength = 100
    Me.TextBox_Email.Name = "TextBox_Email"
    Me.TextBox_Email.Size = New System.Drawing.Size(474, 22)
    Me.TextBox_Email.TabIndex = 7
    '
    'TextBox_Dislike
    '
    Me.TextBox_Dislike.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TextBox_Dislike.Location = New System.Drawing.Point(13, 163)
    Me.TextBox_Dislike.MaxLength = 3000
    Me.TextBox_Dislike.Multiline = True
    Me.TextBox_Dislike.Name = "TextBox_Dislike"
    Me.TextBox_Dislike.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.TextBox_Dislike.Size = New System.Drawing.Size(474, 54)
    Me.TextBox_Dislike.TabIndex = 3
    '
    'Label_Email
    '
    Me.Label_Email.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label_Email.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label_Email.Location = New System.Drawing.Point(13, 220)
    Me.Label_Email.Name = "Label_Email"
    Me.Label_Email.Size = New System.Drawing.Size(474, 30)
    Me.Label_Email.TabIndex = 8
    Me.Label_Email.Text = "Email Address (Optional):"
    Me.Label_Email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label_Like
    '
    Me.Label_Like.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label_Like.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label_Like.Location = New System.Drawing.Point(13, 40)
    Me.Label_Like.Name = "Label_Like"
    Me.Label_Like.Size = New System.Drawing.Size(474, 30)
    Me.Label_Like.TabIndex = 2
    Me.Label_Like.Text = "Tell us what you liked:"
    Me.Label_Like.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label_Dislike
    '
    Me.Label_Dislike.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label_Dislike.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label_Dislike.Location = New System.Drawing.Point(13, 130)
    Me.Label_Dislike.Name = "Label_Dislike"
    Me.Label_Dislike.Size = New System.Drawing.Size(474, 30)
    Me.Label_Dislike.TabIndex = 4
    Me.Label_Dislike.Text = "Tell us what you didn't like or what went wrong:"
    Me.Label_Dislike.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TextBox_Like
    '
    Me.TextBox_Like.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TextBox_Like.Location = New System.Drawing.Point(13, 73)
    Me.TextBox_Like.MaxLength = 3000
    Me.TextBox_Like.Multiline = True
    Me.TextBox_Like.Name = "TextBox_Like"
    Me.TextBox_Like.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Me.TextBox_Like.Size = New System.Drawing.Size(474, 54)
    Me.TextBox_Like.TabIndex = 0
    '
    'Label_Top
    '
    Me.Label_Top.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Label_Top.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
    Me.Label_Top.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label_Top.Location = New System.Drawing.Point(13, 10)
    Me.Label_Top.Name = "Label_Top"
    Me.Label_Top.Size = New System.Drawing.Size(474, 30)
    Me.Label_Top.TabIndex = 1
    Me.Label_Top.Text = "We appreciate your feedback"
    Me.Label_Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button_Send
    '
    Me.Button_Send.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Button_Send.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Button_Send.Location = New System.Drawing.Point(380, 293)
    Me.Button_Send.Name = "Button_Send"
    Me.Button_Send.Size = New System.Drawing.Size(107, 32)
    Me.Button_Send.TabIndex = 6
    Me.Button_Send.Text = "Send"
    Me.Button_Send.UseVisualStyleBackColor = True
    '
    'Timer_CheckEmpty
    '
    '
    'FrmFeedback
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.ClientSize = New System.Drawing.Size(500, 340)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmFeedback"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Feedback"
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TextBox_Email As System.Windows.Forms.TextBox
  Friend WithEvents TextBox_Dislike As System.Windows.Forms.TextBox
  Friend WithEvents Label_Email As System.Windows.Forms.Label
  Friend WithEvents Label_Like As System.Windows.Forms.Label
  Friend WithEvents Label_Dislike As System.Windows.Forms.Label
  Friend WithEvents TextBox_Like As System.Windows.Forms.TextBox
  Friend WithEvents Label_Top As System.Windows.Forms.Label
  Friend WithEvents Button_Send As System.Windows.Forms.Button
  Friend WithEvents Timer_CheckEmpty As System.Windows.Forms.Timer
End Class
