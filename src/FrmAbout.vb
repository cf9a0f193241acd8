Public Class FrmAbout

    Private Sub Label_EULA_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Label_EULA.LinkClicked
        FrmMain.OpenURL(My.Settings.URL_Policy)
    End Sub

    Private Sub FrmAbout_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed only when the user closes it; closes for any other reason leave it
        ' undisposed.
        If e.CloseReason = CloseReason.UserClosing Then
            ' Releasing all instances associated with the Form and resources
            Me.Dispose()
        End If
    End Sub

    Private Sub FrmAbout_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub FrmAbout_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AdjustDpiScale.AdjustControlImagesDpiScale(Me)

        Me.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_About
        Me.BackColor = Color.FromArgb(255, 30, 30, 30)
        Button_Site.BackColor = Color.Green

        Label_Copyright.Text = My.Resources.GlobalString.FrmAbout_FrmAbout_Load_2018EvlaRixIncAllRightsReserved
        Button_FaceBook.BackColor = Color.FromArgb(59, 89, 152)
        Label_Version.Text = My.Resources.GlobalString.FrmTag_Version
        ' Any text in the resource string is removed from the assembly version before it is shown.
        Label_Ver.Text = Replace(My.Application.Info.Version.ToString, My.Resources.GlobalString.FrmTag_VerReplace, "")
        Button_Twitter.BackColor = Color.FromArgb(85, 172, 238)
    End Sub

    Private Sub Button_FaceBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Twitter.Click, Button_Site.Click, Button_FaceBook.Click
        ' The sender is matched by its Name against resource strings through late binding, so
        ' renaming a button without updating its resource string leaves that button opening
        ' nothing.
        Select Case sender.Name
            Case Is = My.Resources.GlobalString.FrmAbout_Button_FaceBook_Name
                FrmMain.OpenURL(My.Settings.URL_Facebook)
            Case Is = My.Resources.GlobalString.FrmAbout_Button_Twitter_Name
                FrmMain.OpenURL(My.Settings.URL_Twitter)
            Case Is = My.Resources.GlobalString.FrmAbout_Button_Site_Name
                FrmMain.OpenURL(My.Settings.URL_Home)
            Case Else
                Exit Sub
        End Select
    End Sub

End Class
