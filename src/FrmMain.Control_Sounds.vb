' Runs the deck sound controls for two players: a timer-driven brake effect, the equalizer and
' filter knobs, and copying one deck's volume and EQ onto a reserved player. The brake tick reads
' shared n_BrakeEffect_* fields set elsewhere (deck index, direction, working value and stored
' value). It steps tempo or sample rate once per tick until a limit, restores the stored value and
' resets that deck's button. Each knob change sets the deck's gain or filter and then calls
' Sampler_ApplyVolume for the matching sampler, so sampler output follows the deck.
Imports System.Math
Imports AudioDjStudio
Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region "Player_Effects"

    ''' <summary>
    ''' Each tick moves the effect one step. An empty Loaded_File_Format steps tempo by 1 percent,
    ''' any other format steps sample rate by 350. n_BrakeEffect_Down chooses slowing to a pause or
    ''' ramping back up. Exceptions are swallowed without logging.
    ''' </summary>
    Private Sub Timer_Brake_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Brake.Tick
        Try
            If Loaded_File_Format(n_BrakeEffect_PlayerIndex) = "" Then
                If n_BrakeEffect_Down = True Then
                    ' The value is applied before it is decremented, so the first tick uses the
                    ' starting value. Starting at 0, the value reaches -90 on tick 90 after -89
                    ' was applied. A beat value under 10 stops it earlier.
                    DJStudio.Effects.PlaybackTempoSet(n_BrakeEffect_PlayerIndex, n_BrakeEffect_RatePerc_Value)
                    n_BrakeEffect_RatePerc_Value -= 1

                    If n_BrakeEffect_RatePerc_Value <= -90 Or Beat_Value(n_BrakeEffect_PlayerIndex) < 10 Then
                        Timer_Brake.Enabled = False
                        Player(n_BrakeEffect_PlayerIndex, PlayerFunctions.Pause, "", False)
                        ' Once paused, the deck's tempo goes back to the stored rate, so the next
                        ' playback does not start slowed.
                        DJStudio.Effects.PlaybackTempoSet(n_BrakeEffect_PlayerIndex, n_BrakeEffect_CurrentRatePerc_Value)
                    End If
                Else
                    ' The ramp-up climbs one percent per tick toward 0. On reaching 0 it applies
                    ' the stored rate, which need not be 0.
                    DJStudio.Effects.PlaybackTempoSet(n_BrakeEffect_PlayerIndex, n_BrakeEffect_RatePerc_Value)
                    n_BrakeEffect_RatePerc_Value += 1

                    If n_BrakeEffect_RatePerc_Value >= 0 Then
                        Timer_Brake.Enabled = False
                        DJStudio.Effects.PlaybackTempoSet(n_BrakeEffect_PlayerIndex, n_BrakeEffect_CurrentRatePerc_Value)
                    End If
                End If

            Else
                If n_BrakeEffect_Down = True Then
                    ' Starting from 44100, the value after k ticks is 44100 - 350k. It drops to
                    ' 8000 or below on tick 104 (7700), so the last rate applied is 8050.
                    DJStudio.SampleRate__Player_SetValue(n_BrakeEffect_PlayerIndex, n_BrakeEffect_SampleRate_Value)
                    n_BrakeEffect_SampleRate_Value -= 350

                    If n_BrakeEffect_SampleRate_Value <= 8000 Then
                        Timer_Brake.Enabled = False
                        Player(n_BrakeEffect_PlayerIndex, PlayerFunctions.Pause, "", False)
                        DJStudio.SampleRate__Player_SetValue(n_BrakeEffect_PlayerIndex, n_BrakeEffect_CurrentSampleRate_Value)
                    End If
                Else
                    DJStudio.SampleRate__Player_SetValue(n_BrakeEffect_PlayerIndex, n_BrakeEffect_SampleRate_Value)

                    ''increment sample rate
                    n_BrakeEffect_SampleRate_Value += 350

                    ' The 350 step can overshoot the stored rate. The exact stored rate is
                    ' therefore written last.
                    If n_BrakeEffect_SampleRate_Value >= n_BrakeEffect_CurrentSampleRate_Value Then
                        Timer_Brake.Enabled = False

                        ''to set sample rate to original
                        DJStudio.SampleRate__Player_SetValue(n_BrakeEffect_PlayerIndex, n_BrakeEffect_CurrentSampleRate_Value)
                    End If
                End If
            End If

            ' The button is reset only on the tick that ended the effect. Indices other than 0 or
            ' 1 leave both buttons unchanged.
            If Timer_Brake.Enabled = False Then
                If n_BrakeEffect_PlayerIndex = 0 Then
                    Button_Effect12_PLAYER1.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    Button_Effect12_PLAYER1.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    Button_Effect12_PLAYER1.Text = ("Brake")
                ElseIf n_BrakeEffect_PlayerIndex = 1 Then
                    Button_Effect12_PLAYER2.BackColor = Color_ButtonNormal_PLAYER2_BackColor
                    Button_Effect12_PLAYER2.ForeColor = Color_ButtonNormal_PLAYER2_ForeColor
                    Button_Effect12_PLAYER2.Text = ("Brake")
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the sync deck's linear volume, three EQ gains and filter onto the reserved player.
    ''' Index -1 gives flat settings: volume 100 and everything else 0. Any index other than -1, 0
    ''' or 1 leaves all locals at their default 0, so the reserved player is silenced.
    ''' </summary>
    Private Sub Reserved_Player_ApplyVolume(ByVal nReservedPlayerIndex As Integer, ByVal nSyncPlayerIndex As Integer)
        Dim f_Volume As Single
        Dim f_High As Single
        Dim f_Mid As Single
        Dim f_Low As Single
        Dim f_Filter As Single
        Try
            ' Knobs and stream levels are read only once the form has finished loading.
            If FormLoaded = False Then Exit Sub

            Select Case nSyncPlayerIndex
                Case -1
                    f_Volume = 100
                    f_High = 0
                    f_Mid = 0
                    f_Low = 0
                    f_Filter = 0
                Case 0
                    f_Volume = DJStudio.StreamVolumeLevelGet(0, enumVolumeScales.SCALE_LINEAR)
                    f_High = Knob_High_PLAYER1.Value
                    f_Mid = Knob_Mid_PLAYER1.Value
                    f_Low = Knob_Low_PLAYER1.Value
                    f_Filter = Knob_Filter_PLAYER1.Value
                Case 1
                    f_Volume = DJStudio.StreamVolumeLevelGet(1, enumVolumeScales.SCALE_LINEAR)
                    f_High = Knob_High_PLAYER2.Value
                    f_Mid = Knob_Mid_PLAYER2.Value
                    f_Low = Knob_Low_PLAYER2.Value
                    f_Filter = Knob_Filter_PLAYER2.Value
            End Select

            DJStudio.StreamVolumeLevelSet(nReservedPlayerIndex, f_Volume, enumVolumeScales.SCALE_LINEAR)
            ' Uses the same band frequencies as the knob handlers: 100 takes the High knob, 1500
            ' Mid and 12000 Low.
            DJStudio.Effects.EqualizerBandSetGain(nReservedPlayerIndex, 100, f_High)
            DJStudio.Effects.EqualizerBandSetGain(nReservedPlayerIndex, 1500, f_Mid)
            DJStudio.Effects.EqualizerBandSetGain(nReservedPlayerIndex, 12000, f_Low)
            ' CInt rounds the filter value to the nearest integer before it is passed on.
            ApplyFilter(nReservedPlayerIndex, CInt(f_Filter), f_High, f_Mid, f_Low)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & " Reserved Player Apply Volume Failed")
        End Try
    End Sub


