Imports System.Reflection
Imports DJMusicMixer

Public Class FrmMainTests

    ' The buffer LogsForm_Add writes to outside admin mode.
    Private Shared ReadOnly ErrorLog As FieldInfo = GetType(FrmMain).Assembly.GetType("DJMusicMixer.MainModule").GetField("Report_ErrorMsg", BindingFlags.NonPublic Or BindingFlags.Static)

    <Fact>
    Public Sub MainFormLoadsAndActivatesToTheEndWithoutLoggedError()
        RunSta(Sub()
                   ' The buffer is emptied first so that only errors logged by this form's Load
                   ' and Activated are checked.
                   ErrorLog.SetValue(Nothing, "")
                   Using frm As FrmMain = ShowMainForm()
                       Dim logged As String = CStr(ErrorLog.GetValue(Nothing))
                       Assert.DoesNotContain("(FrmMain_Load)", logged)
                       Assert.DoesNotContain("Judge_Step=", logged)
                       ' Both ran: Load filled the playlist icons, Activated set up the playlist columns.
                       Assert.Equal(4, frm.ImageList_Small_Playlist.Images.Count)
                       Assert.True(frm.PlaylistView.Columns.Count > 0)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainFormSavesThePlaylist()
        RunSta(Sub()
                   Dim playlist As String = Path.Combine(Path.GetTempPath(), "frmmain_playlist.m3u")
                   ' The playlist file is deleted first, so its existence afterwards can only come
                   ' from the save on Close.
                   File.Delete(playlist)
                   Dim frm As FrmMain = ShowMainForm()
                   ' The save target comes from the Current_PlaylistPath setting. It is set after
                   ' the form is shown, so Close saves to this path.
                   DJMusicMixer.My.MySettingsProperty.Settings.Current_PlaylistPath = playlist
                   ' The song path is never created. The row only needs a Tag, and the check is
                   ' that the path is written into the M3U.
                   Dim song As String = Path.Combine(Path.GetTempPath(), "frmmain_song.mp3")
                   frm.PlaylistView.Items.Add("Song title").Tag = song
                   ' Close runs the form's closing code. No Using is needed because the form is
                   ' closed here.
                   frm.Close()
                   Assert.True(File.Exists(playlist))
                   Assert.Contains(song, File.ReadAllText(playlist))
               End Sub)
    End Sub

End Class
