Imports System.ComponentModel
Imports AudioDjStudio
Imports System.Management
Imports AudioSoundEditor
Imports AudioSoundRecorder
Imports LyricsEditor
Imports AudioSoundEditor.AudioSoundEditor

Partial Public Class FrmMain
    Inherits Form

#Region "Variables"
    'Track the current active video mixer window.
    'A form variable to access the above video mixer window.
#End Region

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            'If the form fully loaded, then handle closing events. If not, only the report setting is handled.
            If FormLoaded Then
                'Restore a minimized window before closing.
                If Me.WindowState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Maximized
                End If

#Region " If Any Player Is currently Playing"
                Dim Result As DialogResult
                Dim anyPlaying As Boolean = False
                ' The decks are indexes 0 to 39, 40 in all. The scan stops at the first deck found
                ' playing. DoEvents keeps the window responsive between checks.
                For playerIndex As Integer = 0 To 39
                    If DJStudio.GetPlayerStatus(CShort(playerIndex)) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                        anyPlaying = True
                        Exit For
                    End If
                    My.Application.DoEvents()
                Next playerIndex

                'If any deck is currently playing.  Show the message to exit.
                If anyPlaying Then
                    Result = MainModule.MyMessageBox(Me, My.Resources.GlobalString.FrmMain_FrmMain_FormClosing_ASongIsStillPlaying & "" & My.Resources.GlobalString.FrmMain_FrmMain_FormClosing_AreYouSureYouWantToExit, "",
                                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, Nothing)
                    ' Both No and Cancel keep the form open. Exit Sub skips all cleanup and the
                    ' report.
                    If Result = DialogResult.Cancel Or Result = DialogResult.No Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

#End Region

                ' Mode 2 is turned back to 0 on exit; other modes are left unchanged.
                If My.Settings.ClockTimeMode = 2 Then
                    My.Settings.ClockTimeMode = 0
                End If

                Me.m_bClosing = True 'Set the configuration variable to prevent circular operations while closing the form.

                'Stop and close every loaded deck.
                For index As Integer = 0 To 39
                    ' Decks with a loaded file format are closed as sounds; the rest are closed
                    ' through the video player.
                    If Loaded_File_Format(index) <> "" Then
                        DJStudio.StopSound(CShort(index))
                        DJStudio.CloseSound(CShort(index))
                    Else
                        DJStudio.DisplayVideoPlayer.Stop(CShort(index))
                        DJStudio.DisplayVideoPlayer.Close(CShort(index))
                    End If
                Next index

#Region " If Any Microphone Is currently Recording "

                ' A paused recording is stopped as well as an active one.
                If AudioRecorder.Status = AudioSoundRecorder.enumRecorderStates.RECORD_STATUS_PAUSED Or AudioRecorder.Status = AudioSoundRecorder.enumRecorderStates.RECORD_STATUS_RECORDING Then
                    AudioRecorder.Stop()
                End If

#End Region

                ' With an empty playlist, the previous file at this path is deleted before saving.
                If PlaylistView.Items.Count = 0 And My.Computer.FileSystem.FileExists(My.Settings.Current_PlaylistPath) Then
                    My.Computer.FileSystem.DeleteFile(My.Settings.Current_PlaylistPath)
                End If

                Me.PlayListView_SavePlaylist(My.Settings.Current_PlaylistPath, AudioDjStudio.enumPlayListFormats.PLAYLIST_FORMAT_M3U)

                TrainingMotion.Dispose()
                DJStudio.DisplayVideoMixer.Destroy(m_VideoMixerUniqueID)

                frmMixer.Close()
                frmMixer.Dispose()
                frmOSD.Close()
                frmOSD.Dispose()

                'Show the new offer window when the mixer is closing.
                Dim offerForm As New FrmNewOffer()
                ' Modal, so closing waits until the offer window is dismissed.
                offerForm.ShowDialog(Me)
                offerForm.Dispose()
            End If

            ' This runs even when the form never finished loading.
            If CBool(My.Settings.SendReport) Then
                MainModule.SendReport()
            End If

        Catch ex As Exception
            ' Errors are only logged. e.Cancel stays unset, so the form still closes.
            MainModule.LogsForm_Add(ex.Message & "")
        End Try

    End Sub

    Private Sub FrmOfferClosedEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        'You don't want to complete all loading, do you?  Keep this value false.
        FormLoaded = False
        Me.Close()
    End Sub

    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 And MainModule.AdminMode Then
            'Code in this block will run if the F12 key is pressed and the following code can only be accessed if in admin mode.
            FrmLogs.Show()
            FrmLogs.BringToFront()
        End If
    End Sub
End Class
