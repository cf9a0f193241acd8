Imports System.ComponentModel
Imports DJMusicMixer

Public Class OwnClassesTests

    <Fact>
    Public Sub SamplerSettingsSavedToTheProjectFileComeBackOnLoad()
        Dim project As String = Path.Combine(Path.GetTempPath(), "ownclasses_sampler.ds3")
        Dim sound As String = Path.Combine(Path.GetTempPath(), "ownclasses_pad.wav")
        ' The pad sound is an empty file: the project only stores its path, so the content does
        ' not matter.
        File.WriteAllText(sound, "")
        RunSta(Sub()
                   ' The form is only constructed, never shown. Saving and loading the sampler
                   ' project must work without Load having run.
                   Using frm As New FrmMain()
                       ' The project path is kept in a private static field of MainModule and is
                       ' set by reflection, so Sampler_SaveSettings writes to the test file.
                       GetType(FrmMain).Assembly.GetType("DJMusicMixer.MainModule").GetField("filepath_current_sampler_project", Flags).SetValue(Nothing, project)
                       Dim pad = Function(n As Integer) frm.Controls.Find("Panel_Sampler" & n, True)(0)
                       ' Each pad gets a distinct eight-field string. n Mod 6 + 1 keeps the fourth
                       ' field between 1 and 6: pad 5 gives 6, pad 6 gives 1.
                       Dim setting = Function(n As Integer) "START_POS" & n & ";" & sound & ";Pad " & n & ";" & (n Mod 6 + 1) & ";1;A" & n & ";B;C"
                       For n As Integer = 1 To 32
                           pad(n).Tag = setting(n)
                       Next
                       CallMember(frm, "Sampler_SaveSettings")
                       For n As Integer = 1 To 32
                           ' The tags are cleared before loading, so the comparison can only pass
                           ' if Sampler_LoadSetting restored all 32 pads from the file.
                           pad(n).Tag = Nothing
                       Next
                       CallMember(frm, "Sampler_LoadSetting", project)
                       For n As Integer = 1 To 32
                           Assert.Equal(setting(n), CStr(pad(n).Tag))
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TrackBarRaisesValueChangedWhenCodeSetsItAndScrollOnlyOnADrag()
        RunSta(Sub()
                   Using frm As New FrmMain()
                       ' The controls are looked up with GetProperty because VB exposes WithEvents
                       ' controls as properties.
                       Dim control = Function(name As String) GetType(FrmMain).GetProperty(name, Flags).GetValue(frm)
                       Dim timer As Windows.Forms.Timer = control("Timer_CrossFade")
                       Dim fader As MyTrackBar = control("TrackBar_CrossFade")
                       timer.Enabled = True
                       ' Setting Value in code must raise ValueChanged but not Scroll. The
                       ' crossfade timer therefore stays enabled.
                       fader.Value = 40
                       ' ValueChanged ran FrmMain's handler, which copies the value to the linked video crossfader.
                       Assert.Equal(40, CType(control("TrackBar_VideoCrossFade"), MyTrackBar).Value)
                       Assert.True(timer.Enabled)
                       ' The drag is simulated through the protected mouse methods, at mid-height
                       ' so it lands on the bar.
                       Dim mouse = Sub(name As String, x As Integer) CallMember(fader, name, New MouseEventArgs(MouseButtons.Left, 1, x, fader.Height \ 2, 0))
                       mouse("OnMouseDown", 0)
                       mouse("OnMouseMove", fader.Width - 1)
                       mouse("OnMouseUp", fader.Width - 1)
                       ' Dragging from x = 0 to the last pixel moves the value to MaxValue.
                       Assert.Equal(fader.MaxValue, fader.Value)
                       ' The drag raised Scroll, whose handler cancels the automatic crossfade.
                       Assert.False(timer.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub GradientConverterReadsAndWritesTwoColoursAndRefusesOtherText()
        Dim converter As TypeConverter = TypeDescriptor.GetConverter(GetType(ColorLinearGradient))
        ' The text form is two colour names separated by "::". ColorA comes from the part before
        ' it, ColorB from the part after.
        Dim gradient As ColorLinearGradient = CType(converter.ConvertFrom("Red::Blue"), ColorLinearGradient)
        Assert.Equal(Color.Red, gradient.ColorA)
        Assert.Equal(Color.Blue, gradient.ColorB)
        Assert.Equal("Red::Blue", converter.ConvertToString(gradient))
        ' One part or three parts are both refused with ArgumentException: exactly two colours are
        ' accepted.
        Assert.Throws(Of ArgumentException)(Function() converter.ConvertFrom("Red"))
        Assert.Throws(Of ArgumentException)(Function() converter.ConvertFrom("Red::Green::Blue"))
    End Sub

End Class
