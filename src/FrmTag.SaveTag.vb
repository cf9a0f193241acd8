' Saves the tag fields shown on the form back to the loaded audio file through
' AudioSoundEditor1.TagsEditor, one tag format per call. SaveTag first works out a genre value
' from ComboBox_Genre, then takes the format from TagsName or, when that is empty, from
' ComboBox_AvailableTags, and branches on it. The branches calling ID3V1, MP4 and OGG methods
' write a fixed list of fields, each read from a text box found by name. The ID3V2, WMA and FLAC
' branches instead walk FlowLayoutPanel_Tag and use each child's Tag as the field name. Every
' branch sets its fields before its SaveChanges call, and FormIsChanged is cleared only when the
' whole Select finishes without an exception.
Imports System.Runtime.InteropServices

Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

#Region " Methods "

    ''' <summary>
    ''' Writes the fields shown in FlowLayoutPanel_Tag back to the loaded file through the
    ''' TagsEditor section for one tag format. Any exception is caught and shown to the user, and a
    ''' failed save leaves FormIsChanged as it was.
    ''' </summary>
    Private Sub SaveTag(Optional ByVal TagsName As String = "")

        ' Every failure in the branches below is handled by the single Catch, including a text box
        ' that Controls.Find cannot locate or a found control that is not a TextBox. The save call
        ' that follows the failed lookup is then skipped.
        Try

            ' Genre starts as the plain combo text and keeps it unless the loop below finds a
            ' matching entry in Dictionary_ID3Genre.
            Dim Genre As String = GetComboText(ComboBox_Genre)

            For i As Integer = 0 To MainModule.Dictionary_ID3Genre.Count - 1
                ' A result of 0 from CompareText counts as a match. Exit For makes the first
                ' matching position win. For example, a match at position 12 of Values sets Genre
                ' to the GetStringE string, then "12", then the GetStringC string. The number is
                ' the position in Values order, not the dictionary key.
                If FrmSettings.CompareText(GetComboText(ComboBox_Genre), MainModule.Dictionary_ID3Genre.Values.ElementAtOrDefault(i), False) = 0 Then
                    Genre = Module1.GetStringE(Of String)(499467894UI) & i.ToString() & Module1.GetStringC(Of String)(319092561UI)
                    Exit For
                End If
            Next

            ' The Optional default of "" means a call without an argument saves whatever format
            ' the tag combo box currently shows.
            If TagsName = "" Then
                TagsName = ComboBox_AvailableTags.Text
            End If

            ' Each Case label is a string computed at run time, and VB compares them in order. A
            ' TagsName that matches none of them writes nothing, yet FormIsChanged is still
            ' cleared below.
            Select Case TagsName

                Case Module1.GetStringA(Of String)(777563909UI)

                    ' Every branch is guarded by this count. With an empty panel nothing is
                    ' written and no SaveChanges runs, but the method still reaches FormIsChanged
                    ' = False.
                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        ' Passing True to Controls.Find searches nested child controls too, and
                        ' (0) takes the first control with that name. An empty result throws
                        ' IndexOutOfRangeException, which goes to the Catch before
                        ' ID3V1_SaveChanges is reached.
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(0, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringE(Of String)(751880568UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(1, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringA(Of String)(4022512430UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(2, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringE(Of String)(3455436338UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(3, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringB(Of String)(925954403UI), True)(0), TextBox).Text)
                        ' This branch passes ComboBox_Genre.Text directly rather than the Genre
                        ' value built above, so the index form from the dictionary loop is never
                        ' written here.
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(7, AudioSoundEditor.enumTagFields), ComboBox_Genre.Text)
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(5, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringD(Of String)(1814752004UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.ID3V1_FieldSet(CType(4, AudioSoundEditor.enumTagFields), CType(Me.Controls.Find(Module1.GetStringE(Of String)(3123674992UI), True)(0), TextBox).Text)
                        ' The save call comes last, after all seven field values have been handed
                        ' to TagsEditor. An exception in any earlier line skips it.
                        AudioSoundEditor1.TagsEditor.ID3V1_SaveChanges()
                    End If

                Case Module1.GetStringC(Of String)(1598373798UI)

                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        ' The panel's child order decides the order of the ID3V2_TextFrameSet
                        ' calls. Only children with a non-blank Tag take part.
                        For i As Integer = 0 To FlowLayoutPanel_Tag.Controls.Count - 1
                            ' Trim turns a Tag of Nothing into "", so untagged children fall
                            ' through both FieldName <> "" tests and are skipped.
                            Dim FieldName As String = Trim(FlowLayoutPanel_Tag.Controls.Item(i).Tag)
                            Dim Value As String = ""
                            ' Or evaluates all three comparisons. A field named by any of the
                            ' three strings takes the computed Genre instead of a text box value.
                            If FieldName = Module1.GetStringB(Of String)(2308925388UI) Or FieldName = Module1.GetStringC(Of String)(4081489518UI) Or FieldName = Module1.GetStringE(Of String)(659752863UI) Then
                                Value = Genre
                            ElseIf FieldName <> "" Then
                                ' The text box name is a computed prefix joined to the unchanged
                                ' field name, so a tagged child needs a matching text box
                                ' somewhere on the form, or the (0) index throws.
                                Value = CType(Me.Controls.Find(Module1.GetStringC(Of String)(2206364495UI) & FieldName, True)(0), TextBox).Text
                            End If
                            ' This test repeats the ElseIf condition so that genre fields and text
                            ' fields share one ID3V2_TextFrameSet call.
                            If FieldName <> "" Then
                                AudioSoundEditor1.TagsEditor.ID3V2_TextFrameSet(FieldName, Value)
                            End If
                        Next

                        ' The two enum arguments are fixed numeric values, so every ID3v2 save
                        ' uses the same format and encoding whatever the file held before.
                        AudioSoundEditor1.TagsEditor.ID3V2_SaveChanges(CType(2, AudioSoundEditor.enumId3v2Formats), CType(1, AudioSoundEditor.enumId3v2Encodings))
                    End If

                Case Module1.GetStringC(Of String)(1408280292UI)

                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        For i As Integer = 0 To FlowLayoutPanel_Tag.Controls.Count - 1
                            Dim FieldName As String = Trim(FlowLayoutPanel_Tag.Controls.Item(i).Tag)
                            Dim Value As String = ""
                            If FieldName = Module1.GetStringB(Of String)(2308925388UI) Or FieldName = Module1.GetStringC(Of String)(4081489518UI) Or FieldName = Module1.GetStringC(Of String)(3574729216UI) Then
                                Value = Genre
                            ElseIf FieldName <> "" Then
                                ' The lookup uses FieldName with its spaces intact, while the
                                ' frame name passed below has them removed.
                                Value = CType(Me.Controls.Find("TextBox_" & FieldName, True)(0), TextBox).Text
                            End If
                            If FieldName <> "" Then
                                ' Replace with Nothing as the replacement deletes every space. A
                                ' Tag of "Track Number" would read TextBox_Track Number but set
                                ' the frame "TrackNumber".
                                AudioSoundEditor1.TagsEditor.WMA_TextFrameSet(Replace(FieldName, " ", Nothing), Value)
                            End If
                        Next

                        ' WMA_SaveChanges runs once after the loop, so all frames set in the loop
                        ' are saved together.
                        AudioSoundEditor1.TagsEditor.WMA_SaveChanges()
                    End If

                Case Module1.GetStringE(Of String)(3400185117UI)

                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        ' The MP4 branch sets frames by fixed enum numbers rather than by panel
                        ' Tags. The call order does not follow the enum numbers, and each call is
                        ' independent of the others.
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(22, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(3396153988UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(1, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringB(Of String)(3001508068UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(0, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(813362543UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(13, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(1939150827UI), True)(0), TextBox).Text)
                        ' Frame 31 is the one MP4 frame fed from the computed Genre string rather
                        ' than from a text box.
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(31, AudioSoundEditor.enumMp4Frames), Genre)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(32, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(2816455632UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(8, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(352533503UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(12, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(3308554233UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(3, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(1370129367UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(2, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(229612325UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(4, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(1712165454UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(5, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(4217380994UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(6, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(3878614378UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(10, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(1901535566UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(9, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(1765661164UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(11, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringB(Of String)(2779664796UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(14, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(3681712931UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(16, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(3910161634UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(17, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(1331978442UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(7, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(3191260711UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(18, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringB(Of String)(1390472631UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(19, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(4030556959UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(15, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(267719256UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(20, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(3480041829UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(21, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(4169969983UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(23, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(4112918791UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(24, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(985232099UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(25, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(469266699UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(26, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(3194321831UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(27, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(2214287905UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(29, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(2831745026UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(28, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(383242738UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.MP4_TextFrameSet(CType(30, AudioSoundEditor.enumMp4Frames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(1407839546UI), True)(0), TextBox).Text)
                        ' MP4_SaveChanges is reached only if every one of the preceding
                        ' Controls.Find lookups succeeded.
                        AudioSoundEditor1.TagsEditor.MP4_SaveChanges()
                    End If

                Case Module1.GetStringD(Of String)(3269765554UI)

                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        ' Like the MP4 branch, the OGG branch maps fixed enum numbers to text
                        ' boxes found by name, and only the panel count gates it.
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(13, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(2661531119UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(1, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(2666657602UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(0, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(284852881UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(5, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(1939969139UI), True)(0), TextBox).Text)
                        ' Frame 7 receives the computed Genre, so a matched dictionary entry is
                        ' written in its index form.
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(7, AudioSoundEditor.enumOggFrames), Genre)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(14, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(4180662661UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(2, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(3042599623UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(4, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(4197590261UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(11, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(4061715859UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(3, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(3925841457UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(6, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringC(Of String)(3156170906UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(10, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(4266528471UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(12, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringA(Of String)(717869377UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(15, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(2589092984UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(16, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringD(Of String)(1939734082UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(9, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringE(Of String)(997681458UI), True)(0), TextBox).Text)
                        AudioSoundEditor1.TagsEditor.OGG_TextFrameSet(CType(8, AudioSoundEditor.enumOggFrames), CType(Me.Controls.Find(Module1.GetStringB(Of String)(2416904291UI), True)(0), TextBox).Text)
                        ' OGG_SaveChanges follows all seventeen frame settings and is skipped if
                        ' any of them throws.
                        AudioSoundEditor1.TagsEditor.OGG_SaveChanges()
                    End If

                Case Module1.GetStringE(Of String)(850239027UI)

                    If FlowLayoutPanel_Tag.Controls.Count > 0 Then
                        For i As Integer = 0 To FlowLayoutPanel_Tag.Controls.Count - 1
                            ' As in the ID3V2 and WMA loops, the Tag text drives both the text box
                            ' lookup and the frame name.
                            Dim FieldName As String = Trim(FlowLayoutPanel_Tag.Controls.Item(i).Tag)
                            Dim Value As String = ""
                            ' This loop checks its own set of three genre names, which is not the
                            ' same set of calls used by the ID3V2 or WMA loops.
                            If FieldName = Module1.GetStringB(Of String)(2308925388UI) Or FieldName = Module1.GetStringB(Of String)(3443335951UI) Or FieldName = Module1.GetStringC(Of String)(3574729216UI) Then
                                Value = Genre
                            ElseIf FieldName <> "" Then
                                Value = CType(Me.Controls.Find("TextBox_" & FieldName, True)(0), TextBox).Text
                            End If
                            If FieldName <> "" Then
                                ' Spaces are stripped from the frame name only, exactly as in the
                                ' WMA branch.
                                AudioSoundEditor1.TagsEditor.FLAC_TextFrameSet(Replace(FieldName, " ", Nothing), Value)
                            End If
                        Next

                        ' FLAC_SaveChanges runs once, after every tagged child of the panel has
                        ' been handed to FLAC_TextFrameSet.
                        AudioSoundEditor1.TagsEditor.FLAC_SaveChanges()
                    End If

            End Select

            ' This line is reached only when no exception occurred. It runs even if no Case
            ' matched or the panel was empty.
            FormIsChanged = False

        Catch ex As Exception
            ' The error is shown with an empty caption and the method returns normally, so callers
            ' cannot tell from SaveTag itself that the save failed except through FormIsChanged.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
