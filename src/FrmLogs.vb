''' <summary>
''' Lets the user edit the shared SkinColors palette through fifteen swatch buttons, each button's
''' BackColor holding one palette entry. On load, LoadSkin copies the palette into the buttons and
''' writes a text listing of it. When the user confirms a color on any swatch, UpdateSkin copies
''' every button color back into SkinColors, rebuilds the same listing and calls SkinColor_Update
''' with FrmMain. The button-to-entry mapping must stay identical in LoadSkin and UpdateSkin. Two
''' other buttons set a trial value on FrmMain and clear the error message box.
''' </summary>
Public Class FrmLogs
    ''' <summary>
    ''' Set Color for each button on the skin tab
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click, Button14.Click, Button13.Click, Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button1.Click
        Dim dlg As New ColorDialog
        ' sender is typed Object, so BackColor is read and written late-bound. The picker opens on
        ' the swatch's current color, so confirming without a change rewrites the same value.
        dlg.Color = sender.BackColor
        dlg.FullOpen = True

        ' Cancelling leaves the swatch and the palette untouched, and UpdateSkin is not called.
        If dlg.ShowDialog() = DialogResult.OK Then
            sender.BackColor = dlg.Color
            ' UpdateSkin reads all fifteen swatches, not only the clicked one, so each swatch must
            ' already hold its palette value.
            UpdateSkin()
        End If
    End Sub

    Private Sub FrmLogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The buttons are filled from the palette before any click. Without this, the first
        ' UpdateSkin would copy the untouched buttons' designer colors into SkinColors.
        Call LoadSkin()
    End Sub

    ''' <summary>
    ''' Update skin gui
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateSkin()
        'Update Skin
        SkinColors.Color_Button = Button1.BackColor
        SkinColors.Color_ButtonText = Button2.BackColor
        SkinColors.Color_ButtonDisable = Button3.BackColor
        SkinColors.Color_ButtonBorder = Button4.BackColor
        SkinColors.Color_ButtonMouseOver = Button5.BackColor
        SkinColors.Color_ButtonMouseDown = Button6.BackColor
        SkinColors.Color_ButtonSelected = Button7.BackColor
        SkinColors.Color_Form = Button8.BackColor
        SkinColors.Color_MenuStrip = Button9.BackColor
        SkinColors.Color_MenuStripText = Button10.BackColor
        SkinColors.Color_FileList = Button11.BackColor
        SkinColors.Color_FileListInfoBar = Button12.BackColor
        SkinColors.Color_FileList_RowBackColor = Button13.BackColor
        SkinColors.Color_FileList_RowBackColorHover = Button14.BackColor

        Dim bc As New List(Of Control)

        For Each b As Button In SkinColors.FindControlRecursive(bc, FrmMain, GetType(Button))
        Next
        bc.Clear()
        SkinColors.Color_ButtonIcon = Button15.BackColor

        'Save Skin to text box
        TextBox_Skin.Text = ""
        ' Each line is the button caption, five spaces, then Color.ToString. The entries are
        ' written in button order, 1 to 15.
        TextBox_Skin.AppendText(Button1.Text & Space(5) & Button1.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button2.Text & Space(5) & Button2.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button3.Text & Space(5) & Button3.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button4.Text & Space(5) & Button4.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button5.Text & Space(5) & Button5.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button6.Text & Space(5) & Button6.BackColor.ToString & vbCrLf) 'Color_ButtonMouseDown
        TextBox_Skin.AppendText(Button7.Text & Space(5) & Button7.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button8.Text & Space(5) & Button8.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button9.Text & Space(5) & Button9.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button10.Text & Space(5) & Button10.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button11.Text & Space(5) & Button11.BackColor.ToString & vbCrLf) 'Color_FileList
        TextBox_Skin.AppendText(Button12.Text & Space(5) & Button12.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button13.Text & Space(5) & Button13.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button14.Text & Space(5) & Button14.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button15.Text & Space(5) & Button15.BackColor.ToString & vbCrLf)
        ' These replaces turn Color.ToString output into a compact form. "Color [A=255, R=10,
        ' G=20, B=30]" becomes "255,10,20,30", and a named color such as "Color [Red]" becomes
        ' "Red". "Color [" is stripped first, and "A=" is stripped before the ", R=" style
        ' separators become plain commas.
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "Color [", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "]", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "A=", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", R=", ",")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", G=", ",")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", B=", ",")

        ' Runs after every SkinColors entry, including Color_ButtonIcon, has been assigned, so
        ' SkinColor_Update receives the complete palette.
        SkinColors.SkinColor_Update(FrmMain)
    End Sub

    ''' <summary>
    ''' Load in skin colors
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSkin()
        ' This mapping is the exact inverse of the assignments in UpdateSkin. Changing one side
        ' without the other would move colors between entries on the next edit.
        Button1.BackColor = SkinColors.Color_Button
        Button2.BackColor = SkinColors.Color_ButtonText
        Button3.BackColor = SkinColors.Color_ButtonDisable
        Button4.BackColor = SkinColors.Color_ButtonBorder
        Button5.BackColor = SkinColors.Color_ButtonMouseOver
        Button6.BackColor = SkinColors.Color_ButtonMouseDown
        Button7.BackColor = SkinColors.Color_ButtonSelected
        Button8.BackColor = SkinColors.Color_Form
        Button9.BackColor = SkinColors.Color_MenuStrip
        Button10.BackColor = SkinColors.Color_MenuStripText
        Button11.BackColor = SkinColors.Color_FileList
        Button12.BackColor = SkinColors.Color_FileListInfoBar
        Button13.BackColor = SkinColors.Color_FileList_RowBackColor
        Button14.BackColor = SkinColors.Color_FileList_RowBackColorHover
        Button15.BackColor = SkinColors.Color_ButtonIcon

        'Save Skin to text box
        TextBox_Skin.Text = ""
        ' This builds the same listing and the same cleanup as in UpdateSkin. Any change to the
        ' format must be made in both places.
        TextBox_Skin.AppendText(Button1.Text & Space(5) & Button1.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button2.Text & Space(5) & Button2.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button3.Text & Space(5) & Button3.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button4.Text & Space(5) & Button4.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button5.Text & Space(5) & Button5.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button6.Text & Space(5) & Button6.BackColor.ToString & vbCrLf) 'Color_ButtonMouseDown
        TextBox_Skin.AppendText(Button7.Text & Space(5) & Button7.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button8.Text & Space(5) & Button8.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button9.Text & Space(5) & Button9.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button10.Text & Space(5) & Button10.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button11.Text & Space(5) & Button11.BackColor.ToString & vbCrLf) 'Color_FileList
        TextBox_Skin.AppendText(Button12.Text & Space(5) & Button12.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button13.Text & Space(5) & Button13.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button14.Text & Space(5) & Button14.BackColor.ToString & vbCrLf)
        TextBox_Skin.AppendText(Button15.Text & Space(5) & Button15.BackColor.ToString & vbCrLf)
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "Color [", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "]", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, "A=", "")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", R=", ",")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", G=", ",")
        TextBox_Skin.Text = Replace(TextBox_Skin.Text, ", B=", ",")
    End Sub

    Private Sub Button_Trial30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Trial30Min.Click
        ' Writes 30 directly into the main form's Trial_30MinValue field. Nothing on this form
        ' reads it back.
        FrmMain.Trial_30MinValue = 30
    End Sub

    Private Sub Button_ClearErrMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ClearErrMsg.Click
        ' Empties only the error message box. The skin listing and the palette are not affected.
        TextBox_ErrorMsg.Text = ""
    End Sub

End Class
