Partial Class FrmTag
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne pas la modifier à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
      components = New System.ComponentModel.Container()
      TabControl1 = New TabControl()
      TabPage2 = New TabPage()
      TableLayoutPanel4 = New TableLayoutPanel()
      Label_AvailableTags = New Label()
      ComboBox_AvailableTags = New ComboBox()
      Label_Wait = New Label()
      FlowLayoutPanel_Tag = New FlowLayoutPanel()
      Panel_PicturesCovertArt = New Panel()
      PictureBox_CoverArt = New PictureBox()
      TableLayoutPanel1 = New TableLayoutPanel()
      Button_Picture_Previous = New Button()
      Button_Picture_Next = New Button()
      Label_DisplayedPicture = New Label()
      Button_Picture_Remove = New Button()
      Button_Picture_Extract = New Button()
      Button_Picture_Add = New Button()
      Label_PictureDesc = New Label()
      TabPage1 = New TabPage()
      ListView_Info = New ListView()
      ContextMenuCopy = New ContextMenuStrip(components)
      CopyMenuItem = New ToolStripMenuItem()
      CopyAllMenuItem = New ToolStripMenuItem()
      Panel_Comments = New Panel()
      TableLayoutPanel3 = New TableLayoutPanel()
      Label_DisplayedComment = New Label()
      TableLayoutPanel2 = New TableLayoutPanel()
      Panel1 = New Panel()
      TextBox_Comment = New TextBox()
      Button_Comment_Previous = New Button()
      Button_Comment_Next = New Button()
      Button_Comment_Add = New Button()
      Button_Comment_Edit = New Button()
      Button_Comment_Remove = New Button()
      Label_Comments = New Label()
      TextBox_CommentDescription = New TextBox()
      Label_Description = New Label()
      Button_Save = New Button()
      ComboBox_Genre = New ComboBox()
      Button_RemoveTag = New Button()
      Panel3 = New Panel()
      Button_Previous_File = New Button()
      Button_Next_File = New Button()
      Panel4 = New Panel()
      Button_Close = New Button()
      TabControl1.SuspendLayout()
      TabPage2.SuspendLayout()
      TableLayoutPanel4.SuspendLayout()
      Panel_PicturesCovertArt.SuspendLayout()
      TableLayoutPanel1.SuspendLayout()
      TabPage1.SuspendLayout()
      ContextMenuCopy.SuspendLayout()
      Panel_Comments.SuspendLayout()
      TableLayoutPanel3.SuspendLayout()
      TableLayoutPanel2.SuspendLayout()
      Panel1.SuspendLayout()
      Panel3.SuspendLayout()
      CType(PictureBox_CoverArt, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      ' 
      ' TabControl1
      ' 
      TabControl1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
      TabControl1.Controls.Add(TabPage2)
      TabControl1.Controls.Add(TabPage1)
      TabControl1.ItemSize = New Size(100, 27)
      TabControl1.Location = New Point(9, 9)
      TabControl1.Name = "TabControl1"
      TabControl1.Padding = New Point(5, 3)
      TabControl1.SelectedIndex = 0
      TabControl1.SizeMode = TabSizeMode.Fixed
      TabControl1.Size = New Size(705, 417)
      TabControl1.TabIndex = 0
      ' 
      ' TabPage2
      ' 
      TabPage2.Controls.Add(TableLayoutPanel4)
      TabPage2.Controls.Add(Label_Wait)
      TabPage2.Controls.Add(FlowLayoutPanel_Tag)
      TabPage2.Controls.Add(Panel_PicturesCovertArt)
      TabPage2.Location = New Point(4, 31)
      TabPage2.Name = "TabPage2"
      TabPage2.Size = New Size(697, 382)
      TabPage2.TabIndex = 1
      TabPage2.Text = "Tags"
      TabPage2.UseVisualStyleBackColor = True
      ' 
      ' TableLayoutPanel4
      ' 
      TableLayoutPanel4.ColumnCount = 2
      TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
      TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
      TableLayoutPanel4.Controls.Add(Label_AvailableTags, 0, 0)
      TableLayoutPanel4.Controls.Add(ComboBox_AvailableTags, 1, 0)
      TableLayoutPanel4.Location = New Point(-1, 12)
      TableLayoutPanel4.Name = "TableLayoutPanel4"
      TableLayoutPanel4.RowCount = 1
      TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
      TableLayoutPanel4.Size = New Size(418, 24)
      TableLayoutPanel4.TabIndex = 52
      ' 
      ' Label_AvailableTags
      ' 
      Label_AvailableTags.Dock = DockStyle.Fill
      Label_AvailableTags.Location = New Point(3, 0)
      Label_AvailableTags.Name = "Label_AvailableTags"
      Label_AvailableTags.Size = New Size(203, 24)
      Label_AvailableTags.TabIndex = 51
      Label_AvailableTags.Text = ""
      Label_AvailableTags.TextAlign = ContentAlignment.MiddleRight
      ' 
      ' ComboBox_AvailableTags
      ' 
      ComboBox_AvailableTags.Dock = DockStyle.Fill
      ComboBox_AvailableTags.DropDownStyle = ComboBoxStyle.DropDownList
      ComboBox_AvailableTags.FormattingEnabled = True
      ComboBox_AvailableTags.Location = New Point(212, 3)
      ComboBox_AvailableTags.Name = "ComboBox_AvailableTags"
      ComboBox_AvailableTags.Size = New Size(203, 21)
      ComboBox_AvailableTags.TabIndex = 6
      ' 
      ' Label_Wait
      ' 
      Label_Wait.AutoSize = True
      Label_Wait.Font = New Font("Microsoft Sans Serif", 9.75F)
      Label_Wait.Location = New Point(303, 214)
      Label_Wait.Name = "Label_Wait"
      Label_Wait.Size = New Size(81, 17)
      Label_Wait.TabIndex = 50
      Label_Wait.Text = "Please Wait"
      Label_Wait.Visible = False
      ' 
      ' FlowLayoutPanel_Tag
      ' 
      FlowLayoutPanel_Tag.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
      FlowLayoutPanel_Tag.AutoScroll = True
      FlowLayoutPanel_Tag.FlowDirection = FlowDirection.TopDown
      FlowLayoutPanel_Tag.WrapContents = False
      FlowLayoutPanel_Tag.Location = New Point(0, 44)
      FlowLayoutPanel_Tag.Name = "FlowLayoutPanel_Tag"
      FlowLayoutPanel_Tag.Size = New Size(487, 342)
      FlowLayoutPanel_Tag.TabIndex = 35
      ' 
      ' Panel_PicturesCovertArt
      ' 
      Panel_PicturesCovertArt.Controls.Add(PictureBox_CoverArt)
      Panel_PicturesCovertArt.Controls.Add(TableLayoutPanel1)
      Panel_PicturesCovertArt.Controls.Add(Button_Picture_Remove)
      Panel_PicturesCovertArt.Controls.Add(Button_Picture_Extract)
      Panel_PicturesCovertArt.Controls.Add(Button_Picture_Add)
      Panel_PicturesCovertArt.Controls.Add(Label_PictureDesc)
      Panel_PicturesCovertArt.Dock = DockStyle.Right
      Panel_PicturesCovertArt.Location = New Point(486, 0)
      Panel_PicturesCovertArt.Name = "Panel_PicturesCovertArt"
      Panel_PicturesCovertArt.Size = New Size(211, 382)
      Panel_PicturesCovertArt.TabIndex = 49
      Panel_PicturesCovertArt.Visible = False
      ' 
      ' PictureBox_CoverArt
      ' 
      PictureBox_CoverArt.BackgroundImage = My.Resources.Resources.transparent_background
      PictureBox_CoverArt.BorderStyle = BorderStyle.FixedSingle
      PictureBox_CoverArt.ImeMode = ImeMode.NoControl
      PictureBox_CoverArt.Location = New Point(30, 44)
      PictureBox_CoverArt.Name = "PictureBox_CoverArt"
      PictureBox_CoverArt.Size = New Size(150, 150)
      PictureBox_CoverArt.SizeMode = PictureBoxSizeMode.Zoom
      PictureBox_CoverArt.TabIndex = 8
      PictureBox_CoverArt.TabStop = False
      ' 
      ' TableLayoutPanel1
      ' 
      TableLayoutPanel1.ColumnCount = 3
      TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 30F))
      TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40F))
      TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 30F))
      TableLayoutPanel1.Controls.Add(Button_Picture_Previous, 0, 0)
      TableLayoutPanel1.Controls.Add(Button_Picture_Next, 2, 0)
      TableLayoutPanel1.Controls.Add(Label_DisplayedPicture, 1, 0)
      TableLayoutPanel1.Location = New Point(55, 9)
      TableLayoutPanel1.Name = "TableLayoutPanel1"
      TableLayoutPanel1.RowCount = 1
      TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
      TableLayoutPanel1.Size = New Size(101, 31)
      TableLayoutPanel1.TabIndex = 54
      ' 
      ' Button_Picture_Previous
      ' 
      Button_Picture_Previous.Dock = DockStyle.Fill
      Button_Picture_Previous.Image = My.Resources.Resources.comment_back
      Button_Picture_Previous.ImeMode = ImeMode.NoControl
      Button_Picture_Previous.Location = New Point(3, 3)
      Button_Picture_Previous.Name = "Button_Picture_Previous"
      Button_Picture_Previous.Size = New Size(24, 25)
      Button_Picture_Previous.TabIndex = 24
      Button_Picture_Previous.UseVisualStyleBackColor = True
      ' 
      ' Button_Picture_Next
      ' 
      Button_Picture_Next.Dock = DockStyle.Fill
      Button_Picture_Next.Image = My.Resources.Resources.comment_next
      Button_Picture_Next.ImeMode = ImeMode.NoControl
      Button_Picture_Next.Location = New Point(73, 3)
      Button_Picture_Next.Name = "Button_Picture_Next"
      Button_Picture_Next.Size = New Size(25, 25)
      Button_Picture_Next.TabIndex = 25
      Button_Picture_Next.UseVisualStyleBackColor = True
      ' 
      ' Label_DisplayedPicture
      ' 
      Label_DisplayedPicture.BorderStyle = BorderStyle.FixedSingle
      Label_DisplayedPicture.Dock = DockStyle.Fill
      Label_DisplayedPicture.ImeMode = ImeMode.NoControl
      Label_DisplayedPicture.Location = New Point(33, 0)
      Label_DisplayedPicture.Name = "Label_DisplayedPicture"
      Label_DisplayedPicture.Size = New Size(34, 31)
      Label_DisplayedPicture.TabIndex = 7
      Label_DisplayedPicture.Text = "X of Y"
      Label_DisplayedPicture.TextAlign = ContentAlignment.MiddleCenter
      ' 
      ' Button_Picture_Remove
      ' 
      Button_Picture_Remove.BackgroundImageLayout = ImageLayout.Center
      Button_Picture_Remove.Font = New Font("Microsoft Sans Serif", 8.25F)
      Button_Picture_Remove.Image = My.Resources.Resources.comment_remove
      Button_Picture_Remove.ImeMode = ImeMode.NoControl
      Button_Picture_Remove.Location = New Point(90, 202)
      Button_Picture_Remove.Name = "Button_Picture_Remove"
      Button_Picture_Remove.Size = New Size(32, 26)
      Button_Picture_Remove.TabIndex = 23
      Button_Picture_Remove.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Picture_Remove.UseVisualStyleBackColor = True
      ' 
      ' Button_Picture_Extract
      ' 
      Button_Picture_Extract.BackgroundImageLayout = ImageLayout.Center
      Button_Picture_Extract.Font = New Font("Microsoft Sans Serif", 8.25F)
      Button_Picture_Extract.Image = My.Resources.Resources.tag_cover_extract
      Button_Picture_Extract.ImeMode = ImeMode.NoControl
      Button_Picture_Extract.Location = New Point(124, 202)
      Button_Picture_Extract.Name = "Button_Picture_Extract"
      Button_Picture_Extract.Size = New Size(32, 26)
      Button_Picture_Extract.TabIndex = 22
      Button_Picture_Extract.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Picture_Extract.UseVisualStyleBackColor = True
      ' 
      ' Button_Picture_Add
      ' 
      Button_Picture_Add.BackgroundImageLayout = ImageLayout.Center
      Button_Picture_Add.Font = New Font("Microsoft Sans Serif", 8.25F)
      Button_Picture_Add.Image = My.Resources.Resources.comment_add
      Button_Picture_Add.ImeMode = ImeMode.NoControl
      Button_Picture_Add.Location = New Point(56, 202)
      Button_Picture_Add.Name = "Button_Picture_Add"
      Button_Picture_Add.Size = New Size(32, 26)
      Button_Picture_Add.TabIndex = 21
      Button_Picture_Add.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Picture_Add.UseVisualStyleBackColor = True
      ' 
      ' Label_PictureDesc
      ' 
      Label_PictureDesc.Font = New Font("Microsoft Sans Serif", 8.25F)
      Label_PictureDesc.ImeMode = ImeMode.NoControl
      Label_PictureDesc.Location = New Point(20, 239)
      Label_PictureDesc.Name = "Label_PictureDesc"
      Label_PictureDesc.Size = New Size(185, 122)
      Label_PictureDesc.TabIndex = 21
      ' 
      ' TabPage1
      ' 
      TabPage1.AutoScroll = True
      TabPage1.Controls.Add(ListView_Info)
      TabPage1.Location = New Point(4, 31)
      TabPage1.Name = "TabPage1"
      TabPage1.Padding = New Padding(3)
      TabPage1.Size = New Size(697, 382)
      TabPage1.TabIndex = 0
      TabPage1.Text = "Info"
      TabPage1.UseVisualStyleBackColor = True
      ' 
      ' ListView_Info
      ' 
      ListView_Info.ContextMenuStrip = ContextMenuCopy
      ListView_Info.Dock = DockStyle.Fill
      ListView_Info.Font = New Font("Arial", 9F)
      ListView_Info.HideSelection = False
      ListView_Info.Location = New Point(3, 3)
      ListView_Info.Name = "ListView_Info"
      ListView_Info.Size = New Size(691, 376)
      ListView_Info.TabIndex = 20
      ListView_Info.UseCompatibleStateImageBehavior = False
      ' 
      ' ContextMenuCopy
      ' 
      ContextMenuCopy.Items.AddRange(New ToolStripItem() {CopyMenuItem, CopyAllMenuItem})
      ContextMenuCopy.Name = "ContextMenuStrip1"
      ContextMenuCopy.Size = New Size(120, 48)
      ' 
      ' CopyMenuItem
      ' 
      CopyMenuItem.Name = "CopyMenuItem"
      CopyMenuItem.Size = New Size(119, 22)
      CopyMenuItem.Text = "Copy"
      ' 
      ' CopyAllMenuItem
      ' 
      CopyAllMenuItem.Name = "CopyAllMenuItem"
      CopyAllMenuItem.Size = New Size(119, 22)
      CopyAllMenuItem.Text = "Copy all"
      ' 
      ' Panel_Comments
      ' 
      Panel_Comments.Controls.Add(TableLayoutPanel3)
      Panel_Comments.Controls.Add(TableLayoutPanel2)
      Panel_Comments.Controls.Add(TextBox_CommentDescription)
      Panel_Comments.Controls.Add(Label_Description)
      Panel_Comments.Location = New Point(742, 252)
      Panel_Comments.Name = "Panel_Comments"
      Panel_Comments.Padding = New Padding(50, 0, 0, 0)
      Panel_Comments.Size = New Size(448, 170)
      Panel_Comments.TabIndex = 36
      Panel_Comments.Visible = False
      ' 
      ' TableLayoutPanel3
      ' 
      TableLayoutPanel3.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
      TableLayoutPanel3.ColumnCount = 3
      TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 30F))
      TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 40F))
      TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 30F))
      TableLayoutPanel3.Controls.Add(Button_Comment_Previous, 0, 0)
      TableLayoutPanel3.Controls.Add(Button_Comment_Next, 2, 0)
      TableLayoutPanel3.Controls.Add(Label_DisplayedComment, 1, 0)
      TableLayoutPanel3.Location = New Point(338, 15)
      TableLayoutPanel3.Name = "TableLayoutPanel3"
      TableLayoutPanel3.RowCount = 1
      TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
      TableLayoutPanel3.Size = New Size(101, 31)
      TableLayoutPanel3.TabIndex = 54
      ' 
      ' Button_Comment_Previous
      ' 
      Button_Comment_Previous.Dock = DockStyle.Fill
      Button_Comment_Previous.Image = My.Resources.Resources.comment_back
      Button_Comment_Previous.ImeMode = ImeMode.NoControl
      Button_Comment_Previous.Location = New Point(3, 3)
      Button_Comment_Previous.Name = "Button_Comment_Previous"
      Button_Comment_Previous.Size = New Size(24, 25)
      Button_Comment_Previous.TabIndex = 15
      Button_Comment_Previous.UseVisualStyleBackColor = True
      ' 
      ' Button_Comment_Next
      ' 
      Button_Comment_Next.Dock = DockStyle.Fill
      Button_Comment_Next.Image = My.Resources.Resources.comment_next
      Button_Comment_Next.ImeMode = ImeMode.NoControl
      Button_Comment_Next.Location = New Point(73, 3)
      Button_Comment_Next.Name = "Button_Comment_Next"
      Button_Comment_Next.Size = New Size(25, 25)
      Button_Comment_Next.TabIndex = 16
      Button_Comment_Next.UseVisualStyleBackColor = True
      ' 
      ' Label_DisplayedComment
      ' 
      Label_DisplayedComment.BorderStyle = BorderStyle.FixedSingle
      Label_DisplayedComment.Dock = DockStyle.Fill
      Label_DisplayedComment.ImeMode = ImeMode.NoControl
      Label_DisplayedComment.Location = New Point(33, 0)
      Label_DisplayedComment.Name = "Label_DisplayedComment"
      Label_DisplayedComment.Size = New Size(34, 31)
      Label_DisplayedComment.TabIndex = 14
      Label_DisplayedComment.Text = "X of Y"
      Label_DisplayedComment.TextAlign = ContentAlignment.MiddleCenter
      ' 
      ' TableLayoutPanel2
      ' 
      TableLayoutPanel2.ColumnCount = 1
      TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
      TableLayoutPanel2.Controls.Add(TextBox_Comment, 0, 1)
      TableLayoutPanel2.Controls.Add(Label_Comments, 0, 0)
      TableLayoutPanel2.Controls.Add(Panel1, 0, 2)
      TableLayoutPanel2.Dock = DockStyle.Bottom
      TableLayoutPanel2.Location = New Point(50, 49)
      TableLayoutPanel2.Name = "TableLayoutPanel2"
      TableLayoutPanel2.RowCount = 3
      TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 15.07936F))
      TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 84.92063F))
      TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 33F))
      TableLayoutPanel2.Size = New Size(398, 121)
      TableLayoutPanel2.TabIndex = 54
      ' 
      ' TextBox_Comment
      ' 
      TextBox_Comment.Dock = DockStyle.Fill
      TextBox_Comment.Location = New Point(3, 16)
      TextBox_Comment.Multiline = True
      TextBox_Comment.Name = "TextBox_Comment"
      TextBox_Comment.ReadOnly = True
      TextBox_Comment.ScrollBars = ScrollBars.Both
      TextBox_Comment.Size = New Size(392, 68)
      TextBox_Comment.TabIndex = 20
      ' 
      ' Label_Comments
      ' 
      Label_Comments.Dock = DockStyle.Fill
      Label_Comments.ImeMode = ImeMode.NoControl
      Label_Comments.Location = New Point(3, 0)
      Label_Comments.Name = "Label_Comments"
      Label_Comments.Size = New Size(392, 13)
      Label_Comments.TabIndex = 24
      Label_Comments.Text = "Comments :"
      Label_Comments.TextAlign = ContentAlignment.MiddleLeft
      ' 
      ' Panel1
      ' 
      Panel1.Controls.Add(Button_Comment_Add)
      Panel1.Controls.Add(Button_Comment_Edit)
      Panel1.Controls.Add(Button_Comment_Remove)
      Panel1.Dock = DockStyle.Fill
      Panel1.Location = New Point(3, 90)
      Panel1.Name = "Panel1"
      Panel1.Padding = New Padding(1)
      Panel1.Size = New Size(392, 28)
      Panel1.TabIndex = 30
      ' 
      ' Button_Comment_Add
      ' 
      Button_Comment_Add.AutoSize = True
      Button_Comment_Add.AutoSizeMode = AutoSizeMode.GrowAndShrink
      Button_Comment_Add.Dock = DockStyle.Right
      Button_Comment_Add.Font = New Font("Arial", 8.25F)
      Button_Comment_Add.Image = My.Resources.Resources.comment_add
      Button_Comment_Add.ImeMode = ImeMode.NoControl
      Button_Comment_Add.Location = New Point(-606, 1)
      Button_Comment_Add.MinimumSize = New Size(71, 25)
      Button_Comment_Add.Name = "Button_Comment_Add"
      Button_Comment_Add.Size = New Size(341, 26)
      Button_Comment_Add.TabIndex = 17
      Button_Comment_Add.Text = "Add"
      Button_Comment_Add.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Comment_Add.UseVisualStyleBackColor = True
      ' 
      ' Button_Comment_Edit
      ' 
      Button_Comment_Edit.AutoSize = True
      Button_Comment_Edit.AutoSizeMode = AutoSizeMode.GrowAndShrink
      Button_Comment_Edit.Dock = DockStyle.Right
      Button_Comment_Edit.Font = New Font("Microsoft Sans Serif", 8.25F)
      Button_Comment_Edit.Image = My.Resources.Resources.comment_edit
      Button_Comment_Edit.ImeMode = ImeMode.NoControl
      Button_Comment_Edit.Location = New Point(-265, 1)
      Button_Comment_Edit.MinimumSize = New Size(71, 25)
      Button_Comment_Edit.Name = "Button_Comment_Edit"
      Button_Comment_Edit.Size = New Size(296, 26)
      Button_Comment_Edit.TabIndex = 18
      Button_Comment_Edit.Text = "Edit"
      Button_Comment_Edit.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Comment_Edit.UseVisualStyleBackColor = True
      ' 
      ' Button_Comment_Remove
      ' 
      Button_Comment_Remove.AutoSize = True
      Button_Comment_Remove.AutoSizeMode = AutoSizeMode.GrowAndShrink
      Button_Comment_Remove.Dock = DockStyle.Right
      Button_Comment_Remove.Font = New Font("Microsoft Sans Serif", 8.25F)
      Button_Comment_Remove.Image = My.Resources.Resources.comment_remove
      Button_Comment_Remove.ImeMode = ImeMode.NoControl
      Button_Comment_Remove.Location = New Point(31, 1)
      Button_Comment_Remove.MinimumSize = New Size(71, 25)
      Button_Comment_Remove.Name = "Button_Comment_Remove"
      Button_Comment_Remove.Size = New Size(360, 26)
      Button_Comment_Remove.TabIndex = 19
      Button_Comment_Remove.Text = ""
      Button_Comment_Remove.TextImageRelation = TextImageRelation.ImageBeforeText
      Button_Comment_Remove.UseVisualStyleBackColor = True
      ' 
      ' TextBox_CommentDescription
      ' 
      TextBox_CommentDescription.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
      TextBox_CommentDescription.Location = New Point(53, 19)
      TextBox_CommentDescription.Name = "TextBox_CommentDescription"
      TextBox_CommentDescription.ReadOnly = True
      TextBox_CommentDescription.Size = New Size(279, 20)
      TextBox_CommentDescription.TabIndex = 29
      ' 
      ' Label_Description
      ' 
      Label_Description.AutoSize = True
      Label_Description.ImeMode = ImeMode.NoControl
      Label_Description.Location = New Point(53, 2)
      Label_Description.Name = "Label_Description"
      Label_Description.Size = New Size(60, 13)
      Label_Description.TabIndex = 27
      Label_Description.Text = "Description"
      ' 
      ' Button_Save
      ' 
      Button_Save.AutoSize = True
      Button_Save.AutoSizeMode = AutoSizeMode.GrowAndShrink
      Button_Save.Dock = DockStyle.Right
      Button_Save.ImeMode = ImeMode.NoControl
      Button_Save.Location = New Point(514, 0)
      Button_Save.MinimumSize = New Size(93, 28)
      Button_Save.Name = "Button_Save"
      Button_Save.Size = New Size(93, 28)
      Button_Save.TabIndex = 49
      Button_Save.Text = "&Save"
      Button_Save.UseVisualStyleBackColor = True
      ' 
      ' ComboBox_Genre
      ' 
      ComboBox_Genre.FormattingEnabled = True
      ComboBox_Genre.Location = New Point(764, 433)
      ComboBox_Genre.Name = "ComboBox_Genre"
      ComboBox_Genre.Size = New Size(77, 21)
      ComboBox_Genre.TabIndex = 26
      ' 
      ' Button_RemoveTag
      ' 
      Button_RemoveTag.AutoSize = True
      Button_RemoveTag.AutoSizeMode = AutoSizeMode.GrowAndShrink
      Button_RemoveTag.Dock = DockStyle.Left
      Button_RemoveTag.ImeMode = ImeMode.NoControl
      Button_RemoveTag.Location = New Point(0, 0)
      Button_RemoveTag.MinimumSize = New Size(93, 28)
      Button_RemoveTag.Name = "Button_RemoveTag"
      Button_RemoveTag.Size = New Size(93, 28)
      Button_RemoveTag.TabIndex = 50
      Button_RemoveTag.Text = ""
      Button_RemoveTag.UseVisualStyleBackColor = True
      ' 
      ' Panel3
      ' 
      Panel3.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
      Panel3.Controls.Add(Button_RemoveTag)
      Panel3.Controls.Add(Button_Previous_File)
      Panel3.Controls.Add(Button_Next_File)
      Panel3.Controls.Add(Button_Save)
      Panel3.Controls.Add(Panel4)
      Panel3.Controls.Add(Button_Close)
      Panel3.Location = New Point(9, 434)
      Panel3.Name = "Panel3"
      Panel3.Size = New Size(704, 28)
      Panel3.TabIndex = 53
      ' 
      ' Button_Previous_File
      ' 
      Button_Previous_File.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
      Button_Previous_File.Enabled = False
      Button_Previous_File.Image = My.Resources.Resources.tag_previous_file
      Button_Previous_File.ImeMode = ImeMode.NoControl
      Button_Previous_File.Location = New Point(374, 0)
      Button_Previous_File.Name = "Button_Previous_File"
      Button_Previous_File.Size = New Size(38, 28)
      Button_Previous_File.TabIndex = 52
      Button_Previous_File.UseVisualStyleBackColor = True
      ' 
      ' Button_Next_File
      ' 
      Button_Next_File.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
      Button_Next_File.Enabled = False
      Button_Next_File.Image = My.Resources.Resources.tag_next_file
      Button_Next_File.ImeMode = ImeMode.NoControl
      Button_Next_File.Location = New Point(415, 0)
      Button_Next_File.Name = "Button_Next_File"
      Button_Next_File.Size = New Size(38, 28)
      Button_Next_File.TabIndex = 51
      Button_Next_File.UseVisualStyleBackColor = True
      ' 
      ' Panel4
      ' 
      Panel4.Dock = DockStyle.Right
      Panel4.Location = New Point(607, 0)
      Panel4.Name = "Panel4"
      Panel4.Size = New Size(4, 28)
      Panel4.TabIndex = 53
      ' 
      ' Button_Close
      ' 
      Button_Close.Dock = DockStyle.Right
      Button_Close.ImeMode = ImeMode.NoControl
      Button_Close.Location = New Point(611, 0)
      Button_Close.Name = "Button_Close"
      Button_Close.Size = New Size(93, 28)
      Button_Close.TabIndex = 1
      Button_Close.Text = "&Close"
      Button_Close.UseVisualStyleBackColor = True
      ' 
      ' FrmTag
      ' 
      AutoScaleDimensions = New SizeF(96F, 96F)
      AutoScaleMode = AutoScaleMode.Dpi
      ClientSize = New Size(721, 473)
      Controls.Add(Panel3)
      Controls.Add(ComboBox_Genre)
      Controls.Add(Panel_Comments)
      Controls.Add(TabControl1)
      Font = New Font("Arial", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
      FormBorderStyle = FormBorderStyle.FixedSingle
      KeyPreview = True
      MaximizeBox = False
      MinimizeBox = False
      MinimumSize = New Size(397, 512)
      Name = "FrmTag"
      ShowIcon = False
      ShowInTaskbar = False
      StartPosition = FormStartPosition.CenterParent
      Text = "Tags"
      TabControl1.ResumeLayout(False)
      TabPage2.ResumeLayout(False)
      TabPage2.PerformLayout()
      TableLayoutPanel4.ResumeLayout(False)
      Panel_PicturesCovertArt.ResumeLayout(False)
      TableLayoutPanel1.ResumeLayout(False)
      TabPage1.ResumeLayout(False)
      ContextMenuCopy.ResumeLayout(False)
      Panel_Comments.ResumeLayout(False)
      Panel_Comments.PerformLayout()
      TableLayoutPanel3.ResumeLayout(False)
      TableLayoutPanel2.ResumeLayout(False)
      TableLayoutPanel2.PerformLayout()
      Panel1.ResumeLayout(False)
      Panel1.PerformLayout()
      Panel3.ResumeLayout(False)
      Panel3.PerformLayout()
      CType(PictureBox_CoverArt, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

  End Class
