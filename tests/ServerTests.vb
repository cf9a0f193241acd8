Imports DJMusicMixer

''' <summary>
''' Checks that the feedback dialog and the report sender reach a local HTTP listener with the
''' expected text. RunAgainstServer picks a free loopback port, starts the listener logging to a
''' per-port file, and points the application's SendEmailSettingLink setting at it. It then runs the
''' test body on an STA thread, restores the setting, closes the listener and returns the log text
''' for the assertions.
''' </summary>
Public Class ServerTests

    '// Starts the server stand-in on a free 127.0.0.1 port, points the settings link at it, runs body, and
    '// returns what the server kept of the requests it received.
    Private Shared Function RunAgainstServer(body As Action) As String
        ' Binding to port 0 lets the system choose a free port; the probe is stopped so the
        ' listener can bind that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim logFile As String = Path.Combine(Path.GetTempPath(), "server_requests_" & port & ".log")
        ' Removes a log from an earlier run on the same port so its requests aren't counted.
        File.Delete(logFile)
        Dim info As New ApplicationServices.AssemblyInfo(GetType(FrmMain).Assembly)
        Dim server As Net.HttpListener = StubServer.Start(port, logFile, "1.0.0.0", info.ProductName & " v" & info.Version.ToString)
        Dim settings As Object = GetType(FrmMain).Assembly.GetType("DJMusicMixer.My.MySettings").GetProperty("Default").GetValue(Nothing)
        Dim oldLink As String = settings("SendEmailSettingLink")
        settings("SendEmailSettingLink") = "http://127.0.0.1:" & port & "/settings.htm"
        Try
            RunSta(body)
        Finally
            ' Restored in Finally so a failing body can't leave the link pointing at a closed
            ' port.
            settings("SendEmailSettingLink") = oldLink
            server.Close()
        End Try
        ' An empty string when nothing arrived makes the Contains assertions fail instead of
        ' throwing.
        Return If(File.Exists(logFile), File.ReadAllText(logFile), "")
    End Function

    <Fact>
    Public Sub FeedbackDialogSendsTheTypedTextToTheServer()
        ' Starts True, so the assertion passes only if the blank-state reading really ran.
        Dim sendEnabledWhileBlank As Boolean = True
        Dim log As String = RunAgainstServer(Sub()
                                                 Dim frm As New FrmFeedback()
                                                 frm.Show()
                                                 Dim send As Button = DirectCast(frm.Controls.Find("Button_Send", True)(0), Button)
                                                 Pump(Function() False, 600)
                                                 sendEnabledWhileBlank = send.Enabled
                                                 ' The # and & carry meaning in a URL, so they test
                                                 ' the text's escaping.
                                                 frm.Controls.Find("TextBox_Like", True)(0).Text = "the crossfader #1 & the loops"
                                                 Pump(Function() False, 600)
                                                 ' Cancel answers any modal box the send opens, so
                                                 ' the click can't block the thread.
                                                 AnswerModals(frm, DialogResult.Cancel, Sub() send.PerformClick())
                                             End Sub)
        Assert.False(sendEnabledWhileBlank)
        Assert.Contains("GET /feedback.htm?Feedback=", log)
        ' CR is stripped so the check holds for either line ending.
        Assert.Contains("Thing I like: the crossfader #1 & the loops" & vbLf & "Thing I didn't like:", log.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub SendReportSendsTheBufferedLogToTheServer()
        Dim mainModule As Type = GetType(FrmMain).Assembly.GetType("DJMusicMixer.MainModule")
        Dim log As String = RunAgainstServer(Sub()
                                                 ' Puts a line in the buffered log first, so
                                                 ' SendReport has something to send.
                                                 mainModule.GetMethod("LogsForm_Add").Invoke(Nothing, New Object() {"deck A could not load track #2.mp3"})
                                                 mainModule.GetMethod("SendReport").Invoke(Nothing, Nothing)
                                             End Sub)
        Assert.Contains("GET /report.htm?", log)
        Assert.Contains("deck A could not load track #2.mp3", log)
    End Sub

End Class
