' The form's Load handler picks a user interface culture from a saved registry setting and applies
' it to the current thread, then sets up the data dictionary and players, the training animation,
' knob images, playlist icons and totals, and the time label font. The culture is set first so
' that all later steps in the handler run under it. If player setup reports failure the form is
' asked to close. Any exception stops the remaining steps and is written to the log form with the
' handler name appended.
Imports System.Globalization
Imports System.IO
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    REM --------------------------------------------------------
    REM --------------------------------------------------------

    REM -----------------------------------------------------------------------
    Private Sub FrmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim sLanguage As String
            Dim sText As String
            REM --------------------------------------------
            'Do not Localize following Language ID's ("en", zh-CN, de-DE, or es)
            Original_OS_Language = My.Application.Culture.ToString
            ' The saved language name is the current culture name with one substring replaced,
            ' while the language field above keeps the culture exactly as reported.
            Original_OS_LanguageName = Replace(My.Application.Culture.Name, "ReplaceFrom", "ReplaceTo")
            REM ---------------------------------------------------------------------------
            sLanguage = "en-US"
            ' A missing key or value gives no text after CStr and Trim, so the en-US default
            ' chosen above is kept.
            sText = Trim(CStr(My.Computer.Registry.GetValue(My.Settings.RegistryPath, "Language", "")))
            REM ----------------------------------------------------------
            Select Case sText
                Case "Language01"
                    sLanguage = "Culture01"
                Case "Language02"
                    sLanguage = "Culture02"
                Case "Language03"
                    sLanguage = "Culture03"
                Case "Language04"
                    sLanguage = "Culture04"
                Case "Language05"
                    sLanguage = "Culture05"
                Case "Language06"
                    sLanguage = "Culture06"
                Case "Language07"
                    sLanguage = "Culture07"
                Case "Language08"
                    sLanguage = "Culture08"
                Case "Language09"
                    sLanguage = "Culture09"
                Case "Language10"
                    sLanguage = "Culture10"
                Case "Language11"
                    sLanguage = "Culture11"
                Case "Language12"
                    sLanguage = "Culture12"
                Case "Language13"
                    sLanguage = "Culture13"
                Case "Language14"
                    sLanguage = "Culture14"
                Case "Language15"
                    sLanguage = "Culture15"
                Case "Culture16"
                    sLanguage = "Culture16"
                Case "Culture17"
                    sLanguage = "Culture17"
                Case "Culture18"
                    sLanguage = "Culture18"
                Case "Culture19"
                    sLanguage = "Culture19"
                ' Text that is not a valid culture name makes the CultureInfo constructor below
                ' throw, so the catch block logs it and every later setup step is skipped.
                Case Is <> ""
                    sLanguage = sText
            End Select
            ' Resource lookup and formatting of numbers and dates get the same culture.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(sLanguage)
            Thread.CurrentThread.CurrentCulture = New CultureInfo(sLanguage)
            REM ---------------------------------------------------------------------------
            dpivalue = CInt(AdjustDpiScale.GetDpiScale(Me).Value)
            REM -----------------------------------------------------------------------
            Setup_DataDictionary()
            REM -----------------------------------------------------------------------
            If Not Players_Init() Then
                ' No Exit Sub follows, so the rest of this handler still runs after the close
                ' request.
                Me.Close()
            End If
            REM -----------------------------------------------------------------------
            TrainingMotion = New TrainingMotionImage(PictureBox_Training1, TrainingMotionImage.DirectionType.DownUp, 10, 6000, 40)
            REM -----------------------------------------------------------------------
            m_nCurrentPosInPixels(0) = -1
            m_nCurrentPosInPixels(1) = -1
            m_nCurrentPosInPixels(4) = -1
            REM -----------------------------------------------
            'Change all Knob skins---------------
            Knob_High_PLAYER1.Image = My.Resources.knob_player1
            Knob_Mid_PLAYER1.Image = My.Resources.knob_player1
            Knob_Low_PLAYER1.Image = My.Resources.knob_player1
            Knob_Filter_PLAYER1.Image = My.Resources.knob_player1
            REM ------------------------------------------------
            Knob_High_PLAYER2.Image = My.Resources.knob_player2
            Knob_Mid_PLAYER2.Image = My.Resources.knob_player2
            Knob_Low_PLAYER2.Image = My.Resources.knob_player2
            Knob_Filter_PLAYER2.Image = My.Resources.knob_player2
            REM -----------------------------------------------
            'Set full color Icons in a PlayListView.-------------------------------------------------------------
            ImageList_Small_Playlist.Images.Add(My.Resources.audio_format)
            ImageList_Small_Playlist.Images.Add(My.Resources.video_format)
            ImageList_Small_Playlist.Images.Add(My.Resources.file_playing_blue)
            ImageList_Small_Playlist.Images.Add(My.Resources.file_playing_red)
            ' SetKeyName works on fixed positions 0 to 3 whatever the list held before the four
            ' Adds, so these keys name the images at those positions, not necessarily the ones
            ' just added.
            ImageList_Small_Playlist.Images.SetKeyName(0, "file")
            ImageList_Small_Playlist.Images.SetKeyName(1, "file_folder")
            ImageList_Small_Playlist.Images.SetKeyName(2, "audio_format")
            ImageList_Small_Playlist.Images.SetKeyName(3, "video_format")
            PlayListView_ShowTotalItems()
            REM -----------------------------------------------------------------------
            PlayListView_ShowTotalTimes()
            REM -----------------------------------------------
            If dpivalue = 1 Then
                Label_Time.Font = New Font("Segoe UI", 15 * dpivalue, FontStyle.Italic)
            Else
                Label_Time.Font = New Font("Segoe UI", 8 * dpivalue, FontStyle.Italic)
            End If
            Label_Time.ForeColor = Color.FromArgb(255, 31, 188, 255)
            ' If Segoe UI is not installed, the font system substitutes another family and the
            ' name differs, so the label falls back to a non-italic font of 8 × dpivalue points.
            If Label_Time.Font.Name <> "Segoe UI" Then
                Label_Time.Font = New Font("", 8 * dpivalue)
            End If
            REM ----------------------------------------------------------
        Catch ex As Exception
            ' Only the message is logged, so the exception type and stack trace are lost.
            LogsForm_Add(ex.Message & " (FrmMain_Load)")
        End Try
    End Sub

End Class
