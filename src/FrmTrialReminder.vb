' Shows a trial reminder dialog whose outcome the caller reads from DialogResult: OK for Activate,
' Retry for Continue, and Cancel when the user closes it. Buy Now opens the purchase link and
' leaves the dialog open. Callers may set TitleMsg and TextMsg before showing it, and empty values
' fall back to the default not-activated wording on load.
Imports System.Windows.Forms

Public Class FrmTrialReminder

    Public TitleMsg As String = ""
    Public TextMsg As String = ""

    Private Sub FrmTrialReminder_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the window reports Cancel, unlike OK for Activate and Retry for Continue, which set their result first.
        If e.CloseReason = CloseReason.UserClosing And Me.DialogResult = Windows.Forms.DialogResult.None Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Dispose()
        End If
    End Sub

    Private Sub Button_Activate_Click(sender As System.Object, e As System.EventArgs) Handles Button_BuyNow.Click, Button_Activate.Click, Button_Continue.Click
        ' Dispatches on the control's Name, so renaming a button in the designer silently drops
        ' its action.
        Select Case sender.Name
            Case "Button_BuyNow"
                ' Buy Now sets no result and does not close, so the dialog stays up.
                FrmMain.OpenURL(My.Settings.URL_Buy_App)
            Case "Button_Activate"
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Dispose()
            Case "Button_Continue"
                Me.DialogResult = Windows.Forms.DialogResult.Retry
                Me.Dispose()
        End Select
    End Sub

    Private Sub FrmTrialReminder_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Button_Continue.Text = My.Resources.GlobalString.frmFinished_frmFinished_Load_Close
        ' Defaults are chosen by TitleMsg alone, so with a TitleMsg but no TextMsg, Label_Msg
        ' keeps its designer text.
        If TitleMsg = "" Then
            Label_Title.Text = My.Resources.GlobalString.FrmTrialReminder_FrmTrialReminder_Load_ThisIsANonActivatedVersion
            Label_Msg.Text = My.Resources.GlobalString.FrmTrialReminder_FrmTrialReminder_Load_After30MinutesTheSoftwareWillTerminateAndYouNeedToRestartDJMusicMixer
        End If
        Me.Text = My.Resources.GlobalString.FrmTrialReminder_FrmTrialReminder_Load_TrialReminder

        AdjustDpiScale.AdjustPictureBoxDpiScale(PictureBox_Logo)
        If TitleMsg <> "" Then
            Label_Title.Text = TitleMsg
        End If
        If TextMsg <> "" Then
            Label_Msg.Text = TextMsg
        End If

        Me.Button_BuyNow.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_BuyNow
        Me.Button_Activate.Text = My.Resources.GlobalString.FrmTrialReminder_FrmTrialReminder_Load_Activate
    End Sub
End Class
