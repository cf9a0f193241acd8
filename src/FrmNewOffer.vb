Imports System.Threading
Imports System.Globalization
Imports System.Net
Imports System.ComponentModel
Imports System.Text
Imports DJMusicMixer.Activate
''' <summary>
''' Shows a promotional offer window whose picture, link and button styling come from a remote
''' key=value list, and reports to the same server when the offer is seen or its link is followed.
''' Load checks connectivity, downloads the list, finds this application's index, chooses licensed
''' or trial keys for the UI language, downloads the picture, sizes the form to it and styles the
''' controls, closing the form on any failure. OfferShown, set only when Load finishes, and
''' OffersViewed, set by the link button, together decide which single report is sent. The
''' don't-show checkbox is stored in the registry and suppresses later loads while the server keeps
''' it visible.
''' </summary>
Public Class FrmNewOffer
    ''' <summary>
    ''' Compared against each APP_NAME_n_ entry to find APP_ID_NO, which stays 0 if no index from 0
    ''' to 100 matches.
    ''' </summary>
    Dim APP_NAME As String = "MusicBeeLC"
    Dim APP_ID_NO As Integer = 0
    Dim APP_BG As String = ""
    Dim APP_LINK As String = ""
    Dim APP_DONTSHOW As String = ""
    Dim APP_Button_Link_Text As String = ""
    Dim APP_Button_Close_Text As String = ""
    ''' <summary>
    ''' Set after a visit report so the link button reports once and closing sends no view report.
    ''' </summary>
    Dim OffersViewed As Boolean = False
    Dim OfferShown As Boolean = False
    ''' <summary>
    ''' Uppercase two-letter code that ends every per-language key, so an English UI looks up keys
    ''' such as ..._Link_EN.
    ''' </summary>
    Dim OffersLng As String = UCase(My.Application.Culture.TwoLetterISOLanguageName)
    Dim ReportStr As String = ""
    Dim ActivateStatus As String = ""

    Private Sub FrmNewOffer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Read back in Load, where it hides the offer on later runs.
            If CheckBox_DontShow.Checked = True Then
                My.Computer.Registry.SetValue(My.Settings.RegistryPath, "NewOpViewed", "Deactivated")
            End If
            If DJMusicMixer.Activate.App_IsActivated = LicenseReportType.Activated Then
                ActivateStatus = "Activated"
            Else
                ActivateStatus = "Deactivated"
            End If
            ' A view is reported only if Load displayed the offer and no visit was already
            ' reported.
            If OffersViewed = False AndAlso OfferShown = True Then
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                ' Signature, activation state, OS language and the link minus its report marker
                ' and base address, joined by CRLF and appended unescaped to the query.
                ReportStr = String.Concat(DJMusicMixer.Activate.App_Sign, vbCrLf, ActivateStatus, vbCrLf, MainModule.Original_OS_Language, vbCrLf, Replace(Replace(APP_LINK, "Report_Type=-1", ""), "http://www.offers.example/SiteSearch", ""))
                Dim OfferStr As String = "http://www.offers.example/AppsReport.htm?Viewed="
                Dim wrquest As New WebClient
                ' The response is ignored and the empty Catch swallows any error, so closing
                ' always proceeds.
                wrquest.DownloadString(OfferStr & ReportStr)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmNewOffer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim CultureEnglish As New CultureInfo("en-US")
            ' Culture-sensitive conversions below, such as CBool on the server text, run under
            ' English rules.
            Thread.CurrentThread.CurrentCulture = CultureEnglish
            Thread.CurrentThread.CurrentUICulture = CultureEnglish
            If CheckInternetConnection() = True Then
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                Dim OffersSite As String = "http://www.offers.example/AppsData.htm"
                Dim wrquest As New WebClient
                wrquest.Encoding = Encoding.UTF8
                Dim wrstr As String = wrquest.DownloadString(OffersSite)
                Dim wrstrx As String = Trim(wrstr)
                If wrstrx = "" Then
                    Close()
                    Exit Sub
                End If
                ' Missing keys come back as the empty default, so unused indices never match the
                ' name.
                For I As Integer = 0 To 100
                    ' GetTag appends the equals sign itself, so this searches for text like
                    ' APP_NAME_3_=.
                    If GetTag(wrstr, "APP_NAME_" & I.ToString & "_", "") = APP_NAME Then
                        APP_ID_NO = I
                        Exit For
                    End If
                Next
                ' Licensed installs read the plain keys, others the _Trial_ variants; both
                ' branches fill the same five fields.
                If DJMusicMixer.Activate.App_IsActivated = LicenseReportType.Activated Then
                    APP_BG = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Picture_File_" & OffersLng & "=", "")
                    ' Without a picture there is nothing to show, so the form closes before any
                    ' further download.
                    If APP_BG = "" Then
                        Close()
                        Exit Sub
                    End If
                    APP_LINK = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Link_" & OffersLng & "=", "")
                    APP_DONTSHOW = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_DontShow_" & OffersLng & "=", "")
                    APP_Button_Link_Text = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Button_Link_Text_" & OffersLng & "=", "")
                    APP_Button_Close_Text = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Button_Close_Text_" & OffersLng & "=", "")
                Else
                    APP_BG = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Trial_Picture_File_" & OffersLng & "=", "")
                    If APP_BG = "" Then
                        Close()
                        Exit Sub
                    End If
                    APP_LINK = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Trial_Link_" & OffersLng & "=", "")
                    APP_DONTSHOW = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Trial_DontShow_" & OffersLng & "=", "")
                    APP_Button_Link_Text = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Trial_Button_Link_Text_" & OffersLng & "=", "")
                    APP_Button_Close_Text = GetTag(wrstr, "APP_ID_NO_" & APP_ID_NO.ToString & "_Trial_Button_Close_Text_" & OffersLng & "=", "")
                End If
                Dim byteImage As [Byte]()
                ' APP_BG is an address; its bytes are decoded into the bitmap shown full-size in
                ' the picture box.
                byteImage = wrquest.DownloadData(APP_BG)
                Dim mstream As New System.IO.MemoryStream(byteImage)
                Dim imgA As Bitmap
                imgA = Image.FromStream(mstream)
                PictureBox_Ads.Image = imgA
                PictureBox_Ads.SizeMode = PictureBoxSizeMode.Zoom
                PictureBox_Ads.BackColor = Me.BackColor
                ' Form size is the image size times the DPI scale, e.g. a 600x400 picture at scale
                ' 1.5 gives a 900x600 form.
                Me.Size = New Size(CInt(PictureBox_Ads.Image.Width * AdjustDpiScale.GetDpiScale(Me).Value), CInt(PictureBox_Ads.Image.Height * AdjustDpiScale.GetDpiScale(Me).Value))
                Dim ContentTmp() As String
                Dim ContentTmpX() As String
                Dim ContentTmpD() As String
                ' Each button value is text;forecolor;backcolor with HTML colours; fewer than
                ' three parts raises an index error that the Catch turns into Close.
                ContentTmp = Split(APP_Button_Link_Text, ";")
                Button_Link.Text = ContentTmp(0)
                Button_Link.ForeColor = ColorTranslator.FromHtml(ContentTmp(1))
                Button_Link.BackColor = ColorTranslator.FromHtml(ContentTmp(2))
                ContentTmpX = Split(APP_Button_Close_Text, ";")
                Button_Close.Text = ContentTmpX(0)
                Button_Close.ForeColor = ColorTranslator.FromHtml(ContentTmpX(1))
                Button_Close.BackColor = ColorTranslator.FromHtml(ContentTmpX(2))
                ContentTmpD = Split(APP_DONTSHOW, ";")
                CheckBox_DontShow.Text = ContentTmpD(0)
                CheckBox_DontShow.ForeColor = ColorTranslator.FromHtml(ContentTmpD(1))
                ' The third part of the don't-show value decides whether the checkbox appears at
                ' all.
                CheckBox_DontShow.Visible = CBool(ContentTmpD(2))
                ' A stored Deactivated flag suppresses the offer only while the server keeps the
                ' checkbox visible; a missing value reads as Activated.
                If My.Computer.Registry.GetValue(My.Settings.RegistryPath, "NewOpViewed", "Activated") = "Deactivated" And CheckBox_DontShow.Visible = True Then
                    Close()
                    Exit Sub
                End If
                ' Only reached after every lookup and styling step succeeded, which enables the
                ' view report on closing.
                OfferShown = True
                Opacity = 100
                CenterToParent()
            Else
                Close()
            End If
        Catch ex As Exception
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only for a WebException from a request to a fixed public site; other
    ''' exceptions reach Load's Catch, which closes the form.
    ''' </summary>
    Private Function CheckInternetConnection() As Boolean
        Try
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Dim request As WebRequest = WebRequest.Create("http://www.google.com")
            Dim response As WebResponse = request.GetResponse()
            response.Close()
        Catch ex As WebException
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Splits the list on line feeds and, for every line containing the uppercased tag plus an
    ''' equals sign, removes that text and keeps the remainder, so the last matching line wins; a
    ''' blank result or an error gives DefaultValue.
    ''' </summary>
    Private Function GetTag(ByVal TagsListData As String, ByVal TagName As String, Optional ByVal DefaultValue As String = "-1") As String
        Dim TmpValue As String = ""
        Dim rtValue As String
        rtValue = DefaultValue
        Try
            TmpValue = ""
            Dim LinesData() As String = TagsListData.Split(vbLf)
            For A As Integer = 0 To LinesData.Length - 1
                TmpValue = LinesData(A)
                If TmpValue.Contains(UCase(TagName) & "=") = True Then
                    rtValue = TmpValue.Replace(UCase(TagName) & "=", "")
                End If
            Next
        Catch ex As Exception
            rtValue = Trim(DefaultValue)
        End Try
        If Trim(rtValue) = "" Then
            rtValue = DefaultValue
        End If
        Return rtValue
    End Function

    ''' <summary>
    ''' Handles both buttons and tells them apart by the sender's Name.
    ''' </summary>
    Private Sub Button_Close_Click(sender As Object, e As EventArgs) Handles Button_Close.Click, Button_Link.Click
        Try
            If DJMusicMixer.Activate.App_IsActivated = LicenseReportType.Activated Then
                ActivateStatus = "Activated"
            Else
                ActivateStatus = "Deactivated"
            End If
            Dim SenderName As Object = sender.Name
            If SenderName = "Button_Link" Then
                ' Only http and https links are opened in the default handler.
                If APP_LINK.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse APP_LINK.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                    Process.Start(APP_LINK)
                End If
                If OffersViewed = False Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                    ReportStr = String.Concat(DJMusicMixer.Activate.App_Sign, vbCrLf, ActivateStatus, vbCrLf, MainModule.Original_OS_Language, vbCrLf, Replace(Replace(APP_LINK, "Report_Type=-1", ""), "http://www.offers.example/SiteSearch", ""))
                    Dim OffersLink As String = "http://www.offers.example/AppsReport.htm?Visit_Site="
                    Dim wrquest As New WebClient
                    wrquest.DownloadString(OffersLink & ReportStr)
                End If
                ' Skipped if the report throws, so a failed visit report leaves the closing view
                ' report enabled.
                OffersViewed = True
            ElseIf SenderName = "Button_Close" Then
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
