' Thin Shared wrappers that the settings form can call instead of touching controls, VB runtime
' functions, the registry, the file system and the audio player and recorder components directly.
' Each member is a single statement that forwards its arguments to one property, method or runtime
' function and hands back the result unchanged, so errors from the wrapped call reach the caller.
' No member keeps state of its own, so calls need no particular order beyond what the wrapped
' objects require, such as reading a combo box's Items collection before clearing or adding to it.
Partial Public Class FrmSettings
    Inherits System.Windows.Forms.Form

    Friend Shared Function GetCheckBoxChecked(ByVal checkBox As CheckBox) As Boolean
        Return checkBox.Checked
    End Function

    Friend Shared Function GetTrackBarValue(ByVal trackBar As TrackBar) As Integer
        Return trackBar.Value
    End Function

    Friend Shared Function GetKeyCode(ByVal args As KeyEventArgs) As Keys
        Return args.KeyCode
    End Function

    Friend Shared Sub CloseForm(ByVal form As Form)
        form.Close()
    End Sub

    Friend Shared Sub SetFormText(ByVal form As Form, ByVal value As String)
        form.Text = value
    End Sub

    Friend Shared Sub SetButtonText(ByVal button As ButtonBase, ByVal value As String)
        button.Text = value
    End Sub

    Friend Shared Sub SetGroupBoxText(ByVal groupBox As GroupBox, ByVal value As String)
        groupBox.Text = value
    End Sub

    Friend Shared Sub SetLabelText(ByVal label As Label, ByVal value As String)
        label.Text = value
    End Sub

    Friend Shared Function GetComboBoxItems(ByVal comboBox As ComboBox) As ComboBox.ObjectCollection
        Return comboBox.Items
    End Function

    Friend Shared Sub ClearComboBoxItems(ByVal items As ComboBox.ObjectCollection)
        items.Clear()
    End Sub

    ''' <summary>
    ''' Returns the zero-based position the item took in the collection, which the caller can pass
    ''' to SetComboBoxSelectedIndex.
    ''' </summary>
    Friend Shared Function AddComboBoxItem(ByVal items As ComboBox.ObjectCollection, ByVal item As Object) As Integer
        Return items.Add(item)
    End Function

    ''' <summary>
    ''' Registry.GetValue returns defaultValue when the key exists but the value name does not, and
    ''' Nothing when the key itself is absent, so callers must expect either.
    ''' </summary>
    Friend Shared Function GetRegistryValue(ByVal registry As Microsoft.VisualBasic.MyServices.RegistryProxy, ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
        Return registry.GetValue(keyName, valueName, defaultValue)
    End Function

    Friend Shared Function ObjectToString(ByVal value As Object) As String
        Return CStr(value)
    End Function

    ''' <summary>
    ''' VB Trim gives an empty string for Nothing rather than throwing, unlike String.Trim.
    ''' </summary>
    Friend Shared Function TrimText(ByVal value As String) As String
        Return Trim(value)
    End Function

    ''' <summary>
    ''' Returns -1, 0 or 1; with textCompare True the comparison ignores case per the current
    ''' culture, so "Abc" versus "abc" gives 0, while the binary path compares character codes and
    ''' gives -1, since "A" sorts below "a". StrComp treats Nothing as an empty string.
    ''' </summary>
    Friend Shared Function CompareText(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        If textCompare Then
            Return StrComp(left, right, CompareMethod.Text)
        Else
            Return StrComp(left, right, CompareMethod.Binary)
        End If
    End Function

    ''' <summary>
    ''' An index of -1 clears the selection; any other value outside the item range raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Sub SetComboBoxSelectedIndex(ByVal comboBox As ComboBox, ByVal index As Integer)
        comboBox.SelectedIndex = index
    End Sub

    Friend Shared Function GetOutputDevicesCount(ByVal player As Global.AudioDjStudio.AudioDjStudio) As Integer
        Return player.GetOutputDevicesCount()
    End Function

    Friend Shared Function GetOutputDeviceDesc(ByVal player As Global.AudioDjStudio.AudioDjStudio, ByVal device As Short) As String
        Return player.GetOutputDeviceDesc(device)
    End Function

    Friend Shared Function GetStreamOutputDevice(ByVal player As Global.AudioDjStudio.AudioDjStudio, ByVal playerIndex As Short) As Short
        Return player.StreamOutputDeviceGet(playerIndex)
    End Function

    Friend Shared Sub SetCheckBoxChecked(ByVal checkBox As CheckBox, ByVal value As Boolean)
        checkBox.Checked = value
    End Sub

    ''' <summary>
    ''' CBool accepts "True" or "False" in any case and numeric text, where "0" gives False and any
    ''' other number gives True; other text raises InvalidCastException.
    ''' </summary>
    Friend Shared Function TextToBoolean(ByVal value As String) As Boolean
        Return CBool(value)
    End Function

    Friend Shared Function GetTrackBarMaximum(ByVal trackBar As TrackBar) As Integer
        Return trackBar.Maximum
    End Function

    ''' <summary>
    ''' Values outside the track bar's Minimum to Maximum range raise ArgumentOutOfRangeException,
    ''' which is why GetTrackBarMaximum exists to bound values first.
    ''' </summary>
    Friend Shared Sub SetTrackBarValue(ByVal trackBar As TrackBar, ByVal value As Integer)
        trackBar.Value = value
    End Sub

    ''' <summary>
    ''' Math.Round with no mode rounds halves to the nearest even number, so 2.5 becomes 2 and 3.5
    ''' becomes 4.
    ''' </summary>
    Friend Shared Function RoundValue(ByVal value As Double) As Double
        Return Math.Round(value)
    End Function

    ''' <summary>
    ''' Val reads only the leading numeric part and always uses a period as decimal separator
    ''' regardless of culture: "12.5dB" gives 12.5, and "" or "abc" gives 0 instead of throwing.
    ''' </summary>
    Friend Shared Function TextToValue(ByVal value As String) As Double
        Return Val(value)
    End Function

    Friend Shared Sub SetTextBoxText(ByVal textBox As TextBox, ByVal value As String)
        textBox.Text = value
    End Sub

    Friend Shared Function GetFileSystem(ByVal computer As Microsoft.VisualBasic.Devices.ServerComputer) As Microsoft.VisualBasic.MyServices.FileSystemProxy
        Return computer.FileSystem
    End Function

    Friend Shared Function DirectoryExists(ByVal fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, ByVal directory As String) As Boolean
        Return fileSystem.DirectoryExists(directory)
    End Function

    ''' <summary>
    ''' Returns an empty string when the special folder does not exist on this machine, which would
    ''' make a later CombinePath produce a relative path.
    ''' </summary>
    Friend Shared Function GetFolderPath(ByVal folder As Environment.SpecialFolder) As String
        Return Environment.GetFolderPath(folder)
    End Function

    ''' <summary>
    ''' If path2 is rooted, Path.Combine returns path2 alone and discards path1.
    ''' </summary>
    Friend Shared Function CombinePath(ByVal path1 As String, ByVal path2 As String) As String
        Return System.IO.Path.Combine(path1, path2)
    End Function

    Friend Shared Function GetTextBoxText(ByVal textBox As TextBox) As String
        Return textBox.Text
    End Function

    Friend Shared Function GetItemsCount(ByVal items As ComboBox.ObjectCollection) As Integer
        Return items.Count
    End Function

    ''' <summary>
    ''' Records the exception in the VB Err object so code using Err sees it until ClearProjectError
    ''' resets it; the two are meant to bracket an error-handling section.
    ''' </summary>
    Friend Shared Sub SetProjectError(ByVal ex As Exception)
        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex)
    End Sub

    Friend Shared Function GetExceptionMessage(ByVal ex As Exception) As String
        Return ex.Message
    End Function

    ''' <summary>
    ''' The &amp; operator treats Nothing as an empty string, so neither argument can make this
    ''' throw.
    ''' </summary>
    Friend Shared Function JoinTwo(ByVal first As String, ByVal second As String) As String
        Return first & second
    End Function

    Friend Shared Sub ClearProjectError()
        Err.Clear()
    End Sub

    Friend Shared Sub DisplaySoundApplet(ByVal devicesManager As Global.AudioDjStudio.CoreAudioDevicesMan, ByVal applet As String)
        devicesManager.DisplaySoundApplet(applet)
    End Sub

    Friend Shared Sub SetButtonBackColor(ByVal button As ButtonBase, ByVal color As Color)
        button.BackColor = color
    End Sub

    Friend Shared Sub SetControlVisible(ByVal control As Control, ByVal value As Boolean)
        control.Visible = value
    End Sub

    Friend Shared Sub SetControlEnabled(ByVal control As Control, ByVal value As Boolean)
        control.Enabled = value
    End Sub

    Friend Shared Function GetCurrentUICulture() As System.Globalization.CultureInfo
        Return System.Globalization.CultureInfo.CurrentUICulture
    End Function

    Friend Shared Function GetDateTimeFormat(ByVal culture As System.Globalization.CultureInfo) As System.Globalization.DateTimeFormatInfo
        Return culture.DateTimeFormat
    End Function

    Friend Shared Function GetShortDatePattern(ByVal format As System.Globalization.DateTimeFormatInfo) As String
        Return format.ShortDatePattern
    End Function

    ''' <summary>
    ''' Replace counts start from 1 and returns only the text from start onward, so Replace("a-b-c",
    ''' "-", "/", 3, -1, Binary) gives "b/c"; a count of -1 replaces every match.
    ''' </summary>
    Friend Shared Function ReplaceText(ByVal expression As String, ByVal find As String, ByVal replacement As String, ByVal start As Integer, ByVal count As Integer, ByVal compare As CompareMethod) As String
        Return Replace(expression, find, replacement, start, count, compare)
    End Function

    Friend Shared Function JoinThree(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return first & second & third
    End Function

    ''' <summary>
    ''' The format string should use only placeholder {0}; a higher index such as {1} raises
    ''' FormatException because just one argument is supplied.
    ''' </summary>
    Friend Shared Function FormatText(ByVal format As String, ByVal arg As Object) As String
        Return String.Format(format, arg)
    End Function

    Friend Shared Function VerifyDirectSoundInputDevice(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short) As Global.AudioSoundRecorder.enumErrorCodes
        Return recorder.VerifyDirectSoundInputDevice(device)
    End Function

    ''' <summary>
    ''' The count and GetLameEncodingBitrate work as a pair: indexes from zero to count minus one,
    ''' for the same mode and frequency, select each available bitrate.
    ''' </summary>
    Friend Shared Function GetLameEncodingBitratesCount(ByVal encoder As Global.AudioSoundRecorder.EncodeMP3, ByVal mode As Short, ByVal frequency As Short) As Short
        Return encoder.GetLameEncodingBitratesCount(mode, frequency)
    End Function

    Friend Shared Function GetLameEncodingBitrate(ByVal encoder As Global.AudioSoundRecorder.EncodeMP3, ByVal mode As Short, ByVal frequency As Short, ByVal index As Short) As Integer
        Return encoder.GetLameEncodingBitrate(mode, frequency, index)
    End Function

    Friend Shared Function GetInputDeviceChannelsCount(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short) As Short
        Return recorder.GetInputDeviceChannelsCount(device)
    End Function

    Friend Shared Function GetInputDeviceChannelDesc(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short, ByVal channel As Short) As String
        Return recorder.GetInputDeviceChannelDesc(device, channel)
    End Function

    Friend Shared Function GetInputDeviceChannelDefault(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short) As Short
        Return recorder.GetInputDeviceChannelDefault(device)
    End Function

    Friend Shared Function GetSupportedRecordFormatsCount(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short) As Short
        Return recorder.GetSupportedRecordFormatsCount(device)
    End Function

    Friend Shared Function GetSupportedRecordFormatDesc(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short, ByVal index As Short) As String
        Return recorder.GetSupportedRecordFormatDesc(device, index)
    End Function

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when startIndex plus length runs past the end of value,
    ''' and NullReferenceException when value is Nothing.
    ''' </summary>
    Friend Shared Function GetSubstring(ByVal value As String, ByVal startIndex As Integer, ByVal length As Integer) As String
        Return value.Substring(startIndex, length)
    End Function

    ''' <summary>
    ''' Convert.ToInt32 returns 0 for Nothing, but raises FormatException for non-numeric text and
    ''' OverflowException for values beyond Int32, unlike TextToValue.
    ''' </summary>
    Friend Shared Function TextToInt32(ByVal value As String) As Integer
        Return Convert.ToInt32(value)
    End Function

    Friend Shared Function GetInputDevicesCount(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder) As Short
        Return recorder.GetInputDevicesCount()
    End Function

    Friend Shared Sub SetTimerEnabled(ByVal timer As Timer, ByVal value As Boolean)
        timer.Enabled = value
    End Sub

    Friend Shared Function GetInputDeviceDesc(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder, ByVal device As Short) As String
        Return recorder.GetInputDeviceDesc(device)
    End Function

    Friend Shared Function GetRecorderStatus(ByVal recorder As Global.AudioSoundRecorder.AudioSoundRecorder) As Global.AudioSoundRecorder.enumRecorderStates
        Return recorder.Status
    End Function

    ''' <summary>
    ''' With Object operands, &amp; converts both to strings at run time and returns the joined
    ''' String boxed as Object, so 5 and "ms" give "5ms".
    ''' </summary>
    Friend Shared Function ConcatenateValues(ByVal left As Object, ByVal right As Object) As Object
        Return left & right
    End Function

End Class
