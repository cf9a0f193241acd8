Imports System.Reflection
Imports System.Threading
Imports DJMusicMixer

Public Class MembersTests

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

    Private Shared Function WriteWav() As String
        Dim wav As String = Path.Combine(Path.GetTempPath(), "members_deck.wav")
        Dim samples(88199) As Byte
        Using w As New BinaryWriter(File.Create(wav))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + samples.Length)
            w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16) : w.Write(1S) : w.Write(1S)
            w.Write(44100) : w.Write(88200) : w.Write(2S) : w.Write(16S)
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(samples.Length) : w.Write(samples)
        End Using
        Return wav
    End Function

    <Fact>
    Public Sub PlayerLoadsPlaysPausesAndStopsADeck()
        Dim wav As String = WriteWav()
        RunSta(Sub()
                   Dim frm As New FrmMain()
                   frm.Show()
                   Application.DoEvents()
                   Try
                       Dim player As MethodInfo = GetType(FrmMain).GetMethod("Player", BindingFlags.NonPublic Or BindingFlags.Instance)
                       Dim deck = Function(fn As String, file As String) CBool(player.Invoke(frm, New Object() {0S, [Enum].Parse(player.GetParameters()(1).ParameterType, fn), file, False}))
                       Dim engine As AudioDjStudio.AudioDjStudio = frm.DJStudio
                       Assert.False(deck("Load", wav & ".missing"))
                       Assert.True(deck("Load", wav))
                       Assert.True(deck("Play", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(0S))
                       Assert.True(deck("Pause", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PAUSED, engine.GetPlayerStatus(0S))
                       Assert.True(deck("PauseResume", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, engine.GetPlayerStatus(0S))
                       Assert.True(deck("StopPlayer", ""))
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, engine.GetPlayerStatus(0S))
                   Finally
                       frm.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivationDialogRefusesACodeAndTheProgramStaysNotActivated()
        RunSta(Sub()
                   Dim frm As New FrmActivate()
                   frm.Show()
                   frm.TextBox_Code.Text = "ABCDE12345FGHIJ"
                   Dim messageShown As Boolean = False
                   Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler closer.Tick, Sub()
                                               For Each box As FrmMessageBox In Application.OpenForms.OfType(Of FrmMessageBox)().ToList()
                                                   messageShown = True
                                                   box.Close()
                                               Next
                                           End Sub
                   closer.Start()
                   frm.Button_Activate.PerformClick()
                   closer.Stop()
                   Assert.True(messageShown)
                   Assert.NotEqual(Activate.LicenseReportType.Activated, Activate.IsAppActivated())
                   Assert.NotEqual(Activate.LicenseReportType.Activated, Activate.App_IsActivated)
                   Assert.True(frm.TextBox_Code.Enabled)
                   frm.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub GetErrorTextMapsEngineCodes()
        Dim text = Function(code As Integer) GetErrorText(CType(code, AudioDjStudio.enumErrorCodes))
        Assert.NotEqual("", text(-1))
        Assert.NotEqual("", text(-100))
        Assert.NotEqual(text(-1), text(-100))
        Assert.Equal("", text(0))
    End Sub

End Class
