' Stand-in for the program's web server, which cannot be had. A console program on HttpListener, bound to
' 127.0.0.1 (port 8765 as the URL settings name, or the first argument). It answers the settings document
' (settings.htm), the newest version (version.htm), and every other GET (feedback, report, Help/About links)
' with a short page, and appends each request it receives to requests.log beside it.
' Start: mono StubServer.exe [port] [newest version] ["<product> v<version>" whose error reports are asked for]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module StubServer

    '// The document carries a 20-character key at each end: the feedback dialog takes the first 20 characters
    '// as its key, the report sender the last 20. Lines serve the feedback dialog, '|' fields the report sender.
    Private Const Key As String = "00000000000000000000"

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        Dim logFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "requests.log")
        Start(port, logFile, If(args.Length > 1, args(1), "1.0.0.0"), If(args.Length > 2, args(2), "DJMusicMixer v1.0.0.0"))
        Console.WriteLine("Server stand-in on http://127.0.0.1:" & port & "/, requests kept in " & logFile)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Function Start(Port As Integer, LogFile As String, NewestVersion As String, ReportedProduct As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        listener.Start()
        Dim worker As New Thread(Sub() Serve(listener, LogFile, NewestVersion, ReportedProduct)) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener, LogFile As String, NewestVersion As String, ReportedProduct As String)
        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit Do
            End Try
            File.AppendAllText(LogFile, Now.ToString("s") & " " & context.Request.HttpMethod & " " & Uri.UnescapeDataString(context.Request.RawUrl) & vbLf)
            Dim site As String = "http://" & context.Request.Url.Authority & "/"
            Dim body As String
            Select Case context.Request.Url.AbsolutePath.ToLower
                Case "/settings.htm"
                    body = Key & vbCrLf & "SEND=1" & vbCrLf & "LINK=" & site & "feedback.htm" & vbCrLf &
                        "|e0=" & ReportedProduct & "|zurl=" & site & "report.htm|" & vbCrLf & Key
                Case "/version.htm"
                    body = NewestVersion
                Case Else
                    body = "<html><body>Server stand-in: " & context.Request.Url.AbsolutePath & "</body></html>"
            End Select
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
            context.Response.ContentType = "text/html; charset=utf-8"
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
