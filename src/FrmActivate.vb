Imports System.Security.Permissions

Public Class FrmActivate

#Region "Key"

    ''' <summary>
    ''' Close form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmActivateKey_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form is disposed only when the user closes it. Other close reasons leave it
        ' undisposed.
        If e.CloseReason = CloseReason.UserClosing Then
            MyBase.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Form load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmActivateKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinColors.SkinColor_Update(Me)
        Me.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Activation
        Button_Activate.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_Activate
        Button_BuyNow.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_BuyNow
        Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Cancel
        Label_Activate.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_PleaseEnterYourActivationCode
        Label_ActivationCompleted.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_ActivationCompletedSuccessfully
        Label_Thankyou.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_ThankYouForChoosingAEvlaRixApplication
        'Update image
        AdjustDpiScale.AdjustPictureBoxDpiScale(PictureBox_Logo)
    End Sub

    ''' <summary>
    ''' Activate button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button_Activate_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Button_Activate.Click, Button_BuyNow.Click, Button_Cancel.Click
        ' Dispatch goes by control Name, so renaming one of these buttons in the designer silently
        ' stops its case from running.
        Dim sButton As Object = sender.Name

        Select Case sButton
            Case "Button_Activate"
                ActivateApp()

            Case "Button_BuyNow"
                FrmMain.OpenURL(My.Settings.URL_Buy_App)

            Case "Button_Cancel"
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Activate app
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ActivateApp()
        Dim sCode As String
        Dim iLengCode As Integer, iIndex As Integer

        'Disable controls
        TextBox_Code.Enabled = False
        ' Inputs are disabled before DoEvents, so an Enter key or click handled during it cannot
        ' start a second activation.
        Button_Activate.Enabled = False

        'Lock form close
        Button_Cancel.Enabled = False
        Button_BuyNow.Enabled = False

        'Activate code
        My.Application.DoEvents()
        'Get activation code string
        sCode = TextBox_Code.Text
        'Clear space
        sCode = Trim(sCode)

        'Check to insert sign
        If InStr(sCode, "4004", vbTextCompare) = 0 Then
            ' No separator found: the bound is the length before inserting. Inserts go at 5, 11,
            ' 17... while not past it. A 12-character code gets two inserts, at 5 and 11.
            iLengCode = sCode.Length
            iIndex = 5
            Do While iIndex <= iLengCode
                sCode = sCode.Insert(iIndex, "2002")
                iIndex += 6
            Loop
        End If

        'Activate app
        If DJMusicMixer.Activate.UserActivate("", sCode) = False Then
            'Enable when activate failed
            TextBox_Code.Enabled = True
            ' Buy Now is re-enabled below, after this branch.
            Button_Activate.Enabled = True
            'Unlock form close
            Button_Cancel.Enabled = True
        Else
            'Hide label text enable
            Label_Activate.Visible = False
            TextBox_Code.Visible = False

            'Hide button
            Button_Cancel.Enabled = True
            Button_Activate.Visible = False

            'Show image
            PictureBox_Logo.Image = My.Resources.activated

            'Beep
            Beep()

            'set Bitmap
            AdjustDpiScale.AdjustPictureBoxDpiScale(PictureBox_Logo)

            'Update program form
            With FrmMain
                ' This changes the main form's default instance, so a separately created FrmMain
                ' would not be updated.
                .Text = My.Settings.App_Activated_Title
                .Button_Activate.Visible = False
            End With

            'Update active ok, show message
            Label_Thankyou.Visible = True
            Label_ActivationCompleted.Visible = True
            Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_ActivateApp_Finish
            Button_Cancel.Focus()
            ' Leaving here skips re-enabling Buy Now, so after success it stays disabled and
            ' Cancel, now labelled Finish, is the only way out.
            Exit Sub
        End If

        'Unlock control
        Button_BuyNow.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter code pass
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_Code_KeyDown(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                     Handles TextBox_Code.KeyDown
        If e.KeyCode = Keys.Enter Then
            ActivateApp()
        End If
    End Sub

    ''' <summary>
    ''' Click code
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox_Code_KeyPress(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                      Handles TextBox_Code.KeyPress
        ' Only typed spaces are blocked. Pasted text can still hold spaces, which Trim removes
        ' only at the ends.
        If e.KeyChar = Chr(32) Then
            e.Handled = True
        End If
    End Sub

#End Region

End Class
