' Helpers for file-type checks, logging, error reporting and system information, all sharing
' module-level state such as Report_ErrorMsg and AdminMode. Outside admin mode, LogsForm_Add
' collects log text into Report_ErrorMsg, and SendReport later sends that text to a remote
' endpoint together with a system profile. That profile is built from GetOSVersion,
' GetDriveFreeSize and other probes. SendReport reads its endpoint and permission list from a
' downloaded, decrypted string whose fields are read with GetTag. The WMI probes catch their own
' exceptions and return a placeholder string instead of throwing.
Imports System.IO
Imports System.Net
Imports System.Management


Partial Module MainModule

    Public Function IsSupported(FileName As String) As Boolean
        Try

            Dim FileSupported As String = ""

            ' The extension is stripped of its dot and lowercased before the lookup, so
            ' "Movie.MKV" is looked up as "mkv". A name with no extension is looked up as an empty
            ' key.
            Return Dictionary_Input_Format.TryGetValue(Replace(Path.GetExtension(FileName), ".", "").ToLower, FileSupported)

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub LogsForm_Add(Text As String)
        Try

            ' Outside admin mode, text only builds up in Report_ErrorMsg for SendReport, and the
            ' logs form is not touched. In admin mode the reverse holds, so that text never
            ' reaches a report.
            If AdminMode = False Then
                Report_ErrorMsg &= Text & vbCrLf
                Exit Sub
            End If

            FrmLogs.TextBox_ErrorMsg.Text = FrmLogs.TextBox_ErrorMsg.Text & Text & vbCrLf
            ' Moving the caret to the end before ScrollToCaret keeps the newest line in view.
            FrmLogs.TextBox_ErrorMsg.SelectionStart = FrmLogs.TextBox_ErrorMsg.TextLength
            FrmLogs.TextBox_ErrorMsg.ScrollToCaret()

        Catch ex As Exception
        End Try
    End Sub

    Public Sub SendReport()
        Try

            ' VB's Or does not short-circuit, so the connection check runs even when there is
            ' nothing to report.
            If Activate.CheckInternetConnection() = False Or Trim(Report_ErrorMsg) = "" Then Exit Sub     'Not connected to internet or nothing to report

            ' Removes any "Sent" lines and em dashes from the log before it goes into the report.
            Report_ErrorMsg = Replace(Report_ErrorMsg, "Sent" & vbCrLf, "")
            Report_ErrorMsg = Replace(Report_ErrorMsg, "—", "")
            FrmMain.Refresh()

            ' Forces TLS 1.2 for both web requests below.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            '============   GET DATA================
            Dim Data As String = New WebClient().DownloadString(My.Settings.SendEmailSettingLink)
            ' The last 20 characters are passed as the second argument and the rest as the first.
            ' A response shorter than 20 characters makes Left throw, and the catch then ends the
            ' send silently.
            Data = Activate.GetDecryptedString(Left(Data, Data.Length - 20), Right(Data, 20))

            Dim Index As Integer = 0
            Dim Email As String = ""
            Dim SendAsPassword As Boolean = False
            Dim tag As String

            ' Reads tags e0, e1, e2 and so on until the first missing index, because GetTag
            ' returns the empty default for it. If any entry exactly matches this product's name
            ' and version, the report may be sent.
            Do

                Email = ""

                Email = GetTag(Data, "E" & Index.ToString, "")

                If Email = My.Application.Info.ProductName & " v" & My.Application.Info.Version.ToString Then

                    SendAsPassword = True

                End If

                Index += 1

            Loop While Email <> ""

            If SendAsPassword = True Then

                Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
                Dim ScreenResolution As String = ScreenWidth.ToString & "x" & Screen.PrimaryScreen.Bounds.Height.ToString

                Dim Output As String

                Output = My.Application.Info.ProductName & vbCrLf & "Version: " &
                    My.Application.Info.Version.ToString & vbCrLf & "Activated: " &
                    Activate.IsAppActivated().ToString & vbCrLf & "Activation Infos: " &
                    Activate.GetActivationInfo() & vbCrLf & "OS: " &
                    GetOSVersion() & vbCrLf & "OS Language: " &
                    Original_OS_Language & vbCrLf & "Input Language: " &
                    Trim(My.Computer.Registry.GetValue(My.Settings.RegistryPath, "Lang", "")) & vbCrLf & "Screen Resolution: " &
                    ScreenResolution & vbCrLf & "Colors: " &
                    Screen.PrimaryScreen.BitsPerPixel.ToString & "-bit" & vbCrLf & "Processors: " &
                    Environment.ProcessorCount.ToString & vbCrLf & "Ram: " &
                    RoundObjectSize(BytesConvert(My.Computer.Info.TotalPhysicalMemory.ToString)) & vbCrLf & "System drive: " &
                    Replace(Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar).ToString, "\", "") &
                    GetDriveFreeSize(Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar).ToString, ShowDiscSize.ConvertedSize) & vbCrLf & "Errors and Logs: " &
                    Report_ErrorMsg & vbCrLf

                ' CRLF is reduced to LF before escaping, so each line break costs one escaped
                ' character in the query string instead of two. The whole report is appended after
                ' "?" to the ZUrl value.
                tag = GetTag(Data, "ZUrl", "") & "?" & Uri.EscapeDataString(Replace(Output, vbCrLf, vbLf))

                ' Send Logs
                Dim myWebClient As Net.WebClient = New System.Net.WebClient
                myWebClient.DownloadString(tag)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Public Function GetAntivirus() As String
        Try

            Dim AntivirusString As String = String.Empty

            ' Queries SecurityCenter on XP and SecurityCenter2 on other systems.
            For Each manageobject As ManagementObject In New ManagementObjectSearcher("Root\SecurityCenter" & CStr(IIf(My.Computer.Info.OSFullName.Contains("XP"), "", "2")), "SELECT * FROM AntivirusProduct").Get()
                ' Display names are joined with no separator between them.
                AntivirusString = AntivirusString & CStr(manageobject.Item("displayName"))
            Next

            If AntivirusString = String.Empty Then
                Return "Nope!"
            Else
                Return AntivirusString
            End If

        Catch ex As Exception
            ' Both "no product found" and failure give "Nope!" here, while GetFirewall returns
            ' "Unknown" on failure.
            Return "Nope!"
        End Try
    End Function

    Public Function GetFirewall() As String
        Try

            Dim FrirewallString As String = String.Empty

            For Each manageobject As ManagementObject In New ManagementObjectSearcher("Root\SecurityCenter" & CStr(IIf(My.Computer.Info.OSFullName.Contains("XP"), "", "2")), "SELECT * FROM FirewallProduct").Get()
                FrirewallString = FrirewallString & CStr(manageobject.Item("displayName"))
            Next

            If FrirewallString = String.Empty Then
                Return "Nope!"
            Else
                Return FrirewallString
            End If

        Catch ex As Exception
            Return "Unknown"
        End Try
    End Function

    Public Function GetOSVersion() As String
        Dim OSInfo As String = ""
        Try

            Dim search As ManagementObjectSearcher = New ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
            For Each info As Object In search.Get()
                Dim OSName As String = CStr(info("Name"))
                ' Gives "version name". If several instances come back, the last one wins, and
                ' failure leaves the result empty.
                OSInfo = CStr(info("Version")) & " " & OSName
            Next

        Catch ex As Exception
        End Try

        Return OSInfo
    End Function

    Public Function ProcessorSpeed() As String
        Try
            Dim GHz As String = ""

            ' Get Current Clock Speed
            For Each obj As Object In GetObject("winmgmts:root\cimv2").ExecQuery("select * from Win32_Processor")

                If GHz <> "" Then
                    GHz = GHz & vbCrLf
                End If

                ' Each processor adds one line holding its WMI CurrentClockSpeed value, in MHz.
                GHz = GHz & CStr(obj.CurrentClockSpeed)

            Next

            Return GHz

        Catch ex As Exception
            Return ""
        End Try

    End Function


    Public Function GetDriveFreeSize(DriveName As String, ShowSize As ShowDiscSize) As String
        Try
            Dim LocaleDrives As DriveInfo() = DriveInfo.GetDrives
            Dim SystemDriveSize As Long = 0

            'Look inside array
            For Each Drive As DriveInfo In LocaleDrives 'Scans EVERY HD

                ' The match ignores case, so "c:\" matches "C:\". A drive that is missing or not
                ' ready leaves the size at 0.
                If Drive.Name.ToLower = DriveName.ToLower Then 'It's the system drive

                    If Drive.IsReady Then 'Disk(Usb or others) is ready.

                        SystemDriveSize = Drive.AvailableFreeSpace

                    End If

                End If
            Next

            ' BytesSize returns the raw byte count, and any other option returns the formatted
            ' size.
            If ShowSize = ShowDiscSize.BytesSize Then
                Return SystemDriveSize.ToString
            End If

            Return RoundObjectSize(BytesConvert(SystemDriveSize.ToString))

        Catch ex As Exception
            ' The Integer 0 is converted to the string "0".
            Return 0
        End Try

    End Function

    Private Function GetTag(TagsListData As String, TagName As String, Optional DefaultValue As String = "-1") As String

        Dim count As Integer

        Dim Value As String = DefaultValue

        Try
            ' The data is a list of name=value fields separated by "|".
            Dim Datas As String() = Split(TagsListData, "|")

            count = 0

            Do While count < Datas.Length

                Dim ThisTag As String = Datas(count)

                ' The match is case-sensitive on the field text but uses the lowercased tag name.
                ' It is a substring test, so "e1=" also matches a field named "ze1=". When several
                ' fields match, the last one wins.
                If ThisTag.Contains(TagName.ToLower & "=") Then
                    Value = ThisTag.Replace(TagName.ToLower & "=", "")
                End If

                count += 1

            Loop

        Catch ex As Exception
            Value = Trim(DefaultValue)
        End Try

        ' A blank or whitespace-only value falls back to the default.
        If Trim(Value) = "" Then Value = DefaultValue

        Return Value

    End Function


    Public Function CopyFromRecources(ResFileName As String, DestPath As String) As Boolean
        Try

            ' A missing resource or an unwritable path ends up in the catch below.
            IO.File.WriteAllBytes(DestPath, My.Resources.ResourceManager.GetObject(ResFileName))

            Return True

        Catch ex As Exception
            ' The message box shows the error to the user, and the same details are logged with
            ' the resource name and destination path.
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

            LogsForm_Add(ex.ToString & ControlChars.NewLine & "( " & ResFileName & " )" & ControlChars.NewLine & "( " & DestPath & " )" & ControlChars.NewLine)

            Return False

        End Try
    End Function

    Public Function IsUnicode(input As String) As Boolean

        ' Compares byte counts in ASCII and UTF-8. ASCII gives one byte per character, while UTF-8
        ' needs more for non-ASCII text: "é" gives 1 against 2, so True, and "abc" gives 3 against
        ' 3, so False. A null input is not caught here.
        Dim asciiBytesCount As Integer = System.Text.Encoding.ASCII.GetByteCount(input)
        Dim unicodBytesCount As Integer = System.Text.Encoding.UTF8.GetByteCount(input)

        Return Not (asciiBytesCount = unicodBytesCount)
    End Function

End Module
