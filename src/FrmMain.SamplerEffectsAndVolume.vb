' Copies the state of an output deck onto the sampler players that are routed to it. The 32
' samplers are handled in four groups of eight, on DJStudio player indices 5–12, 13–20, 21–28 and
' 29–36. Each group's target output comes from My.Settings. Output 1 reads from DJStudio player 0
' and output 2 from player 1, while output 0 uses fixed neutral values. Sampler_ApplyEffect copies
' effect on/off states, and Sampler_ApplyVolume copies volume, the three EQ knobs and the filter
' knob. Both catch any exception and pass its message to LogsForm_Add instead of throwing.
#Region " Imports "

Imports System.Management
Imports System.Runtime.InteropServices

Imports AudioDjStudio
Imports AudioSoundEditorF4
Imports AudioSoundRecorderF4

Imports Microsoft.Win32

#End Region

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Variables & Declarations "

#End Region

#Region " Controls "

#Region " Rotary Knob "

#End Region

#End Region

#Region "Applys the Effects from the samplers"

    ''' <summary>
    ''' Reads every effect flag from the deck first, then pushes the same flags to each sampler in
    ''' every group whose output matches OutputDeckNumber. Groups routed to another output are left
    ''' alone. The effect player indices come only from the fixed group ranges, and each call ends
    ''' in Player_ApplyEffect with its fourth argument False.
    ''' </summary>
    Private Sub Sampler_ApplyEffect(ByVal OutputDeckNumber As Integer)
        Try

            ' All flags start off and direction starts forward, so with deck 0, or any number
            ' other than 1 or 2, no status is read and every effect resolves to off.
            Dim ActiveEffect_Flanger As Boolean = False
            Dim ActiveEffect_Echo As Boolean = False
            Dim ActiveEffect_distortion As Boolean = False
            Dim ActiveEffect_Chorus As Boolean = False
            Dim ActiveEffect_Reverb As Boolean = False
            Dim ActiveEffect_Gargle As Boolean = False
            Dim ActiveEffect_Wah As Boolean = False
            Dim ActiveEffect_Phaser As Boolean = False
            Dim ActiveEffect_Vocal As Boolean = False
            Dim ActiveEffect_Reverse As enumSoundDirections = enumSoundDirections.SOUND_DIRECTION_FORWARD

            ' Only decks 1 and 2 have a source player, at index 0 and index 1. The status getters
            ' fill the ByRef locals declared above.
            Select Case OutputDeckNumber
                Case 0
                Case 1
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.Flanger, ActiveEffect_Flanger)
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.Echo, ActiveEffect_Echo)
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.Distortion, ActiveEffect_distortion)
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.Chorus, ActiveEffect_Chorus)
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.I3DL2Reverb, ActiveEffect_Reverb)
                    DJStudio.Effects.GetEffectStatus(0, enumDirectXEffects.Gargle, ActiveEffect_Gargle)
                    DJStudio.Effects.GetWahStatus(0, ActiveEffect_Wah)
                    DJStudio.Effects.GetPhaserStatus(0, ActiveEffect_Phaser)
                    ' GetPlaybackDirection on the next line writes the same variable, so the value
                    ' that reaches the reverse check is the one it returns.
                    DJStudio.Effects.GetReverseStatus(0, ActiveEffect_Reverse)
                    DJStudio.Effects.GetPlaybackDirection(0, ActiveEffect_Reverse)
                    DJStudio.Effects.GetVocalRemoverStatus(0, ActiveEffect_Vocal)
                Case 2
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.Flanger, ActiveEffect_Flanger)
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.Echo, ActiveEffect_Echo)
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.Distortion, ActiveEffect_distortion)
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.Chorus, ActiveEffect_Chorus)
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.I3DL2Reverb, ActiveEffect_Reverb)
                    DJStudio.Effects.GetEffectStatus(1, enumDirectXEffects.Gargle, ActiveEffect_Gargle)
                    DJStudio.Effects.GetWahStatus(1, ActiveEffect_Wah)
                    DJStudio.Effects.GetPhaserStatus(1, ActiveEffect_Phaser)
                    ' Deck 2 reads direction only through GetPlaybackDirection, which gives the
                    ' same end result as deck 1's pair of calls.
                    DJStudio.Effects.GetPlaybackDirection(1, ActiveEffect_Reverse)
                    DJStudio.Effects.GetVocalRemoverStatus(1, ActiveEffect_Vocal)
            End Select

            ' These hold the current group's player range, output and effect switch. Every branch
            ' of the Select below assigns all four, so nothing carries over from the previous
            ' group.
            Dim EffectsNumber_Start As Integer = 0
            Dim EffectsNumber_End As Integer = 0
            Dim Current_Output As Integer = 0
            Dim Current_UseEffect As Boolean = False

            ' Group n covers players 8n−3 to 8n+4. For example, group 3 runs from 21 to 28, which
            ' is samplers 17–24.
            For Samplers_Group As Integer = 1 To 4

                Select Case Samplers_Group
                    Case 1
                        EffectsNumber_Start = 5
                        EffectsNumber_End = 12
                        Current_Output = My.Settings.Samplers_1To8_Output
                        Current_UseEffect = My.Settings.Samplers_1To8_Effect
                    Case 2
                        EffectsNumber_Start = 13
                        EffectsNumber_End = 20
                        Current_Output = My.Settings.Samplers_9To16_Output
                        Current_UseEffect = My.Settings.Samplers_9To16_Effect
                    Case 3
                        EffectsNumber_Start = 21
                        EffectsNumber_End = 28
                        Current_Output = My.Settings.Samplers_17To24_Output
                        Current_UseEffect = My.Settings.Samplers_17To24_Effect
                    Case 4
                        EffectsNumber_Start = 29
                        EffectsNumber_End = 36
                        Current_Output = My.Settings.Samplers_25To32_Output
                        Current_UseEffect = My.Settings.Samplers_25To32_Effect
                End Select

                ' Worked example: if Samplers_9To16_Output is 2 and this is called with 2, players
                ' 13–20 are updated from DJStudio player 1. Calling it with 1 then leaves them
                ' untouched.
                If Current_Output = OutputDeckNumber Then
                    ' With the group's effect switch on, each sampler mirrors the deck. With it
                    ' off, the Else branch forces all ten effects off, so turning the switch off
                    ' and calling again clears effects the group picked up earlier.
                    If Current_UseEffect Then
                        For EffectNumber As Integer = EffectsNumber_Start To EffectsNumber_End
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Flanger, ActiveEffect_Flanger, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Echo, ActiveEffect_Echo, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Distortion, ActiveEffect_distortion, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Chorus, ActiveEffect_Chorus, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Reverb, ActiveEffect_Reverb, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Gargle, ActiveEffect_Gargle, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Wah, ActiveEffect_Wah, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Phaser, ActiveEffect_Phaser, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Vocal, ActiveEffect_Vocal, False)
                            ' Direction is an enum, but the reverse effect takes a Boolean, so any
                            ' direction other than forward counts as reverse on.
                            If ActiveEffect_Reverse <> enumSoundDirections.SOUND_DIRECTION_FORWARD Then
                                Player_ApplyEffect(EffectNumber, EffectsType.Effects_Reverse, True, False)
                            Else
                                Player_ApplyEffect(EffectNumber, EffectsType.Effects_Reverse, False, False)
                            End If
                        Next EffectNumber
                    Else
                        For EffectNumber As Integer = EffectsNumber_Start To EffectsNumber_End
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Flanger, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Echo, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Distortion, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Chorus, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Reverb, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Gargle, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Wah, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Phaser, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Vocal, False, False)
                            Player_ApplyEffect(EffectNumber, EffectsType.Effects_Reverse, False, False)
                        Next EffectNumber
                    End If
                End If

            Next Samplers_Group

        Catch ex As Exception
            ' The message and the context text are joined with no separator. The samplers handled
            ' before the failure keep their new settings, and the rest keep their old ones.
            LogsForm_Add(ex.Message & "Applying Effects on Sampler")
        End Try
    End Sub


