Imports System.Reflection
Imports System.Threading
Imports DJMusicMixer

Public Class EngineTests

    Private Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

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

    ' A 16-bit mono WAV of the given length with a 10 ms click on every beat of the given tempo.
    Private Shared Function WriteClickWav(name As String, seconds As Double, bpm As Double) As String
        Dim wav As String = Path.Combine(Path.GetTempPath(), name)
        Dim n As Integer = CInt(44100 * seconds), period As Double = 44100 * 60 / bpm
        Using w As New BinaryWriter(File.Create(wav))
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + n * 2)
            w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt ")) : w.Write(16) : w.Write(1S) : w.Write(1S)
            w.Write(44100) : w.Write(88200) : w.Write(2S) : w.Write(16S)
            w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(n * 2)
            For i As Integer = 0 To n - 1
                w.Write(CShort(If(i Mod period < 441, 20000, 200) * Math.Sin(i * 0.3)))
            Next
        End Using
        Return wav
    End Function

    Private Shared Sub Pump(frm As FrmMain, ms As Integer, Optional until As Func(Of Boolean) = Nothing)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms AndAlso (until Is Nothing OrElse Not until())
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    Private Shared Function LoadDeck(frm As FrmMain, wav As String, play As Boolean) As Boolean
        Dim player As MethodInfo = GetType(FrmMain).GetMethod("Player", Flags)
        Return CBool(player.Invoke(frm, New Object() {0S, [Enum].Parse(player.GetParameters()(1).ParameterType, "Load"), wav, play}))
    End Function

    <Fact>
    Public Sub DeckPlaysAWavToItsEndInTheWavsLength()
        Dim wav As String = WriteClickWav("engine_deck.wav", 1.5, 120)
        RunSta(Sub()
                   Using frm As New FrmMain()
                       frm.Show()
                       Application.DoEvents()
                       Dim doneAfter As Long = -1
                       Dim sw As New Stopwatch()
                       AddHandler frm.DJStudio.SoundDone, Sub(s, e) If e.nPlayerIndex = 0 Then doneAfter = sw.ElapsedMilliseconds
                       sw.Start()
                       Assert.True(LoadDeck(frm, wav, True))
                       Dim length As Double
                       FrmMain.SoundDurationGet(frm.DJStudio, 0, length, False)
                       Assert.Equal(1500.0, length, 0)
                       Pump(frm, 5000, Function() doneAfter >= 0)
                       Assert.InRange(doneAfter, 1450L, 2000L)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_STOPPED, frm.DJStudio.GetPlayerStatus(0S))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BeatLoopKeepsTheDeckInsideTheLoop()
        Dim wav As String = WriteClickWav("engine_loop.wav", 4, 120)
        RunSta(Sub()
                   Using frm As New FrmMain()
                       frm.Show()
                       Application.DoEvents()
                       Assert.True(LoadDeck(frm, wav, True))
                       Pump(frm, 300)
                       Dim loopStart As Double
                       frm.DJStudio.SoundPositionGet(0S, loopStart, False)
                       GetType(FrmMain).GetMethod("Loop_Play", Flags).Invoke(frm, New Object() {0, Global.DJMusicMixer.My.Resources.GlobalString.ComboBox3_Items_Beat, True})
                       Pump(frm, 1800)
                       Dim pos As Double
                       frm.DJStudio.SoundPositionGet(0S, pos, False)
                       Assert.Equal(AudioDjStudio.enumPlayerStatus.SOUND_PLAYING, frm.DJStudio.GetPlayerStatus(0S))
                       Assert.InRange(pos, loopStart - 30, loopStart + 530)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickTrackGetsItsTempoOnTheBpmLabel()
        Dim wav As String = WriteClickWav("engine_bpm.wav", 12, 126)
        RunSta(Sub()
                   Using frm As New FrmMain()
                       frm.Show()
                       Application.DoEvents()
                       Assert.True(LoadDeck(frm, wav, False))
                       GetType(FrmMain).GetMethod("Timer_ExtractAudio_Tick", Flags).Invoke(frm, New Object() {Nothing, EventArgs.Empty})
                       Dim label As Control = frm.Controls.Find("Label_BPM_PLAYER1", True)(0)
                       Pump(frm, 5000, Function() label.Text <> "")
                       Assert.Equal(126.0, Val(label.Text), 0)
                   End Using
               End Sub)
    End Sub

End Class
