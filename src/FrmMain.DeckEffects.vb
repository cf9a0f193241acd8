' Toggles audio effects on two decks from two banks of twelve buttons, one bank per deck, and can
' re-apply the effects that are still switched on. A click flips the button's Tag between "1" and
' "0" and recolors the button. It maps the button's AccessibleName to an EffectsType and passes
' the deck index (0 or 1) and whether the button was just turned on to Player_ApplyEffect. Most
' effects are then also sent to Sampler_ApplyEffect, which takes deck number 1 or 2.
' Player_Refresh_Applied_Effect later reads the Tag values to rebuild a deck's effects, so Tag "1"
' is the shared record of which effects are active.
Imports DJMusicMixer.FrmChild_MediaLibrary
Imports AudioDjStudioF4
Imports AudioDjStudio.DirectSound
Imports System.Drawing.Drawing2D
Imports System.Net.Sockets
Imports AudioDjStudio
Imports AudioDjStudio.UserExceptionMessage
Imports AudioSoundRecorderF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Effect Button Clicks"

    ''' <summary>
    ''' Handles all twelve effect buttons of the first deck; the button that raised the event is
    ''' read late-bound through sender for its Tag, colors and AccessibleName.
    ''' </summary>
    Private Sub Button_Effect_Player1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Effect1_PLAYER1.Click, Button_Effect2_PLAYER1.Click, Button_Effect3_PLAYER1.Click, Button_Effect4_PLAYER1.Click, Button_Effect5_PLAYER1.Click, Button_Effect6_PLAYER1.Click, Button_Effect7_PLAYER1.Click, Button_Effect8_PLAYER1.Click, Button_Effect9_PLAYER1.Click, Button_Effect10_PLAYER1.Click, Button_Effect11_PLAYER1.Click, Button_Effect12_PLAYER1.Click
        Try
            'Declare those locally to player
            Dim effects As EffectsType
            ' Declared as Object, so the Select Case below compares whatever AccessibleName
            ' returns against the effect names.
            Dim strName As Object
            ' True only when this click switches the effect on, so Player_ApplyEffect can tell
            ' turning on from turning off.
            Dim _FirstClick As Boolean = False

            'Switch the state of the button
            If sender.Tag = "" Or sender.Tag = "0" Then
                sender.Tag = "1"
                sender.BackColor = Color_ButtonPressed_PLAYER1_BackColor
                sender.ForeColor = Color_ButtonPressed_PLAYER1_ForeColor
                _FirstClick = True
            Else
                sender.Tag = "0"
                sender.BackColor = Color_ButtonNormal_PLAYER1_BackColor
                sender.ForeColor = Color_ButtonNormal_PLAYER1_ForeColor
            End If

            ' If AccessibleName matches none of the names below, Effects_None is still passed on
            ' to Player_ApplyEffect.
            effects = EffectsType.Effects_None

            'Get the object button that was clicked.
            strName = sender.AccessibleName

            'select the effects 
            Select Case strName
                Case "Flanger"
                    effects = EffectsType.Effects_Flanger
                Case "Echo"
                    effects = EffectsType.Effects_Echo
                Case "Distortion"
                    effects = EffectsType.Effects_Distortion
                Case "Chorus"
                    effects = EffectsType.Effects_Chorus
                Case "Wah"
                    effects = EffectsType.Effects_Wah
                Case "Reverb"
                    effects = EffectsType.Effects_Reverb
                Case "Gargle"
                    effects = EffectsType.Effects_Gargle
                Case "Reverse"
                    effects = EffectsType.Effects_Reverse
                Case "Phaser"
                    effects = EffectsType.Effects_Phaser
                Case "Vocal"
                    effects = EffectsType.Effects_Vocal
                Case "Backspin"
                    effects = EffectsType.Effects_Backspin
                Case "Brake"
                    effects = EffectsType.Effects_Brake
            End Select

            ' The deck index is a Single, with 0 for the first deck; the last argument is False
            ' here, while the trackbar handler passes True.
            Player_ApplyEffect(0F, effects, _FirstClick, False)

            ' Brake and Backspin reach only the player and skip the sampler. Every other effect,
            ' including Effects_None, is also sent to sampler 1, which is numbered one higher than
            ' the deck index.
            If effects <> EffectsType.Effects_Brake And effects <> EffectsType.Effects_Backspin Then
                Sampler_ApplyEffect(1)
            End If
        Catch ex As Exception
            ' Logs the error with the sender's Data_Retrieve_Value instead of stopping the click.
            MainModule.LogsForm_Add(ex.Message & "Method:" & sender.Data_Retrieve_Value & vbNewLine)
        End Try
    End Sub
    ''' <summary>
    ''' Same toggle and mapping as the first-deck handler, but it uses the second deck's colors,
    ''' deck index 1F and sampler 2. A change to either handler usually has to be made in both.
    ''' </summary>
    Private Sub Button_Effect_Player2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Effect1_PLAYER2.Click, Button_Effect2_PLAYER2.Click, Button_Effect3_PLAYER2.Click, Button_Effect4_PLAYER2.Click, Button_Effect5_PLAYER2.Click, Button_Effect6_PLAYER2.Click, Button_Effect7_PLAYER2.Click, Button_Effect8_PLAYER2.Click, Button_Effect9_PLAYER2.Click, Button_Effect10_PLAYER2.Click, Button_Effect11_PLAYER2.Click, Button_Effect12_PLAYER2.Click
        Try
            'Declare those locally to player
            Dim effects As EffectsType
            Dim strName As Object
            Dim _FirstClick As Boolean = False

            'Switch the state of the button
            If sender.Tag = "" Or sender.Tag = "0" Then
                sender.Tag = "1"
                sender.BackColor = Color_ButtonPressed_PLAYER2_BackColor
                sender.ForeColor = Color_ButtonPressed_PLAYER2_ForeColor
                _FirstClick = True
            Else
                sender.Tag = "0"
                sender.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                sender.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
            End If

            effects = EffectsType.Effects_None

            'Get the object button that was clicked.
            strName = sender.AccessibleName

            'select the effects 
            Select Case strName
                Case "Flanger"
                    effects = EffectsType.Effects_Flanger
                Case "Echo"
                    effects = EffectsType.Effects_Echo
                Case "Distortion"
                    effects = EffectsType.Effects_Distortion
                Case "Chorus"
                    effects = EffectsType.Effects_Chorus
                Case "Wah"
                    effects = EffectsType.Effects_Wah
                Case "Reverb"
                    effects = EffectsType.Effects_Reverb
                Case "Gargle"
                    effects = EffectsType.Effects_Gargle
                Case "Reverse"
                    effects = EffectsType.Effects_Reverse
                Case "Phaser"
                    effects = EffectsType.Effects_Phaser
                Case "Vocal"
                    effects = EffectsType.Effects_Vocal
                Case "Backspin"
                    effects = EffectsType.Effects_Backspin
                Case "Brake"
                    effects = EffectsType.Effects_Brake
            End Select

            Player_ApplyEffect(1F, effects, _FirstClick, False)

            If effects <> EffectsType.Effects_Brake And effects <> EffectsType.Effects_Backspin Then
                Sampler_ApplyEffect(2)
            End If
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & "Method:" & sender.Data_Retrieve_Value & vbNewLine)
        End Try
    End Sub

    ''' <summary>
    ''' Wired only to the first deck's trackbar; the name is read late-bound from the sender's
    ''' Data_Retrieve_Value, and any value other than "Flanger" makes the scroll do nothing.
    ''' </summary>
    Private Sub TrackBar_Effect_PLAYER_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles TrackBar_Effect_PLAYER1.Scroll
        Select Case sender.Data_Retrieve_Value
            Case "Flanger"
                ' The trackbar position becomes the flanger's wet/dry mix before the effect is
                ' re-applied, so the new setting is used.
                m_fxFlanger.WetDryMix = TrackBar_Effect_PLAYER1.Value 'Current presets
                ' Passes True for the click flag so the flanger is applied as on, whatever the
                ' state of its button.
                Player_ApplyEffect(0F, EffectsType.Effects_Flanger, True, True)
        End Select
    End Sub

    'Refresh the applied effects of the player
    Private Sub Player_Refresh_Applied_Effect(nPlayerIndex As Single)
        ' Any exception here is caught and dropped with nothing logged, so a failed re-apply
        ' leaves no trace.
        Try
            ' Only indexes 0 and 1 are handled; any other value returns without doing anything.
            Select Case nPlayerIndex
                Case 0
                    ' The buttons are tied to effects by position here, Button_Effect1 to Flanger
                    ' through Button_Effect10 to Vocal. This order must match each button's
                    ' AccessibleName, or a refresh applies an effect other than the one the user
                    ' chose. Example: if Button_Effect3_PLAYER1 has Tag "1", Distortion is
                    ' re-applied to deck 0 with the click flag True.
                    If Button_Effect1_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Flanger, True, False)
                    End If
                    If Button_Effect2_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Echo, True, False)
                    End If
                    If Button_Effect3_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Distortion, True, False)
                    End If
                    If Button_Effect4_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Chorus, True, False)
                    End If
                    If Button_Effect5_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Wah, True, False)
                    End If
                    If Button_Effect6_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Reverb, True, False)
                    End If
                    If Button_Effect7_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Gargle, True, False)
                    End If
                    If Button_Effect8_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Reverse, True, False)
                    End If
                    ' Each active effect is re-applied on its own call, so when several buttons
                    ' are on, Player_ApplyEffect runs once per effect in this fixed order.
                    If Button_Effect9_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Phaser, True, False)
                    End If
                    ' Buttons 11 and 12 are not checked, and Sampler_ApplyEffect is never called
                    ' during a refresh.
                    If Button_Effect10_PLAYER1.Tag = "1" Then
                        Player_ApplyEffect(0F, EffectsType.Effects_Vocal, True, False)
                    End If
                ' Second deck, with the same position-to-effect order as the first deck, and index
                ' 1F.
                Case 1
                    If Button_Effect1_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Flanger, True, False)
                    End If
                    If Button_Effect2_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Echo, True, False)
                    End If
                    If Button_Effect3_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Distortion, True, False)
                    End If
                    If Button_Effect4_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Chorus, True, False)
                    End If
                    If Button_Effect5_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Wah, True, False)
                    End If
                    If Button_Effect6_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Reverb, True, False)
                    End If
                    If Button_Effect7_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Gargle, True, False)
                    End If
                    If Button_Effect8_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Reverse, True, False)
                    End If
                    If Button_Effect9_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Phaser, True, False)
                    End If
                    ' Vocal is the last effect re-applied for the second deck, matching the ten
                    ' checked for the first deck.
                    If Button_Effect10_PLAYER2.Tag = "1" Then
                        Player_ApplyEffect(1F, EffectsType.Effects_Vocal, True, False)
                    End If
            End Select

        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
