' Stand-in for the outside audio engine (player state, decoding, beat detection, playlist files),
' written from the program's callers.
Imports NAudio.Wave

Namespace AudioDjStudio

    ' One player slot: the loaded sound, its clock-driven position and its settings.
    Friend Class Deck
        Public ReadOnly Index As Short
        Public Path As String = ""
        Public Status As enumPlayerStatus = enumPlayerStatus.SOUND_NONE
        Public SampleRate As Integer = 44100
        Public Channels As Integer = 2
        Public DurationMs As Double
        ' Peak envelope of the decoded sound (absolute 16-bit peaks per channel, EnvRate values per second).
        Public EnvL As Short(), EnvR As Short(), EnvRate As Double
        Public Peaks As Single(), PeakMs As Single
        Public ReadOnly Beats As New List(Of Integer)
        Public Bpm As Single
        Public BeatRangeStart As Double, BeatRangeEnd As Double = -1
        Public ReadOnly Cues As New Dictionary(Of String, Double)
        Public RangeStart As Double, RangeEnd As Double = -1, LoopsLeft As Integer = 1
        Public Device As Short
        Public Volume As Single = 100, StreamVolume As Single = 100
        Public Tempo As Single, Rate As Single, Pitch As Single, PlayRate As Integer, Jog As Double = 1
        Public Reverse As Boolean
        Public EqOn As Boolean
        Public ReadOnly Eq As New Dictionary(Of Integer, Single)
        Public ReadOnly Fx(5) As Boolean
        Public ReadOnly FxParams(5) As Object
        Public Wah As Boolean, Phaser As Boolean, VocalRemover As Boolean
        Private m_base As Double
        Private ReadOnly m_clock As New Stopwatch

        Public Sub New(nIndex As Short)
            Index = nIndex
        End Sub

        Public ReadOnly Property RangeLast As Double
            Get
                Return If(RangeEnd < 0 OrElse RangeEnd > DurationMs, DurationMs, RangeEnd)
            End Get
        End Property

        Public Function Speed() As Double
            Dim f = (1 + Tempo / 100) * (1 + Rate / 100) * Jog
            If PlayRate > 0 AndAlso SampleRate > 0 Then f *= PlayRate / SampleRate
            Return If(Reverse, -f, f)
        End Function

        Public Property PosMs As Double
            Get
                If Not m_clock.IsRunning Then Return m_base
                Return Math.Max(0, Math.Min(DurationMs, m_base + m_clock.Elapsed.TotalMilliseconds * Speed()))
            End Get
            Set(value As Double)
                m_base = value
                If m_clock.IsRunning Then m_clock.Restart()
            End Set
        End Property

        ' Applies a change of speed without moving the current position.
        Public Sub SetSpeed(change As Action)
            Dim p = PosMs
            change()
            PosMs = p
        End Sub

        ''' <summary>
        ''' Play only restarts the stopwatch that PosMs reads, so the position advances with elapsed
        ''' time scaled by Speed. No sound reaches any device in this stub, unlike the engine, which
        ''' plays the loaded sound.
        ''' </summary>
        Public Sub Play()
            m_base = PosMs
            Status = enumPlayerStatus.SOUND_PLAYING
            m_clock.Restart()
        End Sub

        Public Sub Hold(nStatus As enumPlayerStatus)
            m_base = PosMs
            m_clock.Reset()
            Status = nStatus
        End Sub

        Public Sub ResetRange()
            RangeStart = 0
            RangeEnd = -1
            LoopsLeft = 1
        End Sub

        Public Sub Unload()
            Hold(enumPlayerStatus.SOUND_NONE)
            m_base = 0
            Path = ""
            DurationMs = 0
            EnvL = Nothing
            EnvR = Nothing
            Peaks = Nothing
            Beats.Clear()
            Bpm = 0
            BeatRangeStart = 0
            BeatRangeEnd = -1
            Cues.Clear()
            ResetRange()
        End Sub

        ' Loudest envelope value (0..32767) per channel in the last nWindowMs before the position.
        Public Sub PeakAt(nWindowMs As Double, ByRef nLeft As Integer, ByRef nRight As Integer)
            nLeft = 0
            nRight = 0
            If EnvL Is Nothing Then Return
            Dim a = CInt(Math.Max(0, (PosMs - nWindowMs) * EnvRate / 1000)), b = CInt(Math.Min(EnvL.Length - 1, PosMs * EnvRate / 1000))
            For i = a To b
                nLeft = Math.Max(nLeft, CInt(EnvL(i)))
                nRight = Math.Max(nRight, CInt(EnvR(i)))
            Next
        End Sub
    End Class

    Friend Module SoundDecoder
        Private Const EnvelopeRate As Integer = 11025

        Public Function Load(d As Deck, strPath As String) As enumErrorCodes
            Try
                Using s = File.OpenRead(strPath)
                    Return Decode(d, s, strPath, strPath)
                End Using
            Catch ex As Exception
                Return enumErrorCodes.ERR_INVALID_FORMAT
            End Try
        End Function

        Public Function LoadFromZip(d As Deck, strZipPath As String, strPassword As String, strEntry As String) As enumErrorCodes
            Try
                Using zip = Ionic.Zip.ZipFile.Read(strZipPath)
                    Dim entry = zip.Entries.FirstOrDefault(Function(z) String.Equals(z.FileName, strEntry, StringComparison.OrdinalIgnoreCase) OrElse
                                                               String.Equals(System.IO.Path.GetFileName(z.FileName), strEntry, StringComparison.OrdinalIgnoreCase))
                    If entry Is Nothing Then Return enumErrorCodes.ERR_FILE_NOT_FOUND
                    Dim ms As New MemoryStream
                    If String.IsNullOrEmpty(strPassword) Then entry.Extract(ms) Else entry.ExtractWithPassword(ms, strPassword)
                    ms.Position = 0
                    Return Decode(d, ms, strEntry, Nothing)
                End Using
            Catch ex As Exception
                Return enumErrorCodes.ERR_INVALID_FORMAT
            End Try
        End Function

        ' WAV and MP3 are decoded to a peak envelope; other formats get only their length, from their tags.
        Private Function Decode(d As Deck, s As Stream, strName As String, strPath As String) As enumErrorCodes
            Select Case LCase(System.IO.Path.GetExtension(strName))
                Case ".wav"
                    Using r As New WaveFileReader(s)
                        Dim sp = r.ToSampleProvider()
                        Envelope(d, r.WaveFormat.SampleRate, r.WaveFormat.Channels, Function(buf) sp.Read(buf, 0, buf.Length))
                    End Using
                Case ".mp3"
                    Using m As New NLayer.MpegFile(s)
                        Envelope(d, m.SampleRate, m.Channels, Function(buf) m.ReadSamples(buf, 0, buf.Length))
                    End Using
                Case Else
                    If strPath Is Nothing Then
                        strPath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & System.IO.Path.GetExtension(strName))
                        Using f = File.Create(strPath)
                            s.CopyTo(f)
                        End Using
                        Try
                            ReadProperties(d, strPath)
                        Finally
                            File.Delete(strPath)
                        End Try
                    Else
                        ReadProperties(d, strPath)
                    End If
            End Select
            If d.DurationMs <= 0 Then Return enumErrorCodes.ERR_INVALID_FORMAT
            d.Path = strName
            d.Status = enumPlayerStatus.SOUND_STOPPED
            Return enumErrorCodes.ERR_NOERROR
        End Function

        Private Sub ReadProperties(d As Deck, strPath As String)
            Using f = TagLib.File.Create(strPath)
                d.DurationMs = f.Properties.Duration.TotalMilliseconds
                If f.Properties.AudioSampleRate > 0 Then d.SampleRate = f.Properties.AudioSampleRate
                If f.Properties.AudioChannels > 0 Then d.Channels = f.Properties.AudioChannels
            End Using
        End Sub

        Private Sub Envelope(d As Deck, nRate As Integer, nChannels As Integer, read As Func(Of Single(), Integer))
            Dim group = Math.Max(1, CInt(Math.Round(nRate / EnvelopeRate)))
            Dim buf(4096 * nChannels - 1) As Single
            Dim envL As New List(Of Short), envR As New List(Of Short)
            Dim frames As Long, maxL As Single, maxR As Single
            d.SampleRate = nRate
            d.Channels = nChannels
            Do
                Dim got = read(buf)
                If got <= 0 Then Exit Do
                For i = 0 To got - nChannels Step nChannels
                    maxL = Math.Max(maxL, Math.Abs(buf(i)))
                    maxR = Math.Max(maxR, Math.Abs(buf(i + nChannels - 1)))
                    frames += 1
                    If frames Mod group = 0 Then
                        envL.Add(CShort(Math.Min(1.0F, maxL) * 32767))
                        envR.Add(CShort(Math.Min(1.0F, maxR) * 32767))
                        maxL = 0
                        maxR = 0
                    End If
                Next
            Loop
            d.EnvL = envL.ToArray()
            d.EnvR = envR.ToArray()
            d.EnvRate = nRate / group
            d.DurationMs = frames * 1000.0 / nRate
        End Sub

        ' Length in ms of a file on disk, from its tags (WAV and MP3 headers as a fallback).
        Public Function FileDurationMs(strPath As String) As Double
            Try
                Using f = TagLib.File.Create(strPath)
                    If f.Properties.Duration.TotalMilliseconds > 0 Then Return f.Properties.Duration.TotalMilliseconds
                End Using
            Catch ex As Exception
            End Try
            Try
                Select Case LCase(System.IO.Path.GetExtension(strPath))
                    Case ".wav"
                        Using r As New WaveFileReader(strPath)
                            Return r.TotalTime.TotalMilliseconds
                        End Using
                    Case ".mp3"
                        Using m As New NLayer.MpegFile(strPath)
                            Return m.Duration.TotalMilliseconds
                        End Using
                End Select
            Catch ex As Exception
            End Try
            Return 0
        End Function
    End Module

    ' Tempo and beat grid from the energy onsets of the peak envelope.
    Friend Module BeatDetector
        Public Sub Detect(d As Deck)
            d.Beats.Clear()
            d.Bpm = 0
            If d.EnvL Is Nothing OrElse d.EnvRate <= 0 Then Return
            Dim hop = Math.Max(1, CInt(Math.Round(d.EnvRate / 200)))
            Dim hopMs = hop * 1000 / d.EnvRate
            Dim first = CInt(Math.Max(0, d.BeatRangeStart * d.EnvRate / 1000))
            Dim last = If(d.BeatRangeEnd > 0, CInt(Math.Min(d.EnvL.Length, d.BeatRangeEnd * d.EnvRate / 1000)), d.EnvL.Length)
            Dim n = (last - first) \ hop
            If n < 8 Then Return
            Dim onset(n - 1) As Double, prev As Double
            For k = 0 To n - 1
                Dim e As Double = 0
                For i = first + k * hop To first + (k + 1) * hop - 1
                    Dim v = Math.Max(CInt(d.EnvL(i)), CInt(d.EnvR(i))) / 32767.0
                    e += v * v
                Next
                e = Math.Log(1 + 100 * e)
                onset(k) = Math.Max(0, e - prev)
                prev = e
            Next
            ' Autocorrelation over the periods of 70..180 BPM.
            Dim minLag = CInt(Math.Floor(60000 / (180 * hopMs))), maxLag = CInt(Math.Ceiling(60000 / (70 * hopMs)))
            If maxLag + 1 >= n Then Return
            Dim ac(maxLag + 1) As Double, best = 0
            For lag = minLag - 1 To maxLag + 1
                Dim sum As Double = 0
                For k = 0 To n - 1 - lag
                    sum += onset(k) * onset(k + lag)
                Next
                ac(lag) = sum
                If lag >= minLag AndAlso lag <= maxLag AndAlso (best = 0 OrElse sum > ac(best)) Then best = lag
            Next
            If ac(best) <= 0 Then Return
            Dim den = ac(best - 1) - 2 * ac(best) + ac(best + 1)
            Dim coarse = best + If(den < 0, 0.5 * (ac(best - 1) - ac(best + 1)) / den, 0)
            ' Period and phase together: the comb over the whole range that collects the most onset strength.
            Dim period = coarse, bestPhase = 0.0, bestScore = -1.0
            For p = coarse - 1 To coarse + 1 Step 0.02
                For phase = 0 To CInt(Math.Floor(p)) - 1
                    Dim score As Double = 0
                    For t = CDbl(phase) To n - 1 Step p
                        score += onset(CInt(Math.Floor(t)))
                    Next
                    If score > bestScore Then
                        bestScore = score
                        bestPhase = phase
                        period = p
                    End If
                Next
            Next
            d.Bpm = CSng(Math.Round(60000 / (period * hopMs), 1))
            For t = bestPhase To n - 1 Step period
                d.Beats.Add(CInt((first + t * hop) * 1000 / d.EnvRate))
            Next
        End Sub
    End Module

    ' M3U and PLS playlist files.
    Friend Module PlayListFile
        Public Function Read(strPath As String) As List(Of String)
            Try
                Dim dir = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(strPath))
                Dim pls = LCase(System.IO.Path.GetExtension(strPath)) = ".pls"
                Dim items As New List(Of String)
                For Each raw In File.ReadAllLines(strPath)
                    Dim line = raw.Trim()
                    If pls Then
                        If Not line.StartsWith("File", StringComparison.OrdinalIgnoreCase) OrElse line.IndexOf("="c) < 0 Then Continue For
                        line = line.Substring(line.IndexOf("="c) + 1).Trim()
                    ElseIf line = "" OrElse line.StartsWith("#") Then
                        Continue For
                    End If
                    items.Add(If(System.IO.Path.IsPathRooted(line), line, System.IO.Path.Combine(dir, line)))
                Next
                Return items
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Public Function Write(strPath As String, items As List(Of String), nFormat As enumPlayListFormats) As Boolean
            Try
                Dim lines As New List(Of String)
                If nFormat = enumPlayListFormats.PLAYLIST_FORMAT_PLS Then
                    lines.Add("[playlist]")
                    For i = 0 To items.Count - 1
                        lines.Add("File" & (i + 1) & "=" & items(i))
                    Next
                    lines.Add("NumberOfEntries=" & items.Count)
                    lines.Add("Version=2")
                Else
                    lines.Add("#EXTM3U")
                    lines.AddRange(items)
                End If
                File.WriteAllLines(strPath, lines)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Module

End Namespace
