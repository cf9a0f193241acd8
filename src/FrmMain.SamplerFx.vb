' Drives one shared context menu that chooses an output and an effect switch for four sampler
' group buttons, each standing for a block of eight samplers. On MouseDown a button writes its own
' name into the menu's Tag, rebuilds the check marks from My.Settings and opens the menu under
' itself. When an item is clicked, the Tag tells which group's settings to update. The button's
' back color is then recolored from the chosen index, and volume and effect are reapplied. The
' last menu item is always the effect toggle, and every item before it is an output choice
' identified by its index.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub SamplerFXMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' Any item other than the last is an output choice, and only one output may be checked
            ' at a time; the last item toggles the effect on its own.
            If Not (SamplerContextMenu_FX.Items.IndexOf(sender) = SamplerContextMenu_FX.Items.Count - 1) Then

                ' Every item is cleared first, the effect item included, so only the clicked
                ' output ends up checked. The inner Try skips items that are not
                ' ToolStripMenuItem, such as separators, where CType would throw.
                Dim SamplersCount As Integer = SamplerContextMenu_FX.Items.Count - 1
                For X As Integer = 0 To SamplersCount
                    Try
                        CType(SamplerContextMenu_FX.Items(X), ToolStripMenuItem).Checked = False
                    Catch ex As Exception
                    End Try
                Next

                ' The item was just cleared, so toggling it always leaves it checked; Checked is
                ' reached late-bound because sender is typed Object.
                sender.Checked = Not sender.Checked

                ' CONTROLES DE VOLUMEN
                Select Case SamplerContextMenu_FX.Tag

                    ' Tag holds the name of the button that opened the menu, set in
                    ' Button_Sampler_FX_MouseDown, so each case picks that button's group of
                    ' settings.
                    Case Button_Sampler_FX1.Name ' 1 TO 8

                        ' The item's index is stored as the output. Index 0 also turns the effect
                        ' off, because MouseDown disables the effect item whenever the output is
                        ' 0.
                        My.Settings.Samplers_1To8_Output = SamplerContextMenu_FX.Items.IndexOf(sender)
                        If SamplerContextMenu_FX.Items.IndexOf(sender) = 0 Then
                            My.Settings.Samplers_1To8_Effect = False
                        End If

                    Case Button_Sampler_FX2.Name ' 9 TO 16

                        My.Settings.Samplers_9To16_Output = SamplerContextMenu_FX.Items.IndexOf(sender)
                        If SamplerContextMenu_FX.Items.IndexOf(sender) = 0 Then
                            My.Settings.Samplers_9To16_Effect = False
                        End If

                    Case Button_Sampler_FX3.Name ' 17 TO 24

                        My.Settings.Samplers_17To24_Output = SamplerContextMenu_FX.Items.IndexOf(sender)
                        If SamplerContextMenu_FX.Items.IndexOf(sender) = 0 Then
                            My.Settings.Samplers_17To24_Effect = False
                        End If

                    Case Button_Sampler_FX4.Name ' 25 TO 32

                        My.Settings.Samplers_25To32_Output = SamplerContextMenu_FX.Items.IndexOf(sender)
                        If SamplerContextMenu_FX.Items.IndexOf(sender) = 0 Then
                            My.Settings.Samplers_25To32_Effect = False
                        End If

                End Select

            Else

                ' Unlike the output branch, nothing else is unchecked here, so the current output
                ' keeps its check mark while the effect flips.
                sender.Checked = Not sender.Checked

                ' CONTROL DE EFECTOS
                Select Case SamplerContextMenu_FX.Tag

                    Case Button_Sampler_FX1.Name ' 1 TO 8

                        ' The effect setting mirrors the new check state of the last item.
                        My.Settings.Samplers_1To8_Effect = CBool(sender.Checked)

                    Case Button_Sampler_FX2.Name ' 9 TO 16

                        My.Settings.Samplers_9To16_Effect = CBool(sender.Checked)

                    Case Button_Sampler_FX3.Name ' 17 TO 24

                        My.Settings.Samplers_17To24_Effect = CBool(sender.Checked)

                    Case Button_Sampler_FX4.Name ' 25 TO 32

                        My.Settings.Samplers_25To32_Effect = CBool(sender.Checked)

                End Select

            End If

            ' Sampler BUTTON
            Dim SamplerButton As Button = CType(Me.Controls.Find(CStr(SamplerContextMenu_FX.Tag), True)(0), Button)

            ' The button is looked up by the name in Tag, searching child containers too. If none
            ' is found, Find returns an empty array, (0) throws, and the Catch below logs it.
            ' Index 0 restores the form's color and 1 or 2 use the two player colors. Any other
            ' index, which can include the effect item's, leaves the color as it was.
            Select Case SamplerContextMenu_FX.Items.IndexOf(sender)

                Case 0 ' *** NORMAL ***

                    SamplerButton.BackColor = Me.BackColor

                Case 1

                    SamplerButton.BackColor = Color_ButtonPressed_PLAYER1_BackColor

                Case 2

                    SamplerButton.BackColor = Color_ButtonPressed_PLAYER2_BackColor

            End Select

            ' Volume is reapplied for arguments 0 to 2 so the changed settings take effect at
            ' once.
            Sampler_ApplyVolume(0)
            Sampler_ApplyVolume(1)
            Sampler_ApplyVolume(2)

            ' Effects are reapplied after volumes, for the same three arguments.
            Sampler_ApplyEffect(0)
            Sampler_ApplyEffect(1)
            Sampler_ApplyEffect(2)

        Catch ex As Exception
            ' Failures are logged with the sender's name rather than shown to the user.
            LogsForm_Add(ex.Message & "'" & CRLF & sender.Name & "'" & CRLF)
        End Try

    End Sub

    ''' <summary>
    ''' Handles MouseDown for all four group buttons, so the menu opens on press rather than on
    ''' click.
    ''' </summary>
    Private Sub Button_Sampler_FX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_Sampler_FX1.MouseDown, Button_Sampler_FX2.MouseDown, Button_Sampler_FX3.MouseDown, Button_Sampler_FX4.MouseDown

        Try

            ' Clears check marks left over from whichever button last opened the shared menu.
            For X As Integer = 0 To (SamplerContextMenu_FX.Items.Count - 1)
                Try
                    CType(SamplerContextMenu_FX.Items(X), ToolStripMenuItem).Checked = False
                Catch ex As Exception
                End Try
            Next

            ' Records the owning button so SamplerFXMenu_Click knows which settings to write.
            SamplerContextMenu_FX.Tag = sender.Name

            ' Each case below repeats the same steps with its own group's settings.
            Select Case sender.Name

                ' The stored output is used directly as an item index, so it must lie within the
                ' menu's item count. An out-of-range value throws and is logged below. When the
                ' effect setting is True, the last item is checked as well.
                Case Button_Sampler_FX1.Name ' 1 TO 8

                    ' CONTROL DE VOLUMEN
                    CType(SamplerContextMenu_FX.Items(My.Settings.Samplers_1To8_Output), ToolStripMenuItem).Checked = True

                    ' CONTROL DE EFECTOS
                    If My.Settings.Samplers_1To8_Effect = True Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Checked = True
                    End If

                    ' With output 0 the effect item is disabled, matching the click handler, which
                    ' clears the effect when index 0 is chosen.
                    If My.Settings.Samplers_1To8_Output = 0 Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = False
                    Else
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = True
                    End If

                    ' The point is in the button's coordinates, so (0, height) opens the menu
                    ' flush under the button's left edge.
                    SamplerContextMenu_FX.Show(Button_Sampler_FX1, New Point(0, Button_Sampler_FX1.Size.Height))

                ' Same steps using the 9-to-16 settings and Button_Sampler_FX2.
                Case Button_Sampler_FX2.Name ' 9 TO 16

                    ' CONTROL DE VOLUMEN
                    CType(SamplerContextMenu_FX.Items(My.Settings.Samplers_9To16_Output), ToolStripMenuItem).Checked = True

                    ' CONTROL DE EFECTOS
                    If My.Settings.Samplers_9To16_Effect = True Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Checked = True
                    End If

                    If My.Settings.Samplers_9To16_Output = 0 Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = False
                    Else
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = True
                    End If

                    SamplerContextMenu_FX.Show(Button_Sampler_FX2, New Point(0, Button_Sampler_FX2.Size.Height))

                ' Same steps using the 17-to-24 settings and Button_Sampler_FX3.
                Case Button_Sampler_FX3.Name ' 17 TO 24

                    ' CONTROL DE VOLUMEN
                    CType(SamplerContextMenu_FX.Items(My.Settings.Samplers_17To24_Output), ToolStripMenuItem).Checked = True

                    ' CONTROL DE EFECTOS
                    If My.Settings.Samplers_17To24_Effect = True Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Checked = True
                    End If

                    If My.Settings.Samplers_17To24_Output = 0 Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = False
                    Else
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = True
                    End If

                    SamplerContextMenu_FX.Show(Button_Sampler_FX3, New Point(0, Button_Sampler_FX3.Size.Height))

                ' Same steps using the 25-to-32 settings and Button_Sampler_FX4.
                Case Button_Sampler_FX4.Name ' 25 TO 32

                    ' CONTROL DE VOLUMEN
                    CType(SamplerContextMenu_FX.Items(My.Settings.Samplers_25To32_Output), ToolStripMenuItem).Checked = True

                    ' CONTROL DE EFECTOS
                    If My.Settings.Samplers_25To32_Effect = True Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Checked = True
                    End If

                    If My.Settings.Samplers_25To32_Output = 0 Then
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = False
                    Else
                        CType(SamplerContextMenu_FX.Items(SamplerContextMenu_FX.Items.Count - 1), ToolStripMenuItem).Enabled = True
                    End If

                    SamplerContextMenu_FX.Show(Button_Sampler_FX4, New Point(0, Button_Sampler_FX4.Size.Height))

            End Select

        Catch ex As Exception
            ' A bad stored index or a failed cast lands here and is logged with the button's name.
            LogsForm_Add(ex.Message & "Samplers.mouse.'" & sender.Name & "'" & CRLF)
        End Try

    End Sub

#Region "BUTTON - SAMPLER FX"

#End Region

End Class
