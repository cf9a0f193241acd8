' Applies or removes per-player audio effects through the AudioDjStudio effects object and drives
' two timed effects, backspin and brake. Player_ApplyEffect branches on the requested effect. Most
' branches either push stored parameter structures to a DirectX effect or toggle a built-in
' effect. Backspin records a start position and step sizes in shared n_Backspin_ fields and starts
' Timer_AutoSeek, whose Tick handler moves the position backward or forward until the distance
' covered reaches the duration. Brake saves the player's current sample rate and playback rate in
' n_BrakeEffect_ fields, starts Timer_Brake, and on a second call while that timer runs restores
' those saved values.
Imports AudioDjStudio

Partial Public Class FrmMain


    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' nPlayerIndex is a Single and is converted with CShort or CInt at every call. SetParamsOnly
    ''' is read only by the flanger branch. Every other branch ignores it. Any exception is caught
    ''' and logged, so a failed call leaves whatever steps had already completed in place.
    ''' </summary>
    Private Sub Player_ApplyEffect(nPlayerIndex As Single, Effect As EffectsType, EnableEffect As Boolean, Optional SetParamsOnly As Boolean = False)
        Dim prevScaleUnits As AudioDjStudio.enumScaleUnits
        Dim position As Double
        Dim randomIndex As Integer
        Dim status As AudioDjStudio.enumPlayerStatus
        Try
            Select Case Effect
                Case EffectsType.Effects_Flanger
                    If EnableEffect Then
                        If Not SetParamsOnly Then
                            ' A full apply first reads the engine's current flanger settings into
                            ' m_fxFlanger and mirrors the wet/dry mix on the trackbar, so the
                            ' values pushed back below start from the engine's state.
                            Effects_FlangerGetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxFlanger)
                            TrackBar_Effect_PLAYER1.Value = CInt(Fix(m_fxFlanger.WetDryMix))
                            Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_FLANGER, 0)
                        End If
                        ' This runs both on a full apply and when SetParamsOnly is True. With
                        ' SetParamsOnly, only m_fxFlanger is pushed to an already applied flanger,
                        ' without applying it again.
                        Effects_FlangerSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxFlanger)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_FLANGER)
                    End If

                Case EffectsType.Effects_Echo
                    If EnableEffect Then
                        Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_ECHO, 0)
                        ' The effect is applied before its parameters are set, so the parameter
                        ' call targets an effect that already exists on the player.
                        Effects_EchoSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxEcho)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_ECHO)
                    End If

                Case EffectsType.Effects_Distortion
                    If EnableEffect Then
                        Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_DISTORTION, 0)
                        Effects_DistortionSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxDistortion)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_DISTORTION)
                    End If

                Case EffectsType.Effects_Chorus
                    If EnableEffect Then
                        Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_CHORUS, 0)
                        Effects_ChorusSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxChorus)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_CHORUS)
                    End If

                Case EffectsType.Effects_Wah
                    If EnableEffect Then
                        Effects_AutoWahEnable(DJStudio.Effects, CShort(nPlayerIndex), CType(255, AudioDjStudio.enumChannelMasks), 0.5F, 1.5F, 0.5F, 5.0F, 5.3F, 50.0F, 0)
                    Else
                        Effects_AutoWahDisable(DJStudio.Effects, CShort(nPlayerIndex))
                    End If

                Case EffectsType.Effects_Reverb
                    If EnableEffect Then
                        Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_WAVES_REVERB, 0)
                        Effects_ReverbSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_Reverb)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_WAVES_REVERB)
                    End If

                Case EffectsType.Effects_Gargle
                    If EnableEffect Then
                        Effects_DirectXApply(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_GARGLE, 0)
                        ' The rate is forced to 7 Hz on every enable, overriding any RateHz
                        ' previously stored in m_fxGargle.
                        m_fxGargle.RateHz = 7
                        Effects_GargleSetParams(DJStudio.Effects, CShort(nPlayerIndex), m_fxGargle)
                    Else
                        Effects_DirectXRemove(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumDirectXEffects.DX_EFFECT_GARGLE)
                    End If

                Case EffectsType.Effects_Reverse
                    If EnableEffect Then
                        ' Reverse changes only the playback direction. Disabling sets the
                        ' direction back to forward rather than restoring a previously saved
                        ' direction.
                        Effects_SoundDirectionSet(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumSoundDirections.SOUND_DIRECTION_BACKWARD)
                    Else
                        Effects_SoundDirectionSet(DJStudio.Effects, CShort(nPlayerIndex), AudioDjStudio.enumSoundDirections.SOUND_DIRECTION_FORWARD)
                    End If

                Case EffectsType.Effects_Phaser
                    If EnableEffect Then
                        Effects_PhaserEnable(DJStudio.Effects, CShort(nPlayerIndex), CType(255, AudioDjStudio.enumChannelMasks), 0.999F, 0.999F, 0.0F, 1.0F, 4.0F, 100.0F, 0)
                    Else
                        Effects_PhaserDisable(DJStudio.Effects, CShort(nPlayerIndex))
                    End If

                Case EffectsType.Effects_Vocal
                    If EnableEffect Then
                        Effects_VocalRemoverEnable(DJStudio.Effects, CShort(nPlayerIndex), 100, 100, 200)
                    Else
                        Effects_VocalRemoverDisable(DJStudio.Effects, CShort(nPlayerIndex))
                    End If

                Case EffectsType.Effects_Backspin
                    ' Backspin starts only when no backspin is already running, the player is
                    ' playing, and EnableEffect is True. A call with EnableEffect False does
                    ' nothing, so a running backspin stops only when the timer reaches its
                    ' duration.
                    If Not Timer_AutoSeek.Enabled Then
                        If DJStudio.GetPlayerStatus(CShort(nPlayerIndex)) = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                            If EnableEffect Then
                                prevScaleUnits = DJStudio.ScaleUnits
                                ' The scale is switched to milliseconds before reading the
                                ' position, so position and the duration and step values below are
                                ' all in milliseconds. The previous scale is restored once the
                                ' timer is started.
                                DJStudio.ScaleUnits = AudioDjStudio.enumScaleUnits.SCALE_MILLISECONDS
                                Randomize()
                                ' Rnd returns a value in [0, 1), so 9 * Rnd() + 1 lies in [1, 10)
                                ' and Int gives a whole number from 1 to 9. For example, Rnd = 0.5
                                ' gives Int(5.5) = 5. The number is placed between two strings to
                                ' form the last argument of Reserved_Player.
                                randomIndex = CInt(Int(9 * Rnd() + 1))
                                If Loaded_File_Format(CInt(nPlayerIndex)) = Module1.GetStringA(Of String)(2737721292UI) Then
                                    VideoPositionGet(DJStudio.DisplayVideoPlayer, CShort(nPlayerIndex), position, True)
                                    Player(CShort(nPlayerIndex), PlayerFunctions.Pause, "", False)
                                    Reserved_Player(38, CInt(nPlayerIndex), MainModule.filepath_libmedia, False, 0, -1, 100, My.Settings.libmedia_pass, Module1.GetStringB(Of String)(3278102265UI) & randomIndex.ToString() & Module1.GetStringB(Of String)(2447880799UI))
                                    ' With the timer moving backward, each tick subtracts 150 ms.
                                    ' The stop test needs a total of at least 2000 ms, so it is
                                    ' met on the 14th tick (13 × 150 = 1950, 14 × 150 = 2100). At
                                    ' an 80 ms interval this is about 1.1 s of ticks.
                                    n_Backspin_StartTime = position
                                    n_Backspin_Duration = 2000
                                    n_Backspin_CurrentDuration = n_Backspin_StartTime
                                    n_Backspin_JumpForward = False
                                    n_Backspin_PlayerIndex = nPlayerIndex
                                    n_Backspin_SeekTime = 150
                                    Timer_AutoSeek.Interval = 80
                                    Timer_AutoSeek.Enabled = True
                                Else
                                    DJStudio.SoundPositionGet(CShort(nPlayerIndex), position, True)
                                    Player(CShort(nPlayerIndex), PlayerFunctions.Pause, "", False)
                                    Reserved_Player_ApplyVolume(38, CInt(nPlayerIndex))
                                    Reserved_Player(38, CInt(nPlayerIndex), MainModule.filepath_libmedia, False, 0, -1, 100, My.Settings.libmedia_pass, Module1.GetStringD(Of String)(880302694UI) & randomIndex.ToString() & Module1.GetStringC(Of String)(3919189406UI))
                                    ' With a 5500 ms duration and a 120 ms step, the stop test is
                                    ' met on the 46th tick (45 × 120 = 5400, 46 × 120 = 5520). At
                                    ' a 20 ms interval this is roughly 0.9 s of ticks.
                                    n_Backspin_StartTime = position
                                    n_Backspin_Duration = 5500
                                    n_Backspin_CurrentDuration = n_Backspin_StartTime
                                    n_Backspin_JumpForward = False
                                    n_Backspin_PlayerIndex = nPlayerIndex
                                    n_Backspin_SeekTime = 120
                                    Timer_AutoSeek.Interval = 20
                                    Timer_AutoSeek.Enabled = True
                                End If
                                DJStudio.ScaleUnits = prevScaleUnits
                            End If
                        End If
                    End If

                Case EffectsType.Effects_Brake
                    ' The same call both starts and stops the brake. While Timer_Brake is running,
                    ' any call with Effects_Brake takes the Else branch, whatever EnableEffect is.
                    If Not Timer_Brake.Enabled Then
                        n_BrakeEffect_PlayerIndex = nPlayerIndex
                        status = DJStudio.GetPlayerStatus(CShort(nPlayerIndex))
                        ' The current playback rate and sample rate are saved before anything
                        ' changes, so the Else branch can put them back exactly.
                        DJStudio.Effects.PlaybackRateGet(CShort(nPlayerIndex), n_BrakeEffect_CurrentRatePerc_Value)
                        n_BrakeEffect_CurrentSampleRate_Value = DJStudio.GetSampleRate(CShort(nPlayerIndex))
                        If status = AudioDjStudio.enumPlayerStatus.SOUND_PLAYING Then
                            ' From playing, the working values start at the current rates and
                            ' n_BrakeEffect_Down is True. From paused or stopped, they start at
                            ' 8000 Hz and -60 percent with Down False. A player in any other
                            ' status leaves the working values and direction flag as they were.
                            n_BrakeEffect_SampleRate_Value = n_BrakeEffect_CurrentSampleRate_Value
                            n_BrakeEffect_RatePerc_Value = n_BrakeEffect_CurrentRatePerc_Value
                            n_BrakeEffect_Down = True
                        ElseIf status = AudioDjStudio.enumPlayerStatus.SOUND_PAUSED Or status = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED Then
                            n_BrakeEffect_SampleRate_Value = 8000
                            n_BrakeEffect_RatePerc_Value = -60
                            n_BrakeEffect_Down = False
                        End If
                        ' One loaded format gets a 40 ms timer interval. All others get 18 ms.
                        If Loaded_File_Format(CInt(nPlayerIndex)) = Module1.GetStringD(Of String)(2708734716UI) Then
                            Timer_Brake.Interval = 40
                        Else
                            Timer_Brake.Interval = 18
                        End If
                        Timer_Brake.Enabled = True
                        ' A stopped player is started with Play. A playing or paused player
                        ' receives PauseResume instead.
                        If status = AudioDjStudio.enumPlayerStatus.SOUND_STOPPED Then
                            Player(CShort(nPlayerIndex), PlayerFunctions.Play, "", False)
                        Else
                            Player(CShort(nPlayerIndex), PlayerFunctions.PauseResume, "", False)
                        End If
                    Else
                        Timer_Brake.Enabled = False
                        ' Restoring uses n_BrakeEffect_PlayerIndex rather than nPlayerIndex, so
                        ' the player that started the brake is the one put back, even if a
                        ' different index is passed here.
                        DJStudio.SetSampleRate(CShort(n_BrakeEffect_PlayerIndex), n_BrakeEffect_CurrentSampleRate_Value)
                        DJStudio.Effects.PlaybackRateSet(CShort(n_BrakeEffect_PlayerIndex), n_BrakeEffect_CurrentRatePerc_Value)
                        ' Only player indexes 0 and 1 have a brake button to reset. Both use the
                        ' normal button colours and the same tag string.
                        If n_BrakeEffect_PlayerIndex = 0 Then
                            Button_Effect12_PLAYER1.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                            Button_Effect12_PLAYER1.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                            Button_Effect12_PLAYER1.Tag = Module1.GetStringC(Of String)(1617766622UI)
                        ElseIf n_BrakeEffect_PlayerIndex = 1 Then
                            Button_Effect12_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                            Button_Effect12_PLAYER2.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                            Button_Effect12_PLAYER2.Tag = Module1.GetStringC(Of String)(1617766622UI)
                        End If
                    End If
            End Select
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & Module1.GetStringE(Of String)(3172949479UI))
        End Try
    End Sub

    ''' <summary>
    ''' Each tick moves n_Backspin_CurrentDuration by one step in the direction set by
    ''' n_Backspin_JumpForward and seeks the player there. Exceptions are swallowed, so a failing
    ''' seek leaves the timer ticking until the distance test disables it.
    ''' </summary>
    Private Sub Timer_AutoSeek_Tick(sender As Object, e As EventArgs) Handles Timer_AutoSeek.Tick
        Try
            If n_Backspin_JumpForward Then
                n_Backspin_CurrentDuration += n_Backspin_SeekTime
                ' The stop test compares distance travelled from n_Backspin_StartTime with the
                ' duration, not an absolute position. For example, starting at 10000 ms going
                ' backward with a 2000 ms duration, the timer stops once the position reaches 8000
                ' ms or lower.
                If n_Backspin_CurrentDuration - n_Backspin_StartTime >= n_Backspin_Duration Then
                    Timer_AutoSeek.Enabled = False
                End If
            Else
                n_Backspin_CurrentDuration -= n_Backspin_SeekTime
                If n_Backspin_CurrentDuration - n_Backspin_StartTime <= -n_Backspin_Duration Then
                    Timer_AutoSeek.Enabled = False
                End If
            End If

            ' The seek still happens on the tick that disabled the timer, so the final step is
            ' applied before the button is reset.
            If Loaded_File_Format(CInt(n_Backspin_PlayerIndex)) = Module1.GetStringE(Of String)(4014115797UI) Then
                SeekVideo(DJStudio.DisplayVideoPlayer, CShort(n_Backspin_PlayerIndex), CInt(n_Backspin_CurrentDuration))
            Else
                ' The audio path converts the position with CUInt, while the video path uses CInt.
                SeekSound(DJStudio, CShort(n_Backspin_PlayerIndex), CUInt(n_Backspin_CurrentDuration))
            End If

            ' The button is reset only once the timer has stopped itself. Only player indexes 0
            ' and 1 have a backspin button to reset.
            If Not Timer_AutoSeek.Enabled Then
                If n_Backspin_PlayerIndex = 0 Then
                    Button_Effect11_PLAYER1.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    Button_Effect11_PLAYER1.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    Button_Effect11_PLAYER1.Text = Module1.GetStringD(Of String)(3570777652UI)
                ElseIf n_Backspin_PlayerIndex = 1 Then
                    Button_Effect11_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    Button_Effect11_PLAYER2.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    Button_Effect11_PLAYER2.Text = Module1.GetStringE(Of String)(2860007405UI)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
