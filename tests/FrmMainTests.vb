Imports System.Reflection
Imports System.Threading
Imports DJMusicMixer

Public Class FrmMainTests

    Private Shared Sub RunSta(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ' The buffer LogsForm_Add writes to outside admin mode.
    Private Shared ReadOnly ErrorLog As FieldInfo = GetType(FrmMain).Assembly.GetType("DJMusicMixer.MainModule").GetField("Report_ErrorMsg", BindingFlags.NonPublic Or BindingFlags.Static)

    Private Shared Function ShowMainForm() As FrmMain
        ErrorLog.SetValue(Nothing, "")
        Dim frm As New FrmMain()
        frm.Show()
        frm.Activate()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
        Return frm
    End Function

    <Fact>
    Public Sub MainFormLoadsAndActivatesToTheEndWithoutLoggedError()
        RunSta(Sub()
                   Dim frm As FrmMain = ShowMainForm()
                   Try
                       Dim logged As String = CStr(ErrorLog.GetValue(Nothing))
                       Assert.DoesNotContain("(FrmMain_Load)", logged)
                       Assert.DoesNotContain("Judge_Step=", logged)
                       ' Both ran: Load filled the playlist icons, Activated set up the playlist columns.
                       Assert.Equal(4, frm.ImageList_Small_Playlist.Images.Count)
                       Assert.True(frm.PlaylistView.Columns.Count > 0)
                   Finally
                       frm.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainFormSavesThePlaylist()
        RunSta(Sub()
                   Dim playlist As String = Path.Combine(Path.GetTempPath(), "frmmain_playlist.m3u")
                   File.Delete(playlist)
                   Dim frm As FrmMain = ShowMainForm()
                   DJMusicMixer.My.MySettingsProperty.Settings.Current_PlaylistPath = playlist
                   frm.PlaylistView.Items.Add("frmmain_song.mp3").Tag = Path.Combine(Path.GetTempPath(), "frmmain_song.mp3")
                   frm.Close()
                   Assert.True(File.Exists(playlist))
                   Assert.Contains("frmmain_song.mp3", File.ReadAllText(playlist))
               End Sub)
    End Sub

End Class