#End Region


#Region "Applys Volume on the samplers"

    ''' <summary>
    ''' Sets volume, three EQ band gains and the filter on each sampler of every group whose output
    ''' matches OutputDeckNumber. Deck 1 and deck 2 values come from the player volume and that
    ''' deck's knobs. It is independent of Sampler_ApplyEffect, so a caller wanting both must call
    ''' both.
    ''' </summary>
    Private Sub Sampler_ApplyVolume(ByVal OutputDeckNumber As Integer)
        Try

            ' Returns before touching the knobs or the engine while the form is still loading, so
            ' calls made during startup do nothing.
            If FormLoaded = False Then Exit Sub

            ' If OutputDeckNumber matches none of the cases, these stay at the Single default of
            ' 0. Any group routed to that number then gets volume 0 and flat EQ.
            Dim ActiveEffect_FlangerRaiseVolume As Single
            Dim ActiveEffect_EqHigh As Single
            Dim ActiveEffect_EqMid As Single
            Dim ActiveEffect_EqLow As Single
            Dim ActiveEffect_Filter As Single

            Select Case OutputDeckNumber
                ' Output 0 has no deck to follow, so its samplers get full linear volume 100 with
                ' zero EQ gain and a zero filter value.
                Case 0
                    ActiveEffect_FlangerRaiseVolume = 100
                    ActiveEffect_EqHigh = 0
                    ActiveEffect_EqMid = 0
                    ActiveEffect_EqLow = 0
                    ActiveEffect_Filter = 0
                Case 1
                    ' The deck's current linear volume is copied directly, so samplers on output 1
                    ' always sit at player 0's level.
                    ActiveEffect_FlangerRaiseVolume = DJStudio.GetPlayerVolume(0, enumVolumeScales.SCALE_LINEAR)
                    ActiveEffect_EqHigh = Knob_High_PLAYER1.Value
                    ActiveEffect_EqMid = Knob_Mid_PLAYER1.Value
                    ActiveEffect_EqLow = Knob_Low_PLAYER1.Value
                    ActiveEffect_Filter = Knob_Filter_PLAYER1.Value
                Case 2
                    ActiveEffect_FlangerRaiseVolume = DJStudio.GetPlayerVolume(1, enumVolumeScales.SCALE_LINEAR)
                    ActiveEffect_EqHigh = Knob_High_PLAYER2.Value
                    ActiveEffect_EqMid = Knob_Mid_PLAYER2.Value
                    ActiveEffect_EqLow = Knob_Low_PLAYER2.Value
                    ActiveEffect_Filter = Knob_Filter_PLAYER2.Value
            End Select

            ' The four If blocks are not exclusive. Every group whose setting equals
            ' OutputDeckNumber is updated, and groups set to a different output keep their current
            ' values.
            If My.Settings.Samplers_1To8_Output = OutputDeckNumber Then
                For Samplers1To8_SamplerNumber As Integer = 5 To 12
                    DJStudio.SetPlayerVolume(Samplers1To8_SamplerNumber, ActiveEffect_FlangerRaiseVolume, enumVolumeScales.SCALE_LINEAR)
                    ' The bands used are 100, 1500 and 12000, receiving the High, Mid and Low knob
                    ' values respectively. All four groups use the same mapping.
                    DJStudio.Effects.EqualizerBandSetGain(Samplers1To8_SamplerNumber, 100, ActiveEffect_EqHigh)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers1To8_SamplerNumber, 1500, ActiveEffect_EqMid)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers1To8_SamplerNumber, 12000, ActiveEffect_EqLow)
                    ' CInt rounds the Single filter value to the nearest integer, with halves
                    ' going to the even number: 2.5 becomes 2 and 3.5 becomes 4. The three EQ
                    ' values are passed along as well.
                    ApplyFilter(Samplers1To8_SamplerNumber, CInt(ActiveEffect_Filter), ActiveEffect_EqHigh, ActiveEffect_EqMid, ActiveEffect_EqLow)
                Next Samplers1To8_SamplerNumber
            End If

            ' This block has the same steps as the first group, applied to players 13–20 (samplers
            ' 9–16).
            If My.Settings.Samplers_9To16_Output = OutputDeckNumber Then
                For Samplers9To16_SamplerNumber As Integer = 13 To 20
                    DJStudio.SetPlayerVolume(Samplers9To16_SamplerNumber, ActiveEffect_FlangerRaiseVolume, enumVolumeScales.SCALE_LINEAR)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers9To16_SamplerNumber, 100, ActiveEffect_EqHigh)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers9To16_SamplerNumber, 1500, ActiveEffect_EqMid)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers9To16_SamplerNumber, 12000, ActiveEffect_EqLow)
                    ApplyFilter(Samplers9To16_SamplerNumber, CInt(ActiveEffect_Filter), ActiveEffect_EqHigh, ActiveEffect_EqMid, ActiveEffect_EqLow)
                Next Samplers9To16_SamplerNumber
            End If

            ' This block has the same steps, applied to players 21–28 (samplers 17–24).
            If My.Settings.Samplers_17To24_Output = OutputDeckNumber Then
                For Samplers17To24_SamplerNumber As Integer = 21 To 28
                    DJStudio.SetPlayerVolume(Samplers17To24_SamplerNumber, ActiveEffect_FlangerRaiseVolume, enumVolumeScales.SCALE_LINEAR)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers17To24_SamplerNumber, 100, ActiveEffect_EqHigh)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers17To24_SamplerNumber, 1500, ActiveEffect_EqMid)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers17To24_SamplerNumber, 12000, ActiveEffect_EqLow)
                    ApplyFilter(Samplers17To24_SamplerNumber, CInt(ActiveEffect_Filter), ActiveEffect_EqHigh, ActiveEffect_EqMid, ActiveEffect_EqLow)
                Next Samplers17To24_SamplerNumber
            End If

            ' The last group covers players 29–36 (samplers 25–32), which is the highest player
            ' index these methods touch.
            If My.Settings.Samplers_25To32_Output = OutputDeckNumber Then
                For Samplers25To32_SamplerNumber As Integer = 29 To 36
                    DJStudio.SetPlayerVolume(Samplers25To32_SamplerNumber, ActiveEffect_FlangerRaiseVolume, enumVolumeScales.SCALE_LINEAR)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers25To32_SamplerNumber, 100, ActiveEffect_EqHigh)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers25To32_SamplerNumber, 1500, ActiveEffect_EqMid)
                    DJStudio.Effects.EqualizerBandSetGain(Samplers25To32_SamplerNumber, 12000, ActiveEffect_EqLow)
                    ApplyFilter(Samplers25To32_SamplerNumber, CInt(ActiveEffect_Filter), ActiveEffect_EqHigh, ActiveEffect_EqMid, ActiveEffect_EqLow)
                Next Samplers25To32_SamplerNumber
            End If

        Catch ex As Exception
            ' If a call fails partway, the samplers already processed keep their new volume and
            ' EQ, while the rest keep their previous values.
            LogsForm_Add(ex.Message & "Applying Volume in the Samplers")
        End Try
    End Sub

#End Region

End Class
