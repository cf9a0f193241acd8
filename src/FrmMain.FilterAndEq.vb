' Turns a filter setting and three gain values into fifteen equalizer band gains for one player
' and applies them. ApplyFilter picks a layout based on FilterValue and builds a comma-separated
' string of fifteen gains. It then parses that string into a Single array and hands it to
' EQ_Setting. EQ_Setting sends each array slot to a fixed band frequency through
' DJStudio.Effects.EqualizerBandSetGain. Nothing happens until FormLoaded is true. Each method
' catches its own exceptions and reports them through LogsForm_Add instead of raising them to the
' caller.
Imports System.Media.SystemSounds
Imports System.Management
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Apply Filter"

    ''' <summary>
    ''' FilterValue picks the layout: -5 to 5 is the plain layout, above 5 and below -5 each add two
    ''' extra gains derived from it. HighValue, MidValue and LowValue always land in slots 0, 9 and
    ''' 11, which EQ_Setting sends to the 100, 5000 and 8000 bands.
    ''' </summary>
    Private Sub ApplyFilter(ByVal nPlayerIndex As Integer, ByVal FilterValue As Integer, ByVal HighValue As Single, ByVal MidValue As Single, ByVal LowValue As Single)

        ' Calls made before the form has finished loading are dropped, so no band gains are
        ' changed.
        If FormLoaded = False Then Exit Sub
        Try

            Dim Filter As String = ""

#Region "Filter Delegates"

            ' In this middle range FilterValue has no effect on the gains; only the three passed
            ' values differ from -70.
            If (FilterValue <= 5 And FilterValue >= -5) Then

                ' Fifteen fields: slot 0 is High, slots 1-8 are -70, slot 9 is Mid, slot 10 is
                ' -70, slot 11 is Low, and slots 12-14 are -70.
                Filter = HighValue.ToString & ",-70,-70,-70,-70,-70,-70,-70,-70," & MidValue.ToString & ",-70," & LowValue.ToString & ",-70,-70,-70"

                ' Sixteen slots are allocated, but only 0 to 14 are filled; slot 15 stays 0 and is
                ' never read by EQ_Setting.
                Dim EqValues() As Single = New Single(15) {}

                ' Each value's position in the split result is its band, so the field order in the
                ' string must match the band order in EQ_Setting.
                Dim strvalues As String() = Split(Filter, ",")

                Dim z As Integer = 0

                ' Reads exactly fifteen fields; a string with fewer fields throws here and is
                ' logged before EQ_Setting runs.
                Do While (z <= 14)
                    EqValues(z) = CSng(strvalues(z))
                    z = (z + 1)
                Loop

                EQ_Setting(nPlayerIndex, EqValues)

            ElseIf FilterValue > 5 Then

                Dim s As Integer = FilterValue

                ' Every Case range builds the same string, so 6 to 130 all follow one formula.
                ' Above 130 no Case matches and Filter stays empty. CSng then fails on the empty
                ' field, and the error is logged with no band changed.
                Select Case s
                    Case 0 To 10
                        ' Because s is at least 6, the Math.Max calls always take the first
                        ' argument. Slot 5 (1500 band) becomes s+23 and slot 10 (6000 band)
                        ' becomes s+10. For example, s=10 gives 33 and 20.
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 11 To 20
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 21 To 30
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 31 To 40
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 41 To 50
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 51 To 60
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 61 To 70
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 71 To 80
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 81 To 90
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 91 To 100
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 101 To 110
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 111 To 120
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 121 To 130
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((s + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((s + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                End Select

                Dim EqValues() As Single = New Single(15) {}

                Dim strvalues As String() = Split(Filter, ",")

                Dim z As Integer = 0

                Do While (z <= 14)
                    EqValues(z) = CSng(strvalues(z))
                    z = (z + 1)
                Loop

                EQ_Setting(nPlayerIndex, EqValues)

            ElseIf FilterValue < -5 Then

                ' n is only the magnitude used to choose a Case, so values from -6 to -130 are
                ' accepted. Below -130 nothing matches and the error path is the same as above
                ' 130. The gain formulas still use the signed FilterValue.
                Dim n As Integer = 0 - FilterValue

                Select Case n
                    Case 0 To 10
                        ' With FilterValue negative, Math.Max(...,6) puts a floor on both derived
                        ' gains at -4. For FilterValue=-10, slot 5 is -(10-23)=13 and slot 10 is
                        ' -(10-10)=0. For FilterValue=-27 or lower, slot 5 is -4, and slot 10
                        ' already reaches -4 from -14 down.
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 11 To 20
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 21 To 30
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 31 To 40
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 41 To 50
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 51 To 60
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 61 To 70
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 71 To 80
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 81 To 90
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 91 To 100
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 101 To 110
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 111 To 120
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                    Case 121 To 130
                        Filter = HighValue.ToString & ",-70,-70,-70,-70," & (-(10 - Math.Max((FilterValue + 33), 6))).ToString & ",-70,-70,-70," & MidValue.ToString & "," & (-(10 - Math.Max((FilterValue + 20), 6))).ToString & "," & LowValue.ToString & ",-70,-70,-70"
                End Select

                Dim EqValues() As Single = New Single(15) {}

                Dim strvalues As String() = Split(Filter, ",")

                Dim z As Integer = 0

                Do While (z <= 14)
                    EqValues(z) = CSng(strvalues(z))
                    z = (z + 1)
                Loop

                ' Applied only when all fifteen fields parsed; any parse failure skips this call
                ' entirely.
                EQ_Setting(nPlayerIndex, EqValues)

            End If

#End Region

        Catch ex As Exception
            ' Any failure while building or parsing is reported as a log entry, and the current
            ' band gains stay as they were.
            LogsForm_Add(ex.Message & ", Please check and try again.")
        End Try

    End Sub

#End Region

#Region "Apply EQ Setting"

    ''' <summary>
    ''' Values(0) to Values(14) map in order to the fifteen fixed frequencies below. nPlayerIndex is
    ''' narrowed to Short for each call.
    ''' </summary>
    Private Sub EQ_Setting(ByVal nPlayerIndex As Single, ByVal Values As Single())
        Try

            ' Bands are set one at a time in ascending frequency. If a call throws, or Values has
            ' fewer than fifteen elements, the bands before it keep their new gains and the later
            ' ones keep their old gains.
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 100, Values(0))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 300, Values(1))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 500, Values(2))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 800, Values(3))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 1000, Values(4))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 1500, Values(5))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 2000, Values(6))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 2500, Values(7))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 3500, Values(8))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 5000, Values(9))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 6000, Values(10))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 8000, Values(11))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 10000, Values(12))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 12000, Values(13))
            DJStudio.Effects.EqualizerBandSetGain(CShort(nPlayerIndex), 15000, Values(14))

        Catch ex As Exception
            ' Errors from the gain calls are logged rather than raised, so ApplyFilter's own
            ' handler never sees them.
            LogsForm_Add(ex.Message & ", Please check and try again.")
        End Try
    End Sub

#End Region

End Class
