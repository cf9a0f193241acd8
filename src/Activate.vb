' Stand-in for the licence module. The licence service cannot be had, so this plain stand-in always
' refuses: the program is never reported as activated, and no key, setting or date changes that.
Imports System.Net

Module Activate

    Public Enum LicenseReportType
        NotActivated = 0
        Activated = 1
    End Enum

    Public App_IsActivated As LicenseReportType = LicenseReportType.NotActivated

    Public Const App_Sign As String = ""

    Public Function IsAppActivated() As LicenseReportType
        Return LicenseReportType.NotActivated
    End Function

    ''' <summary>
    ''' Always refuses the code, telling the user why.
    ''' </summary>
    Public Function UserActivate(ByVal UserName As String, ByVal ActivationCode As String) As Boolean
        If CheckInternetConnection() Then
            MyMessageBox(Nothing, My.Resources.GlobalString.UserActivate_TheActivationKeyIsIncorrect, My.Resources.GlobalString.UserActivate_Attention, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            MyMessageBox(Nothing, My.Resources.GlobalString.UserActivate_YouNeedToBeConnectedToTheInternetToActivateYourKey, My.Resources.GlobalString.UserActivate_Attention, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Compares the running version with the newest one the server names (version.htm beside the settings
    ''' document). A newer version is always told; "up to date" and "no connection" only when asked.
    ''' </summary>
    Public Sub CheckUpdate(ByVal ShowMessage As Boolean)
        Dim Newest As Version
        Try
            Newest = New Version(Trim(New WebClient().DownloadString(New Uri(New Uri(My.Settings.SendEmailSettingLink), "version.htm"))))
        Catch ex As Exception
            LogsForm_Add(ex.Message & " at checking for updates..")
            If ShowMessage Then MyMessageBox(Nothing, My.Resources.GlobalString.frmDownload_StartDownload_YouNeedToBeConnectedToTheInternet, My.Resources.GlobalString.CheckUpdate_CheckForUpdates, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        If Newest > My.Application.Info.Version Then
            MyMessageBox(Nothing, My.Resources.GlobalString.CheckUpdate_ThereIsANewVersionOfDJMusicMixerAvailable & " (" & Newest.ToString & ")", My.Resources.GlobalString.CheckUpdate_CheckForUpdates, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf ShowMessage Then
            MyMessageBox(Nothing, My.Resources.GlobalString.CheckUpdate_YourSoftwareIsUpToDate, My.Resources.GlobalString.CheckUpdate_CheckForUpdates, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' True when the host of the server (the settings document's address) answers at all.
    ''' </summary>
    Public Function CheckInternetConnection() As Boolean
        Try
            Dim request As WebRequest = WebRequest.Create(New Uri(My.Settings.SendEmailSettingLink).GetLeftPart(UriPartial.Authority))
            request.Timeout = 5000
            request.GetResponse().Close()
        Catch ex As WebException
            Return ex.Response IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Function GetActivationInfo() As String
        Return LicenseReportType.NotActivated.ToString
    End Function

    ''' <summary>
    ''' The data comes unencrypted, so it is returned as it is.
    ''' </summary>
    Public Function GetDecryptedString(ByVal Data As String, ByVal Key As String) As String
        Return Data
    End Function

End Module
