''' <summary>
''' A custom message box form that callers configure through its public fields before it loads. Load
''' reads them once: it shows one to three buttons, giving each a Tag that names its result and
''' localized text, picks an icon image, and sets the window width from the buttons, icon and
''' measured text. Any button click passes its Tag to FomrResult, which maps it to a DialogResult
''' and closes the form. Pressing Escape takes the same route with "Cancel".
''' </summary>
Public Class FrmMessageBox

    ''' <summary>
    ''' Shown in Label_Msg and measured to size the window; it is read only during Load, so it must
    ''' be set before the form is shown.
    ''' </summary>
    Public Shadows n_text$ = ""
    Public Shadows n_caption$ = ""
    ''' <summary>
    ''' Selects which buttons appear and which result each carries; a value outside the Select in
    ''' Load leaves all three buttons hidden.
    ''' </summary>
    Public n_messageboxbutton As MessageBoxButtons = MessageBoxButtons.OK
    Public n_messageboxicon As MessageBoxIcon = MessageBoxIcon.None
    ''' <summary>
    ''' When set, it overrides the image chosen from n_messageboxicon and makes the icon visible,
    ''' even for MessageBoxIcon.None.
    ''' </summary>
    Public n_customicon As Image = Nothing

    ''' <summary>
    ''' All three buttons share this handler and are told apart only by the Tag string that Load
    ''' assigned.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) Handles Button3.Click, Button2.Click, Button1.Click
        FomrResult(CStr(sender.Tag))
    End Sub

    ''' <summary>
    ''' A string matching no case leaves DialogResult unchanged, but the form still closes.
    ''' </summary>
    Private Sub FomrResult(ByVal ButtonName$)
        Select Case ButtonName
            Case "OK"
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case "Cancel"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case "Abort"
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Case "Retry"
                Me.DialogResult = Windows.Forms.DialogResult.Retry
            Case "Ignore"
                Me.DialogResult = Windows.Forms.DialogResult.Ignore
            Case "Yes"
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Case "No"
                Me.DialogResult = Windows.Forms.DialogResult.No
            Case "None"
                Me.DialogResult = Windows.Forms.DialogResult.None
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape gives Cancel even when the chosen button set has no Cancel button, for example
    ''' MessageBoxButtons.OK.
    ''' </summary>
    Private Sub FrmMessageBox_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            FomrResult("Cancel")
            Me.Close()
        End If
    End Sub

    Private Sub FrmMessageBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception is logged, and the form is still shown with whatever setup finished before
        ' the failure.
        Try
            Label_Msg.Text = n_text
            Me.Text = n_caption
            ' All buttons start hidden so that only the chosen set appears; their visibility later
            ' decides which widths are added.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Select Case n_messageboxbutton
                Case MessageBoxButtons.OK
                    Button1.Tag = "OK"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_FrmMessageBox_Load_OK
                    Button1.Visible = True
                Case MessageBoxButtons.OKCancel
                    Button1.Tag = "OK"
                    Button2.Tag = "Cancel"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_FrmMessageBox_Load_OK
                    Button2.Text = My.Resources.GlobalString.FrmMessageBox_Cancel
                    Button1.Visible = True
                    Button2.Visible = True
                Case MessageBoxButtons.AbortRetryIgnore
                    Button1.Tag = "Abort"
                    Button2.Tag = "Retry"
                    Button3.Tag = "Ignore"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_Abort
                    Button2.Text = My.Resources.GlobalString.FrmMessageBox_Retry
                    Button3.Text = My.Resources.GlobalString.FrmMessageBox_Ignore
                    Button1.Visible = True
                    Button2.Visible = True
                    Button3.Visible = True
                Case MessageBoxButtons.YesNoCancel
                    Button1.Tag = "Yes"
                    Button2.Tag = "No"
                    Button3.Tag = "Cancel"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_Yes
                    Button2.Text = My.Resources.GlobalString.FrmMessageBox_No
                    Button3.Text = My.Resources.GlobalString.FrmMessageBox_Cancel
                    Button1.Visible = True
                    Button2.Visible = True
                    Button3.Visible = True
                Case MessageBoxButtons.YesNo
                    Button1.Tag = "Yes"
                    Button2.Tag = "No"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_Yes
                    Button2.Text = My.Resources.GlobalString.FrmMessageBox_No
                    Button1.Visible = True
                    Button2.Visible = True
                Case MessageBoxButtons.RetryCancel
                    Button1.Tag = "Retry"
                    Button2.Tag = "Cancel"
                    Button1.Text = My.Resources.GlobalString.FrmMessageBox_Retry
                    Button2.Text = My.Resources.GlobalString.FrmMessageBox_Cancel
                    Button1.Visible = True
                    Button2.Visible = True
            End Select
            '图标
            PictureBox_MsgIcon.Visible = True
            ' The picture box was made visible just above, and only the None case hides it again.
            Select Case n_messageboxicon
                Case MessageBoxIcon.Question
                    PictureBox_MsgIcon.Image = My.Resources.Resources.messagebox_question
                Case MessageBoxIcon.Asterisk
                    PictureBox_MsgIcon.Image = My.Resources.Resources.messagebox_asterisk
                Case MessageBoxIcon.Error, MessageBoxIcon.Stop
                    PictureBox_MsgIcon.Image = My.Resources.Resources.messagebox_close
                Case MessageBoxIcon.Warning, MessageBoxIcon.Exclamation
                    PictureBox_MsgIcon.Image = My.Resources.Resources.messagebox_exclamation
                Case MessageBoxIcon.Hand
                    PictureBox_MsgIcon.Image = My.Resources.Resources.messagebox_close
                Case MessageBoxIcon.None
                    PictureBox_MsgIcon.Image = Nothing
                    PictureBox_MsgIcon.Visible = False
            End Select
            If Not IsNothing(n_customicon) Then
                PictureBox_MsgIcon.Visible = True
                PictureBox_MsgIcon.Image = n_customicon
            End If
            ' This call runs before the width sum reads PictureBox_MsgIcon.Width, so the sum uses
            ' the width after the call.
            AdjustDpiScale.AdjustPictureBoxDpiScale(PictureBox_MsgIcon)
            '自动设置窗体大小
            Dim maxwidth_size As Integer
            '设置宽度
            maxwidth_size = 30
            ' The width starts from a 30 px margin, and each visible button adds its width plus
            ' 15. For example, two 75 px buttons and a 32 px icon give 30+90+90+32=242, which the
            ' minimum below raises to 350.
            If Button1.Visible Then maxwidth_size += Button1.Width + 15
            If Button2.Visible Then maxwidth_size += Button2.Width + 15
            If Button3.Visible Then maxwidth_size += Button3.Width + 15
            If PictureBox_MsgIcon.Visible Then maxwidth_size += PictureBox_MsgIcon.Width
            ' This font copies only the name and size of the label font, so style is not included
            ' in the measurement; it is disposed right after measuring.
            Dim textFont As New Drawing.Font(Label_Msg.Font.Name, Label_Msg.Font.Size)
            Dim screenSize As Size
            screenSize = TextRenderer.MeasureText(n_text, textFont)
            textFont.Dispose()
            ' The text width replaces the button and icon sum rather than adding to it, so the
            ' larger of the two is used.
            If screenSize.Width > maxwidth_size Then maxwidth_size = screenSize.Width
            '至少350宽
            If maxwidth_size < 350 Then maxwidth_size = 350
            '最大宽度
            If maxwidth_size > My.Computer.Screen.WorkingArea.Width Then maxwidth_size = My.Computer.Screen.WorkingArea.Width
            ' Only the width is recalculated, with 5 px of slack; the height stays as the form
            ' already has it.
            Me.Size = New Drawing.Size(maxwidth_size + 5, Me.Height)
            Me.CenterToParent()
        Catch ex As Exception
            LogsForm_Add(ex.Message + " (at FrmMessageBox.FrmMessageBox_Load)")
        End Try

    End Sub


End Class
