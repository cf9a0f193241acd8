''' <summary>
''' Holds the application's theme as public module-level colors and applies them to a tree of
''' WinForms controls. SkinColor_Update sets the root's background and then runs one pass per
''' control type, each time asking FindControlRecursive to collect every matching descendant into a
''' single shared list that is cleared between passes, and copies the matching module colors and
''' flat styles onto those controls. The fields are only read when SkinColor_Update runs, so
''' changing one restyles existing controls only after SkinColor_Update is called again for their
''' container. Any exception ends the remaining passes and is reported in a message box and the log.
''' </summary>
Module SkinColors
    'Skin Colors
    Public Color_Button As Color = Color.FromArgb(255, 80, 80, 80)
    Public Color_ButtonText As Color = Color.White
    Public Color_ButtonDisable As Color = Color.DarkGray
    Public Color_ButtonBorder As Color = Color.FromArgb(255, 75, 86, 112)
    Public Color_ButtonMouseOver As Color = Color.DodgerBlue
    Public Color_ButtonMouseDown As Color = Color.Gold
    Public Color_ButtonSelected As Color = Color.DodgerBlue
    Public Color_ButtonIcon As Color = Color.FromArgb(255, 0, 191, 243)
    Public Color_ButtonIconOriginal As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_ButtonIconMouseOver As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_ButtonIconSelected As Color = Color.FromArgb(255, 255, 255, 255)
    Public Button_BorderSize As Integer = 1
    Public Color_Button_Add As Color = Color.DodgerBlue
    Public Color_Button_Remove As Color = Color.Red
    ''' <summary>
    ''' Control.DefaultBackColor and DefaultForeColor come from the system colors at the moment the
    ''' module is initialized, unlike the fixed ARGB values around them.
    ''' </summary>
    Public Color_Button_Format As Color = Control.DefaultBackColor
    Public Color_Button_FormatText As Color = Control.DefaultForeColor
    Public Color_Button_FormatSelected As Color = Color.DodgerBlue
    Public Color_Button_EffectMouseOver As Color = Color.Red
    Public Color_Button_EffectSelected As Color = Color.Red


    Public Color_Form As Color = Color.FromArgb(255, 38, 38, 38)
    Public Color_TabPage As Color = Color.FromArgb(255, 77, 77, 77)
    Public Color_Group As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_Label As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_LinkLabel As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_CheckBox As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_RadioButton As Color = Color.FromArgb(255, 255, 255, 255)
    Public Color_MenuStrip As Color = Color.FromArgb(255, 30, 30, 30)
    Public Color_MenuStripText As Color = Color.FromArgb(255, 201, 201, 201)
    Public Color_FileList As Color = Color.FromArgb(255, 30, 30, 30)
    Public Color_FileListInfoBar As Color = Color.FromArgb(255, 37, 43, 56)
    Public Color_FlowLayoutPanel As Color = Color.FromArgb(255, 30, 30, 30)
    Public Color_TrainingArrow As Color = Color.Yellow
    Public Color_Slider_HighA As Color = Color.DodgerBlue
    Public Color_Slider_HighB As Color = Color.DodgerBlue
    Public Color_Slider_LowA As Color = Color.DodgerBlue
    Public Color_Slider_LowB As Color = Color.DodgerBlue

    Public Color_FileList_RowBackColor As Color = Color.FromArgb(255, 62, 70, 89)
    Public Color_FileList_RowBackColorHover As Color = Color.FromArgb(255, 71, 81, 103)
    Public Color_FileList_RowSelected As Color = Color.Yellow
    Public Color_FileList_RowTitleColor As Color = Color.White
    Public Color_FileList_RowTitleTextBox_ForeColor As Color = Color.Black
    Public Color_FileList_RowTitleTextBox_BackColor As Color = Color.White
    Public Color_FileList_RowInfo As Color = Color.Yellow
    Public Color_FileList_RowSubtitle_BackColor As Color = Color.White
    Public Color_FileList_RowSubtitle_ForeColor As Color = Color.Black
    Public Color_FileList_RowSubtitleTitle_ForeColor As Color = Color.White
    Public Color_FileList_RowAudio_BackColor As Color = Color.White
    Public Color_FileList_RowAudio_ForeColor As Color = Color.Black
    Public Color_FileList_RowAudioTitle_ForeColor As Color = Color.White
    ''' <summary>
    ''' Unlike its neighbours this is a Brush from Brushes, so it can be handed directly to Graphics
    ''' drawing calls rather than assigned to a control's color property.
    ''' </summary>
    Public Color_FileList_RowProgress_TextColor As Brush = Brushes.White
    Public Color_FileList_RowProgress_Current As Color = Color.White
    Public Color_FileList_RowProgress_Remain As Color = Color.Gray
    Public Color_FileList_RowEdit_BackColor As Color = Color.FromArgb(255, 45, 51, 68)
    ''' <summary>
    ''' Module field initializers run in declaration order and Color is a structure, so this takes a
    ''' copy of Color_ButtonText's value (White) once; later changes to Color_ButtonText do not
    ''' carry over.
    ''' </summary>
    Public Color_FileList_RowEdit_ForeColor As Color = Color_ButtonText
    Public Color_FileList_RowEdit_MouseOver As Color = Color.DodgerBlue

    ''' <summary>
    ''' Form can be any control; it and all of its descendants are restyled.
    ''' </summary>
    Public Sub SkinColor_Update(ByVal Form As Control)
        Try
            ' One list is reused by every pass, because FindControlRecursive appends to the list
            ' it is given rather than creating a new one.
            Dim Controls As New List(Of Control)
            Form.BackColor = Color_Form
            For Each Button As Button In FindControlRecursive(Controls, Form, GetType(Button))
                ' The check is made against the root control's name, not the button's, so under
                ' either excluded root every button keeps its own appearance.
                If Form.Name <> "ExcludedForm1" And Form.Name <> "ExcludedForm2" Then
                    Button.FlatStyle = FlatStyle.Flat
                    Button.FlatAppearance.MouseDownBackColor = Color_ButtonMouseDown
                    Button.FlatAppearance.BorderSize = Button_BorderSize
                    Button.FlatAppearance.MouseOverBackColor = Color_ButtonMouseOver
                    Button.ForeColor = Color_ButtonText
                    Button.FlatAppearance.BorderColor = Color_ButtonBorder
                    Button.BackColor = Color_Button
                End If
            Next
            ' Clearing is required: otherwise the buttons from the previous pass would still be in
            ' the list and casting them to MenuStrip in the next loop would throw, ending the
            ' update through the Catch block.
            Controls.Clear()
            For Each MenuStrip As MenuStrip In FindControlRecursive(Controls, Form, GetType(MenuStrip))
                MenuStrip.BackColor = Color_MenuStrip
                MenuStrip.ForeColor = Color_MenuStripText
            Next
            Controls.Clear()
            ' Exact-type matching means LinkLabels are not picked up here even though they derive
            ' from Label; they get their own pass below.
            For Each Panel As Label In FindControlRecursive(Controls, Form, GetType(Label))
                ' Under a root named "Edit Panel" label colors are left untouched.
                If Not (Form.Name = "Edit Panel") Then
                    Panel.ForeColor = Color_Label
                End If
            Next
            Controls.Clear()
            For Each Panel As LinkLabel In FindControlRecursive(Controls, Form, GetType(LinkLabel))
                Panel.LinkColor = Color_LinkLabel
            Next
            Controls.Clear()
            For Each Panel As TabPage In FindControlRecursive(Controls, Form, GetType(TabPage))
                Panel.BackColor = Color_TabPage
            Next
            Controls.Clear()
            For Each Panel As TabControl In FindControlRecursive(Controls, Form, GetType(TabControl))
                Panel.BackColor = Color_TabPage
            Next
            Controls.Clear()
            For Each Panel As CheckBox In FindControlRecursive(Controls, Form, GetType(CheckBox))
                Panel.ForeColor = Color_CheckBox
            Next
            Controls.Clear()
            For Each Panel As GroupBox In FindControlRecursive(Controls, Form, GetType(GroupBox))
                Panel.ForeColor = Color_Group
                Panel.FlatStyle = FlatStyle.Flat
            Next
            Controls.Clear()
            For Each Panel As RadioButton In FindControlRecursive(Controls, Form, GetType(RadioButton))
                Panel.ForeColor = Color_RadioButton
            Next
            Controls.Clear()
            For Each Panel As ComboBox In FindControlRecursive(Controls, Form, GetType(ComboBox))
                Panel.FlatStyle = FlatStyle.Flat
            Next
            Controls.Clear()
            For Each Panel As TextBox In FindControlRecursive(Controls, Form, GetType(TextBox))
            Next
            Controls.Clear()
            For Each Panel As FlowLayoutPanel In FindControlRecursive(Controls, Form, GetType(FlowLayoutPanel))
                Panel.BackColor = Color_FlowLayoutPanel
            Next
            Controls.Clear()
            ' This runs after the button pass, so under "Edit Panel" these three buttons on
            ' FrmMain end with the form background even if they were given Color_Button above.
            If (Form.Name = "Edit Panel") Then
                With FrmMain
                    .Button_CrossFade_Reset.BackColor = Color_Form
                    .Button_Pitch_Reset_PLAYER1.BackColor = Color_Form
                    .Button_Pitch_Reset_PLAYER2.BackColor = Color_Form
                End With
            End If
        Catch ex As Exception
            ' A failure in any pass skips every later pass, so controls of the remaining types
            ' keep their previous colors.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogsForm_Add(ex.Message & "Error contact the Developer")
        End Try
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first, adding parent before its children, and returns the same list it
    ''' was given so callers can iterate the result directly.
    ''' </summary>
    Public Function FindControlRecursive(ByVal list As List(Of Control), ByVal parent As Control, ByVal ctrlType As System.Type) As List(Of Control)
        Try
            ' A Nothing parent adds nothing; the list is returned unchanged.
            If parent Is Nothing Then Return list
            ' Type identity rather than TypeOf, so subclasses are not matched: searching for Label
            ' on a form with one Label and one LinkLabel yields one control.
            If parent.GetType Is ctrlType Then
                ' The root itself is included when its type matches, not only its descendants.
                list.Add(parent)
            End If
            For Each ctrl As Control In parent.Controls
                ' The return value is ignored because each recursive call adds to the same list
                ' object.
                FindControlRecursive(list, ctrl, ctrlType)
            Next
        Catch ex As Exception
            ' An exception is logged and whatever was collected before it is still returned, so a
            ' caller may receive a partial list.
            LogsForm_Add(ex.Message & "Error contact the Developer")
        End Try
        Return list
    End Function

End Module