#End Region

#Region "Physical_Key_Press."
    ''' <summary>
    ''' One handler serves the six EQ knobs, and sender.Name picks the deck and band. Deck 0 is
    ''' paired with sampler 1 and deck 1 with sampler 2.
    ''' </summary>
    Private Sub Knob_High_PLAYER1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Knob_High_PLAYER2.ValueChanged, Knob_Mid_PLAYER1.ValueChanged, Knob_Low_PLAYER1.ValueChanged, Knob_High_PLAYER1.ValueChanged, Knob_Mid_PLAYER2.ValueChanged, Knob_Low_PLAYER2.ValueChanged
        If FormLoaded = False Then Return
        Try
            Select Case sender.Name

                Case Knob_High_PLAYER1.Name
                    DJStudio.Effects.EqualizerBandSetGain(0, 100, Knob_High_PLAYER1.Value)
                    Sampler_ApplyVolume(1)

                Case Knob_Low_PLAYER1.Name
                    DJStudio.Effects.EqualizerBandSetGain(0, 12000, Knob_Low_PLAYER1.Value)
                    Sampler_ApplyVolume(1)

                Case Knob_Mid_PLAYER1.Name
                    DJStudio.Effects.EqualizerBandSetGain(0, 1500, Knob_Mid_PLAYER1.Value)
                    Sampler_ApplyVolume(1)

                Case Knob_High_PLAYER2.Name
                    DJStudio.Effects.EqualizerBandSetGain(1, 100, Knob_High_PLAYER2.Value)
                    Sampler_ApplyVolume(2)

                Case Knob_Low_PLAYER2.Name
                    DJStudio.Effects.EqualizerBandSetGain(1, 12000, Knob_Low_PLAYER2.Value)
                    Sampler_ApplyVolume(2)

                Case Knob_Mid_PLAYER2.Name
                    DJStudio.Effects.EqualizerBandSetGain(1, 1500, Knob_Mid_PLAYER2.Value)
                    Sampler_ApplyVolume(2)

            End Select
        Catch ex As Exception
            ' The log entry includes the knob's name so the failing control can be identified.
            MainModule.LogsForm_Add(ex.Message & " " & sender.Name & " ")

        End Try

    End Sub


    Private Sub Knob_Reset_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Knob_High_PLAYER1.MouseDown, Knob_Mid_PLAYER1.MouseDown, Knob_Low_PLAYER1.MouseDown, Knob_Filter_PLAYER1.MouseDown, Knob_High_PLAYER2.MouseDown, Knob_Mid_PLAYER2.MouseDown, Knob_Low_PLAYER2.MouseDown, Knob_Filter_PLAYER2.MouseDown
        ' Only a right click acts: it sets any EQ or filter knob back to 0.
        If e.Button = Windows.Forms.MouseButtons.Right Then sender.Value = 0
    End Sub
    ''' <summary>
    ''' ApplyFilter also receives the deck's current High, Mid and Low values, so the EQ settings
    ''' reach the filter call each time it is set.
    ''' </summary>
    Private Sub Knob_Filter_PLAYER1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Knob_Filter_PLAYER1.ValueChanged, Knob_Filter_PLAYER2.ValueChanged
        Try
            Select Case sender.Name
                Case Knob_Filter_PLAYER1.Name
                    ApplyFilter(0, Knob_Filter_PLAYER1.Value, Knob_High_PLAYER1.Value, Knob_Mid_PLAYER1.Value, Knob_Low_PLAYER1.Value)
                    Sampler_ApplyVolume(1)
                Case Knob_Filter_PLAYER2.Name
                    ApplyFilter(1, Knob_Filter_PLAYER2.Value, Knob_High_PLAYER2.Value, Knob_Mid_PLAYER2.Value, Knob_Low_PLAYER2.Value)
                    Sampler_ApplyVolume(2)

            End Select
        Catch ex As Exception
            ' The log entry includes the sender's name to identify which deck's filter failed.
            MainModule.LogsForm_Add(ex.Message & "Filter Button Failed Or Hacked [" & sender.Name & "]")
        End Try


    End Sub
#End Region

#Region "Start"


#End Region


End Class
