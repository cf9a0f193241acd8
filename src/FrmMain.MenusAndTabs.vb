' Handles the main window's navigation clicks: it switches the left area between the sampler and
' playlist panels, switches the center area among the mixer, recorder and video panels, opens the
' main menu and help links, starts activation and shows cover art. Handlers shared by several
' controls branch on the sender's Tag string, so a control's Tag must match a Case label for its
' action to run. Tab buttons are all reset to gray before the chosen one is highlighted.
' Activation first silences every player and any active recording, and afterwards re-enables the
' trial stop timer if the license is still not Activated.
Imports AudioSoundRecorder
Imports Microsoft.Win32
Imports System.Threading
Imports System.Management
Imports System.Data.OleDb
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both tab buttons share this handler. Tag "On" shows the playlist and "Off" shows the
    ''' sampler. Any other Tag leaves the panels as they were but still colors the sender blue.
    ''' </summary>
    Private Sub Button_Tab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Tab1.Click, Button_Tab2.Click
        Button_Tab1.BackColor = Color.FromArgb(255, 80, 80, 80)
        Button_Tab2.BackColor = Color.FromArgb(255, 80, 80, 80)
        TrainingMotion.Hide()
        Select Case sender.Tag
            Case "On"
                Panel_Sampler.Visible = False
                Panel_PlayList.Visible = True

            Case "Off"
                Panel_Sampler.Visible = True
                Panel_PlayList.Visible = False
        End Select
        sender.BackColor = Color.DodgerBlue
    End Sub

    Private Sub Button_Menu_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Menu.MouseDown
        Try
            ' The point (0, Height) is relative to the button, so the menu opens directly beneath
            ' it. A failure is logged with a numeric code instead of being raised.
            MainContextMenuStrip.Show(Button_Menu, New Point(0, Button_Menu.Height))
        Catch ex As System.Exception
            LogsForm_Add(ex.Message & " # 3911")
        End Try
    End Sub

    Private Sub Button_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Activate.Click
        TrainingMotion.Hide()
        Dim PlayerIndex As Integer
        ' Players 0 through 39 are stopped, which is 40 calls, so that nothing plays while the
        ' activation form is shown.
        For PlayerIndex = 0 To 39
            DJStudio.StopSound(CShort(PlayerIndex))
        Next
        ' The recorder states are compared by raw number, and StopRecording is called only in
        ' states 4 and 1.
        If AudioRecorder.RecorderState = CType(4, enumRecorderStates) Or AudioRecorder.RecorderState = CType(1, enumRecorderStates) Then
            AudioRecorder.StopRecording()
        End If
        ' Lets pending window messages run after stopping playback and recording, before the
        ' activation form is shown.
        My.Application.DoEvents()
        ' The trial timer stays off while the activation form is shown. After ShowFormOnMainForm
        ' returns, it is switched back on only if the license report is not Activated.
        Timer_Trial_Stop.Enabled = False
        ShowFormOnMainForm(My.Forms.FrmActivate, Me)
        If DJMusicMixer.Activate.App_IsActivated <> DJMusicMixer.Activate.LicenseReportType.Activated Then
            Timer_Trial_Stop.Enabled = True
        End If
    End Sub

    Private Sub Timer_CheckUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_CheckUpdate.Tick
        ' The timer is disabled before the check, so each time it is enabled it triggers only one
        ' update check. This path passes False, while the menu's Update item passes True.
        Timer_CheckUpdate.Enabled = False
        DJMusicMixer.Activate.CheckUpdate(False)
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenu.Click, ContactSupportMenu.Click, GetMoreEvlaRixSoftwareMenu.Click, FeedbackMenu.Click, CheckForUpdatesMenu.Click, AboutMenu.Click
        Try
            ' An unmatched Tag does nothing. Exceptions from opening links or forms are logged,
            ' not raised.
            Select Case sender.Tag
                Case "Help"
                    OpenURL(My.Settings.URL_Help)
                    TrainingMotion.Hide()

                Case "Forum"
                    OpenURL(My.Settings.URL_Support)
                    TrainingMotion.Hide()

                Case "More"
                    OpenURL(My.Settings.URL_MoreProduct)

                Case "Feedback"
                    TrainingMotion.Hide()
                    ShowFormOnMainForm(My.Forms.FrmFeedback)

                Case "About"
                    ShowFormOnMainForm(My.Forms.FrmAbout)

                Case "Update"
                    DJMusicMixer.Activate.CheckUpdate(True)
            End Select
        Catch ex As System.Exception
            LogsForm_Add(ex.Message)
        End Try
    End Sub

    Private Sub Button_Center_Player_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Center_Player.Click, Button_Center_Recorder.Click, Button_Center_Video.Click
        Select Case sender.Tag
            Case "Player"
                ChangeCenterTab(1)
            Case "Recorder"
                ChangeCenterTab(2)
            Case "Video"
                ChangeCenterTab(3)
        End Select
    End Sub

    ''' <summary>
    ''' Index 1 shows the mixer, 2 the recorder and 3 the video panel. Any other value leaves all
    ''' three buttons gray and borderless and does not change the panels.
    ''' </summary>
    Private Sub ChangeCenterTab(ByVal TabIndex As Integer)
        Button_Center_Player.BackColor = Color.FromArgb(255, 80, 80, 80)
        Button_Center_Recorder.BackColor = Color.FromArgb(255, 80, 80, 80)
        Button_Center_Video.BackColor = Color.FromArgb(255, 80, 80, 80)
        Button_Center_Player.FlatAppearance.BorderSize = 0
        Button_Center_Recorder.FlatAppearance.BorderSize = 0
        Button_Center_Video.FlatAppearance.BorderSize = 0
        Select Case TabIndex
            Case 1
                Panel_Mixer.Visible = True
                Panel_Recorder.Visible = False
                Panel_Video.Hide()
                Button_Center_Player.BackColor = Me.BackColor
                Button_Center_Player.FlatAppearance.BorderSize = 1
                Button_Center_Player.FlatAppearance.BorderColor = Color.FromArgb(255, 80, 80, 80)
            Case 2
                Panel_Mixer.Visible = False
                Panel_Recorder.Visible = True
                Panel_Video.Hide()
                Button_Center_Recorder.BackColor = Me.BackColor
                Button_Center_Recorder.FlatAppearance.BorderSize = 1
                Button_Center_Recorder.FlatAppearance.BorderColor = Color.FromArgb(255, 80, 80, 80)
                ' The no-device message needs zero input devices, a loaded form and the flag still
                ' False. Setting the flag afterwards means it appears at most once, and it is not
                ' shown while the form is still loading.
                If REC_TotalInputDevices = 0 And FormLoaded = True And NoRecDeviceShowed = False Then
                    If FormLoaded Then
                        MyMessageBox(Me, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoSuitableDevicesWereFoundPleaseConnectARecordingDeviceToStartRecording, My.Resources.GlobalString.frmAudioRecorder_SetupRecorder_NoDeviceFound, MessageBoxButtons.OK, MessageBoxIcon.None, My.Resources.no_input_device)
                    End If
                    NoRecDeviceShowed = True
                End If
            Case 3
                Panel_Mixer.Visible = False
                Panel_Recorder.Visible = False
                Panel_Video.Show()
                Button_Center_Video.BackColor = Me.BackColor
                Button_Center_Video.FlatAppearance.BorderSize = 1
                Button_Center_Video.FlatAppearance.BorderColor = Color.FromArgb(255, 80, 80, 80)
        End Select
    End Sub

    Private Sub PictureBox_Cover_PLAYER1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_Cover_PLAYER1.Click, PictureBox_Cover_PLAYER2.Click
        Dim ShowAlbumArt As String = ""
        ' PIC1 reads the cover of player 0 and PIC2 reads the cover of player 1.
        Select Case sender.Tag
            Case "PIC1"
                ShowAlbumArt = DJStudio.GetCurrentPlayingSongCoverName(0)

            Case "PIC2"
                ShowAlbumArt = DJStudio.GetCurrentPlayingSongCoverName(1)
        End Select
        ' An empty cover name means there is no art, so no form is opened.
        If ShowAlbumArt = "" Then
            'Do Nothing
        Else
            Dim FrmTag1 As New FrmTag
            FrmTag1.m_FileName = ShowAlbumArt
            ShowFormOnMainForm(FrmTag1, Me)
            ' Each click creates a new FrmTag, which is disposed as soon as ShowFormOnMainForm
            ' returns.
            FrmTag1.Dispose()
        End If
    End Sub

End Class
