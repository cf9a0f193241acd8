Imports System.Management
Imports System.IO

Public Class FrmFeedback

#Region "Form events"
  Sub New()

    InitializeComponent()

  End Sub

  ''' <summary>
  ''' Polls the two text boxes so Send is enabled only while at least one has non-blank text; text
  ''' that is only spaces counts as empty.
  ''' </summary>
  Private Sub Timer_CheckEmpty_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_CheckEmpty.Tick

    'if textbox_like and textbox_dislike are empty
    If Trim(TextBox_Like.Text) = "" And Trim(TextBox_Dislike.Text) = "" Then
      'disable button
      Button_Send.Enabled = False
    Else
      Button_Send.Enabled = True
    End If

  End Sub

  ''' <summary>
  ''' Checks connectivity, downloads the remote settings text and decrypts it, then sends the
  ''' feedback only if the local send count allows it and the settings contain a non-empty SEND tag
  ''' equal to "1".
  ''' </summary>
  Private Sub Button_Send_Click(sender As System.Object, e As System.EventArgs) Handles Button_Send.Click
    Try
      'check internet
      If CheckInternetConnection() = False Then
        ' With no connection the method returns here, so this is the only path that skips the
        ' thank-you message and leaves the form open.
        MessageBox.Show(My.Resources.GlobalString.frmDownload_StartDownload_YouNeedToBeConnectedToTheInternet, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Sub
      End If

      'set security
      System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

      'download web page
      Dim FileString As String = New Net.WebClient().DownloadString(My.Settings.SendEmailSettingLink)

      'check if encrypted
      FileString = GetDecryptedString(Microsoft.VisualBasic.Right(FileString, Len(FileString) - 20), Microsoft.VisualBasic.Left(FileString, 20))

      'e-mail demand
      If Val(My.Settings.FeedBack_Time) <= 10 And Trim(FileString) <> "" And (GetTag(FileString, "Send", "") = "1") Then

        'count sent feedbacks
        My.Settings.FeedBack_Time = CStr(Val(My.Settings.FeedBack_Time) + 1)
        'disable button
        sender.Enabled = False

        'variables
        Dim WindowsAutoLoginUser As String = ""
        Dim WindowsAutoLoginDomain As String = ""
        Dim ScreenSize As String = ""
        Dim VideoCardName As String = ""
        Dim Ram As String = ""
        'get screen size
        ScreenSize = Screen.PrimaryScreen.Bounds.Width.ToString & Chr(215) & Screen.PrimaryScreen.Bounds.Height.ToString
        ' Kept in its own Try so a failure in the WMI query or the registry reads is only logged,
        ' and the message is still built with those fields left empty.
        Try
          'select video controller data, windows auto login user and domain come from winlogon settings
          Dim oSearcher As New ManagementObjectSearcher("select CurrentHorizontalResolution,Currentverticalresolution,Name,AdapterRAM from Win32_VideoController")
          ' With several video controllers, each pass overwrites the values, so the last adapter
          ' returned is the one reported.
          For Each oQueryObject As ManagementBaseObject In oSearcher.Get
            VideoCardName = oQueryObject.Item("Name").ToString
            ' A null AdapterRAM makes Item return Nothing, so ToString throws and the inner Catch
            ' logs it.
            Ram = oQueryObject.Item("AdapterRAM").ToString

          Next
          WindowsAutoLoginUser = Convert.ToString(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DefaultUserName", ""))
          WindowsAutoLoginDomain = Convert.ToString(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "DefaultDomainName", ""))
        Catch ex As Exception
          'add error to log
          LogsForm_Add(ex.Message & " at getting video card info..")
        End Try

        ' The disk line joins the root of the system directory, for example "C:\", with that
        ' drive's free size. The user's three text boxes go at the end.
        Dim BodyString As String = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString & vbNewLine & _
          "Activated: " & IsAppActivated().ToString & " - " & _
          GetActivationInfo() & vbNewLine & _
          GetOSVersion() & vbNewLine & _
          "OS Language: " & Original_OS_Language & vbNewLine & _
        "User language: " & My.Application.Culture.TwoLetterISOLanguageName & vbNewLine & _
          "Antivirus / Firewall: " & GetAntivirus() & " / " & _
          GetFirewall() & vbNewLine & _
          ScreenSize & Chr(215) & Screen.PrimaryScreen.BitsPerPixel.ToString & "Bits" & vbNewLine & _
          "Windows auto login user: " & WindowsAutoLoginUser & vbNewLine & _
        "Windows auto login domain: " & WindowsAutoLoginDomain & vbNewLine & _
        "Cpu cores / speed: " & Environment.ProcessorCount.ToString & " / " & _
        ProcessorSpeed() & " - " & _
        VideoCardName & vbNewLine & _
        "Video card ram: " & RoundObjectSize(BytesConvert(Ram)) & vbNewLine & _
        "Windows disk size: " & (System.IO.Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar)).ToString & _
                              GetDriveFreeSize((System.IO.Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar)).ToString, ShowDiscSize.ConvertedSize) & vbNewLine & _
        "Thing I like: " & TextBox_Like.Text & vbNewLine & _
        "Thing I didn't like: " & TextBox_Dislike.Text & vbNewLine & _
        "Email: " & TextBox_Email.Text & vbNewLine

        ' The whole body is percent-escaped into one Feedback query value after the LINK tag. Only
        ' this sent copy relabels the antivirus line, matched case-sensitively.
        Dim DestinationLink As String = GetTag(FileString, "Link", "") & "?Feedback=" & Uri.EscapeDataString(Replace(BodyString, vbNewLine & "Antivirus / Firewall: ", vbNewLine & "xuc: ", , , CompareMethod.Binary))

        'send data
        Dim wc As New System.Net.WebClient
        ' The feedback travels as this GET request. Its response is not read, and any failure is
        ' caught by the outer Catch.
        wc.DownloadString(DestinationLink)

      End If

    Catch ex As Exception
      'add error to log
      LogsForm_Add(ex.Message & " at sending email..")
    End Try

    ' Reached after a send, after a send skipped by the count or the settings, and after a logged
    ' error alike.
    MessageBox.Show(My.Resources.GlobalString.FrmFeedback_Button_Send_Click_ThankYouForTakingTheTimeToSendUsFeedback, "", MessageBoxButtons.OK, MessageBoxIcon.None)
    Me.Close()

  End Sub


  Private Sub FrmFeedback_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    ' Disposing on close means this instance cannot be shown again; a new FrmFeedback is needed
    ' each time.
    Me.Dispose()

  End Sub

  Private Sub FrmFeedback_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    'hide with Esc
    If e.KeyCode = Keys.Escape Then
      Me.Close()
    End If

  End Sub

  Private Sub FrmFeedback_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    'start timer
    Timer_CheckEmpty.Enabled = True

    'change form title
    Me.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_Feedback
    'change labels and button texts
    Label_Top.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_WeAppreciateYourFeedback
    Label_Like.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_TellUsWhatYouLiked
    Label_Dislike.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_TellUsWhatYouDidnTLikeOrWhatWentWrong
    Label_Email.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_EmailAddressOptional
    Button_Send.Text = My.Resources.GlobalString.FrmFeedback_FrmFeedback_Load_Send

  End Sub

#End Region

#Region "Functions"
  ''' <summary>
  ''' Splits the text into lines and returns the last line containing the upper-cased tag name plus
  ''' "=", with every such substring removed. For example, for the lines "SEND=1" and "LINK=x",
  ''' GetTag(text, "Send", "") returns "1". The match is case-sensitive, so a line "send=1" is not
  ''' found.
  ''' </summary>
  Private Function GetTag(ByVal TagsListData As String, ByVal TagName As String, Optional ByVal DefaultValue As String = "-1") As String
    'Parameters:
    'TagsListData: source data with tags
    'TagName: tag to find
    'DefaultValue: string returned if tagname not found

    'result
    Dim Data As String = DefaultValue

    Try

      'get Tags from string
      Dim oList() As String = Split(TagsListData, vbNewLine)

      Dim SearchData As String = ""
      'read tags data
      For i As Integer = 0 To oList.Length - 1
        SearchData = oList(i)
        ' Later matches overwrite earlier ones, so with duplicate tags the last line wins.
        If SearchData.Contains(UCase(TagName) & ("=")) = True Then
          'parse string
          Data = SearchData.Replace(UCase(TagName) & ("="), "")
        End If
      Next

    Catch ex As Exception
      Data = Trim(DefaultValue)
    End Try

    'if errors
    If Trim(Data) = "" Then
      ' A value that is blank after trimming falls back to DefaultValue, so "SEND=" yields the
      ' default, not an empty string.
      Data = DefaultValue
    End If


    Return Data

  End Function

#End Region

End Class
