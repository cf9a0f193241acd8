Imports System.Reflection
Imports System.Threading
Imports DJMusicMixer

'// Helpers the test classes share.
Friend Module TestSupport

    Friend Const Flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static

    '// Runs body on an STA thread, as the forms need, and rethrows what it threw.
    Friend Sub RunSta(body As Action)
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

    '// Handles messages until until() holds or ms have passed.
    Friend Sub Pump(until As Func(Of Boolean), Optional ms As Integer = 5000)
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop Until until() OrElse sw.ElapsedMilliseconds > ms
    End Sub

    Friend Function CallMember(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
    End Function

    '// Runs action while a timer answers every modal form but keep with result; returns whether one was answered.
    Friend Function AnswerModals(keep As Form, result As DialogResult, action As Action) As Boolean
        Dim answered As Boolean = False
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If box IsNot keep AndAlso box.Modal Then box.DialogResult = result : answered = True
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return answered
    End Function

    '// A new main form, shown and activated.
    Friend Function ShowMainForm() As FrmMain
        Dim frm As New FrmMain()
        frm.Show()
        frm.Activate()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
        Return frm
    End Function

    '// The main form's deck command on a deck (0 unless given): fn names a PlayerFunctions value.
    Friend Function Player(frm As FrmMain, fn As String, file As String, play As Boolean, Optional deck As Short = 0S) As Boolean
        Return CBool(CallMember(frm, "Player", deck, [Enum].Parse(GetType(FrmMain).GetNestedType("PlayerFunctions", Flags), fn), file, play))
    End Function

    '// A 16-bit mono WAV of the given length with a 10 ms click on every beat of the given tempo.
    Friend Function WriteWav(name As String, seconds As Double, bpm As Double) As String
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

    '// One second of silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz), no tag.
    Friend Function WriteMp3(name As String) As String
        Dim mp3 As String = Path.Combine(Path.GetTempPath(), name)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Using fs = File.Create(mp3)
            For i As Integer = 1 To 40
                fs.Write(frame, 0, frame.Length)
            Next
        End Using
        Return mp3
    End Function

End Module
