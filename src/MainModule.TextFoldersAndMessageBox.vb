' Shared helpers of the main module: culture-independent case conversion, byte counts turned into
' short size strings with localized unit suffixes, a one-pixel-high gradient strip, the app's
' document folders with the settings that point into them, and a custom modal message box.
' RoundObjectSize depends on BytesConvert both to format each scaled value and to decide when
' rounding pushes it into the next unit. Most helpers catch their own exceptions, log through
' LogsForm_Add, and return the input or a fallback instead of throwing.
Imports System.Drawing.Drawing2D
Imports DJMusicMixer.MainModule
Imports System.Runtime.InteropServices

Partial Module MainModule

    '*************
    '*TextBox
    '*************
    Public Function LCaseTxt(ByVal InputStr As String) As String
        Try
            ' CultureInfo("") is the invariant culture, so the result does not change with the
            ' user's locale, as with the Turkish dotted I. If the conversion throws, for example
            ' on a null input, the input is returned unchanged.
            Dim temp1 As String = New Globalization.CultureInfo("").TextInfo.ToLower(InputStr)
            LCaseTxt = temp1
        Catch ex As Exception
            LCaseTxt = InputStr
        End Try
    End Function

    Public Function UCaseTxt(ByVal InputStr As String) As String
        Try
            ' Same invariant-culture approach as LCaseTxt; on an exception the input comes back
            ' unchanged.
            Dim temp1 As String = New Globalization.CultureInfo("").TextInfo.ToUpper(InputStr)
            UCaseTxt = temp1
        Catch ex As Exception
            UCaseTxt = InputStr
        End Try
    End Function

    ''' <summary>
    ''' Returns the number with one decimal place and no thousands separators ("F1"), so Val
    ''' reads it whole. On failure it logs and returns "0".
    ''' </summary>
    Public Function BytesConvert(ByVal value As String) As String
        Try
            ' Val reads only "." as the decimal separator, so a culture's "," is turned into one.
            If value.Contains(",") = True Then
                value = Replace(value, ",", ".")
            End If

            Dim tmp_val As Double = Val(value)

            ' F1 rounds to one decimal, so a value such as 999.96 becomes 1000.0. RoundObjectSize
            ' relies on this to push such values into the next unit.
            Return tmp_val.ToString("F1")
        Catch ex As Exception
            LogsForm_Add(ex.Message + " - " + value.ToString + ".")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Picks the power-of-1024 range that holds the byte count, divides by that unit and formats
    ''' the result through BytesConvert. Negative counts, counts of a pebibyte or more, and any
    ''' exception return the input unchanged. A non-numeric string reads as 0 through Val, but CDec
    ''' then throws, so it also comes back unchanged.
    ''' </summary>
    Public Function RoundObjectSize(ByVal ObjectSize As String) As String
        Try
            Dim nx As Integer = 1 'byte
            Dim kx As Integer = 1024 'kilo byte
            Dim mx As Integer = 1048576 'mega byte
            Dim gx As Integer = 1073741824 'giga byte
            ' tx and px exceed the Integer range, so they are Long.
            Dim tx As Long = 1099511627776 'tera byte
            Dim px As Long = 1125899906842624 'peta byte

            Dim temp As Double = Val(ObjectSize)

            If temp >= 0 AndAlso temp <= kx - 1 Then
                ' Counts from 1000 to 1023 bytes are shown as "1" KB rather than as a four-digit
                ' byte count. For example, 1010 bytes is at least 1000, so the string "1 KB" is
                ' used.
                If Val(BytesConvert(CDec(ObjectSize) / nx)) < 1000 Then
                    ObjectSize = Val(ObjectSize) / 1 & My.Resources.GlobalString.RoundObjectSize_Bytes
                Else
                    ObjectSize = "1 " + My.Resources.GlobalString.RoundObjectSize_KB
                End If
            ElseIf temp >= kx AndAlso temp <= mx - 1 Then
                ' For example, 1536 bytes gives 1.5 before the KB suffix. 1023999 bytes gives
                ' 999.999, which F1 rounds to 1000.0, so the string "1 MB" is used instead.
                If Val(BytesConvert(CDec(ObjectSize) / kx)) < 1000 Then
                    ObjectSize = BytesConvert(CDec(ObjectSize) / kx) + " " + My.Resources.GlobalString.RoundObjectSize_KB
                Else
                    ObjectSize = "1 " + My.Resources.GlobalString.RoundObjectSize_MB
                End If
            ElseIf temp >= mx AndAlso temp <= gx - 1 Then
                If Val(BytesConvert(CDec(ObjectSize) / mx)) < 1000 Then
                    ObjectSize = BytesConvert(CDec(ObjectSize) / mx) + " " + My.Resources.GlobalString.RoundObjectSize_MB
                Else
                    ObjectSize = "1 " + My.Resources.GlobalString.RoundObjectSize_GB
                End If
            ElseIf temp >= gx AndAlso temp <= tx - 1 Then
                If Val(BytesConvert(CDec(ObjectSize) / gx)) < 1000 Then
                    ObjectSize = BytesConvert(CDec(ObjectSize) / gx) + " " + My.Resources.GlobalString.RoundObjectSize_GB
                Else
                    ObjectSize = "1 " + My.Resources.GlobalString.RoundObjectSize_TB
                End If
            ElseIf temp >= tx AndAlso temp <= px - 1 Then
                If Val(BytesConvert(CDec(ObjectSize) / tx)) < 1000 Then
                    ObjectSize = BytesConvert(CDec(ObjectSize) / tx) + " " + My.Resources.GlobalString.RoundObjectSize_TB
                Else
                    ObjectSize = "1 " + My.Resources.GlobalString.RoundObjectSize_PB
                End If
            End If

            ' When no range matches, ObjectSize is still the original string.
            RoundObjectSize = ObjectSize

        Catch ex As Exception
            LogsForm_Add(ex.Message + " - " + ObjectSize.ToString + ".")
            RoundObjectSize = ObjectSize
        End Try
    End Function

    ''' <summary>
    ''' Returns a bitmap that is WidthSize pixels wide and one pixel high, or Nothing if anything
    ''' throws. A width of zero or less makes the Bitmap constructor fail.
    ''' </summary>
    Public Function MakePulseColor(ByVal WidthSize As Integer, ByVal Color1 As Color, ByVal Color2 As Color) As Bitmap
        Dim bmp As Bitmap
        Dim gradientBrush As LinearGradientBrush
        Try
            bmp = New Bitmap(WidthSize, 1)

            ' The gradient runs from the origin to (Width, Height). On a one-pixel strip, the
            ' colour therefore changes along x from Color1 to Color2.
            gradientBrush = New LinearGradientBrush(New PointF(0I, 0I), New PointF(bmp.Width, bmp.Height), Color1, Color2)
            Graphics.FromImage(bmp).FillRectangle(gradientBrush, New RectangleF(0I, 0I, bmp.Width, bmp.Height))
            MakePulseColor = bmp
        Catch ex As Exception
            LogsForm_Add(ex.Message + " - Exception - createBitmapBaseOnWidthSize().")
            MakePulseColor = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Ensures three folders exist under the user's Documents folder and sets the sampler project
    ''' and playlist paths.
    ''' </summary>
    Public Sub CreateAppFolders()
        Try
            Dim my_documents As String = (Environment.GetFolderPath(Environment.SpecialFolder.Personal))
            Dim music_mixer_folder_path As String = IO.Path.Combine(my_documents, "My Music Mixer")
            Dim sampler_projects_folder_path As String = IO.Path.Combine(my_documents, "My Music Mixer Sampler Projects")
            Dim playlists_folder_path As String = IO.Path.Combine(my_documents, "My Music Mixer Playlists")

            If My.Computer.FileSystem.DirectoryExists(music_mixer_folder_path) = False Then 'c-user-music_mixer
                My.Computer.FileSystem.CreateDirectory(music_mixer_folder_path)
            End If
            If My.Computer.FileSystem.DirectoryExists(sampler_projects_folder_path) = False Then 'c-user-My Music Mixer Sampler Projects
                My.Computer.FileSystem.CreateDirectory(sampler_projects_folder_path)
                ' A newly created sampler folder always resets the project to Sampler1.ds3 inside
                ' it. The module field and the setting are set to the same path.
                filepath_current_sampler_project = IO.Path.Combine(sampler_projects_folder_path, "Sampler1.ds3")
                My.Settings.Current_Sampler_Project = filepath_current_sampler_project
            Else
                ' When the folder already exists, the saved project path is kept. The default is
                ' used only when the setting is empty.
                If My.Settings.Current_Sampler_Project = "" Then My.Settings.Current_Sampler_Project = IO.Path.Combine(sampler_projects_folder_path, "Sampler1.ds3")
                filepath_current_sampler_project = My.Settings.Current_Sampler_Project
            End If
            If My.Computer.FileSystem.DirectoryExists(playlists_folder_path) = False Then 'c-user-My Music Mixer Playlists
                My.Computer.FileSystem.CreateDirectory(playlists_folder_path)
                ' The playlist path is overwritten on every call, with the same name in both branches.
                My.Settings.Current_PlaylistPath = IO.Path.Combine(playlists_folder_path, "Playlist.xml")
            Else
                My.Settings.Current_PlaylistPath = IO.Path.Combine(playlists_folder_path, "Playlist.xml")
            End If
        Catch ex As Exception
            ' The error is shown and logged but not rethrown, so the caller continues even if some
            ' folders are missing.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogsForm_Add(ex.Message + vbNewLine + "Couldn't create or locate all Music Mixer folders. This may cause in crashes.")
        End Try
    End Sub

#Region "MessageBox"

    ''' <summary>
    ''' Passes every argument to a FrmMessageBox and shows it modally over Owner.
    ''' </summary>
    Public Function MyMessageBox(ByVal Owner As IWin32Window, Optional ByVal text As String = "", Optional ByVal caption As String = "", Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.None, Optional ByVal customicon As Image = Nothing) As DialogResult
        Try
            Dim frm_msg As New FrmMessageBox With {.n_text = text, .n_caption = caption, .n_messageboxbutton = buttons, .n_messageboxicon = icon, .n_customicon = customicon}
            ' A minimized FrmMain is set to maximized before the modal dialog is shown.
            If FrmMain.WindowState = FormWindowState.Minimized Then FrmMain.WindowState = FormWindowState.Maximized
            Dim result As Windows.Forms.DialogResult = frm_msg.ShowDialog(Owner)
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its result is read.
            frm_msg.Dispose()
            Return result
        Catch ex As Exception
            LogsForm_Add(ex.Message + " - Exception - MyMessageBox.")
            ' On any exception, callers receive Cancel, as if the dialog had been dismissed.
            Return Windows.Forms.DialogResult.Cancel
        End Try
    End Function

#End Region

End Module
