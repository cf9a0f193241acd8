<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTag_AddPicture
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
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
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.ComboBox_PictureType = New System.Windows.Forms.ComboBox()
        Me.Label_Type = New System.Windows.Forms.Label()
        Me.TextBox_Description = New System.Windows.Forms.TextBox()
        Me.Label_Description = New System.Windows.Forms.Label()
        Me.Button_Browse = New System.Windows.Forms.Button()
        Me.Label_ImageFile = New System.Windows.Forms.Label()
        Me.Label_FilePath = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_Cancel.Location = New System.Drawing.Point(220, 148)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(83, 26)
        Me.Button_Cancel.TabIndex = 14
        Me.Button_Cancel.Text = "Annuler"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button_OK.Location = New System.Drawing.Point(133, 148)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(83, 26)
        Me.Button_OK.TabIndex = 13
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'ComboBox_PictureType
        '
        Me.ComboBox_PictureType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox_PictureType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_PictureType.FormattingEnabled = True
        Me.ComboBox_PictureType.Location = New System.Drawing.Point(13, 113)
        Me.ComboBox_PictureType.Name = "ComboBox_PictureType"
        Me.ComboBox_PictureType.Size = New System.Drawing.Size(289, 21)
        Me.ComboBox_PictureType.TabIndex = 11
        '
        'Label_Type
        '
        Me.Label_Type.AutoSize = True
        Me.Label_Type.Location = New System.Drawing.Point(10, 95)
        Me.Label_Type.Name = "Label_Type"
        Me.Label_Type.Size = New System.Drawing.Size(31, 13)
        Me.Label_Type.TabIndex = 16
        Me.Label_Type.Text = "Type"
        '
        'TextBox_Description
        '
        Me.TextBox_Description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Description.Location = New System.Drawing.Point(13, 71)
        Me.TextBox_Description.Name = "TextBox_Description"
        Me.TextBox_Description.Size = New System.Drawing.Size(289, 20)
        Me.TextBox_Description.TabIndex = 10
        '
        'Label_Description
        '
        Me.Label_Description.AutoSize = True
        Me.Label_Description.Location = New System.Drawing.Point(11, 53)
        Me.Label_Description.Name = "Label_Description"
        Me.Label_Description.Size = New System.Drawing.Size(60, 13)
        Me.Label_Description.TabIndex = 15
        Me.Label_Description.Text = "Description"
        '
        'Button_Browse
        '
        Me.Button_Browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Browse.Location = New System.Drawing.Point(272, 25)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(31, 24)
        Me.Button_Browse.TabIndex = 9
        Me.Button_Browse.Text = "..."
        Me.Button_Browse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_Browse.UseVisualStyleBackColor = True
        '
        'Label_ImageFile
        '
        Me.Label_ImageFile.AutoSize = True
        Me.Label_ImageFile.Location = New System.Drawing.Point(10, 8)
        Me.Label_ImageFile.Name = "Label_ImageFile"
        Me.Label_ImageFile.Size = New System.Drawing.Size(52, 13)
        Me.Label_ImageFile.TabIndex = 12
        Me.Label_ImageFile.Text = "Image file"
        '
        'Label_FilePath
        '
        Me.Label_FilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_FilePath.BackColor = System.Drawing.SystemColors.Window
        Me.Label_FilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_FilePath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label_FilePath.Location = New System.Drawing.Point(13, 26)
        Me.Label_FilePath.Name = "Label_FilePath"
        Me.Label_FilePath.Size = New System.Drawing.Size(260, 22)
        Me.Label_FilePath.TabIndex = 17
        Me.Label_FilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmTag_AddPicture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(313, 186)
        Me.Controls.Add(Me.Label_FilePath)
        Me.Controls.Add(Me.Label_Description)
        Me.Controls.Add(Me.TextBox_Description)
        Me.Controls.Add(Me.ComboBox_PictureType)
        Me.Controls.Add(Me.Label_Type)
        Me.Controls.Add(Me.Button_Browse)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Label_ImageFile)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTag_AddPicture"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ajouter une image"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Button_Cancel As System.Windows.Forms.Button
    Private WithEvents Button_OK As System.Windows.Forms.Button
    Private WithEvents ComboBox_PictureType As System.Windows.Forms.ComboBox
    Private WithEvents Label_Type As System.Windows.Forms.Label
    Private WithEvents TextBox_Description As System.Windows.Forms.TextBox
    Private WithEvents Label_Description As System.Windows.Forms.Label
    Private WithEvents Button_Browse As System.Windows.Forms.Button
    Private WithEvents Label_ImageFile As System.Windows.Forms.Label
    Friend WithEvents Label_FilePath As System.Windows.Forms.Label
End Class
