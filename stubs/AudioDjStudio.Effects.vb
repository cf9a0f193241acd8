' Stand-in for the outside audio engine (effects, equalizer, tempo, fader), written from the program's callers.
' Settings are kept per player and read back; tempo, rate and direction change how fast the position moves.
Namespace AudioDjStudio

    Public Class EffectsMan
        Private ReadOnly m_engine As AudioDjStudio

        Friend Sub New(engine As AudioDjStudio)
            m_engine = engine
        End Sub

        Private Function D(nPlayer As Integer) As Deck
            Return m_engine.Deck(nPlayer)
        End Function

        Private Function Done(nPlayer As Integer) As enumErrorCodes
            Return If(D(nPlayer) Is Nothing, enumErrorCodes.ERR_INVALID_PLAYER, enumErrorCodes.ERR_NOERROR)
        End Function

#Region "equalizer"
        Public Sub EqualizerEnable(nPlayer As Short, bEnable As Boolean)
            If D(nPlayer) IsNot Nothing Then D(nPlayer).EqOn = bEnable
        End Sub

        ''' <summary>
        ''' fBandwidth is ignored here, so a band keeps only its centre frequency and gain. The real
        ''' equalizer also uses the bandwidth to shape each band.
        ''' </summary>
        Public Sub EqualizerBandAdd(nPlayer As Short, nCenterHz As Integer, fBandwidth As Double, nGainDb As Integer)
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Eq(nCenterHz) = nGainDb
        End Sub

        Public Sub EqualizerBandSetGain(nPlayer As Short, nCenterHz As Integer, fGainDb As Single)
            If D(nPlayer) IsNot Nothing AndAlso D(nPlayer).Eq.ContainsKey(nCenterHz) Then D(nPlayer).Eq(nCenterHz) = fGainDb
        End Sub
#End Region

#Region "tempo, pitch, rate, volume"
        Public Sub PlaybackTempoSet(nPlayer As Short, fPercent As Single)
            Dim p = D(nPlayer)
            If p IsNot Nothing Then m_engine.SetTempo(p, fPercent)
        End Sub

        Public Sub PlaybackPitchSet(nPlayer As Integer, fSemitones As Single)
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Pitch = fSemitones
        End Sub

        Public Sub PlaybackRateGet(nPlayer As Short, ByRef fPercent As Single)
            fPercent = If(D(nPlayer) Is Nothing, 0, D(nPlayer).Rate)
        End Sub

        Public Sub PlaybackRateSet(nPlayer As Short, fPercent As Single)
            Dim p = D(nPlayer)
            If p IsNot Nothing Then p.SetSpeed(Sub() p.Rate = fPercent)
        End Sub

        ' The player's tempo change in percent, as the pitch slider gives it.
        Public Property PlayerVolume(nPlayer As Integer) As Single
            Get
                Return If(D(nPlayer) Is Nothing, 0, D(nPlayer).Tempo)
            End Get
            Set(value As Single)
                PlaybackTempoSet(CShort(nPlayer), value)
            End Set
        End Property
#End Region

#Region "direction"
        Public Sub SoundDirectionEnable(nPlayer As Short, bEnable As Boolean)
        End Sub

        Public Function SoundDirectionSet(nPlayer As Short, nDirection As enumSoundDirections) As enumErrorCodes
            Dim p = D(nPlayer)
            If p IsNot Nothing Then p.SetSpeed(Sub() p.Reverse = (nDirection = enumSoundDirections.SOUND_DIRECTION_BACKWARD))
            Return Done(nPlayer)
        End Function

        Public Sub GetReverseStatus(nPlayer As Integer, ByRef nDirection As enumSoundDirections)
            nDirection = If(D(nPlayer) IsNot Nothing AndAlso D(nPlayer).Reverse, enumSoundDirections.SOUND_DIRECTION_BACKWARD, enumSoundDirections.SOUND_DIRECTION_FORWARD)
        End Sub

        Public Sub GetPlaybackDirection(nPlayer As Integer, ByRef nDirection As enumSoundDirections)
            GetReverseStatus(nPlayer, nDirection)
        End Sub
#End Region

#Region "DirectX effects and their parameters"
        ''' <summary>
        ''' nParam is ignored, and the stub only marks the effect as on without altering the sound.
        ''' The real engine applies the effect to the player's output.
        ''' </summary>
        Public Function DirectXApply(nPlayer As Short, nEffect As enumDirectXEffects, nParam As Integer) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Fx(nEffect) = True
            Return Done(nPlayer)
        End Function

        Public Function DirectXRemove(nPlayer As Short, nEffect As enumDirectXEffects) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Fx(nEffect) = False
            Return Done(nPlayer)
        End Function

        Public Sub GetEffectStatus(nPlayer As Integer, nEffect As enumDirectXEffects, ByRef bActive As Boolean)
            bActive = D(nPlayer) IsNot Nothing AndAlso D(nPlayer).Fx(nEffect)
        End Sub

        Private Function SetParams(nPlayer As Short, nEffect As enumDirectXEffects, p As Object) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).FxParams(nEffect) = p
            Return Done(nPlayer)
        End Function

        Public Function FlangerGetParams(nPlayer As Short, ByRef p As EffectsFlanger) As enumErrorCodes
            Dim kept = If(D(nPlayer) Is Nothing, Nothing, TryCast(D(nPlayer).FxParams(enumDirectXEffects.Flanger), EffectsFlanger))
            p = If(kept, New EffectsFlanger)
            Return Done(nPlayer)
        End Function

        Public Function FlangerSetParams(nPlayer As Short, p As EffectsFlanger) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.Flanger, p)
        End Function

        Public Function EchoSetParams(nPlayer As Short, p As EffectsEcho) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.Echo, p)
        End Function

        Public Function DistortionSetParams(nPlayer As Short, p As EffectsDistortion) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.Distortion, p)
        End Function

        Public Function ChorusSetParams(nPlayer As Short, p As EffectsChorus) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.Chorus, p)
        End Function

        Public Function ReverbSetParams(nPlayer As Short, p As EffectsWavesReverb) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.I3DL2Reverb, p)
        End Function

        Public Function GargleSetParams(nPlayer As Short, p As EffectsGargle) As enumErrorCodes
            Return SetParams(nPlayer, enumDirectXEffects.Gargle, p)
        End Function
#End Region

#Region "auto-wah, phaser, vocal remover"
        ''' <summary>
        ''' Every setting from nChannels to nParam is ignored here, and only an on flag is kept. In
        ''' the real engine these values shape the auto-wah.
        ''' </summary>
        Public Function AutoWahEnable(nPlayer As Short, nChannels As enumChannelMasks, fDryWet As Single, fFeedback As Single, fRate As Single, fRange As Single, fFreq As Single, fDepth As Single, nParam As Integer) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Wah = True
            Return Done(nPlayer)
        End Function

        Public Function AutoWahDisable(nPlayer As Short) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Wah = False
            Return Done(nPlayer)
        End Function

        Public Sub GetWahStatus(nPlayer As Integer, ByRef bActive As Boolean)
            bActive = D(nPlayer) IsNot Nothing AndAlso D(nPlayer).Wah
        End Sub

        Public Function PhaserEnable(nPlayer As Short, nChannels As enumChannelMasks, fDryWet As Single, fFeedback As Single, fRate As Single, fRange As Single, fFreq As Single, fDepth As Single, nParam As Integer) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Phaser = True
            Return Done(nPlayer)
        End Function

        Public Function PhaserDisable(nPlayer As Short) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).Phaser = False
            Return Done(nPlayer)
        End Function

        Public Sub GetPhaserStatus(nPlayer As Integer, ByRef bActive As Boolean)
            bActive = D(nPlayer) IsNot Nothing AndAlso D(nPlayer).Phaser
        End Sub

        Public Function VocalRemoverEnable(nPlayer As Short, nParam1 As Integer, nParam2 As Integer, nParam3 As Integer) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).VocalRemover = True
            Return Done(nPlayer)
        End Function

        Public Function VocalRemoverDisable(nPlayer As Short) As enumErrorCodes
            If D(nPlayer) IsNot Nothing Then D(nPlayer).VocalRemover = False
            Return Done(nPlayer)
        End Function

        Public Sub GetVocalRemoverStatus(nPlayer As Integer, ByRef bActive As Boolean)
            bActive = D(nPlayer) IsNot Nothing AndAlso D(nPlayer).VocalRemover
        End Sub
#End Region

    End Class

    Public Class FaderMan
        ''' <summary>
        ''' The body is empty, so no fade-in or fade-out ever happens in this stub. The real fader
        ''' applies the given fade type and lengths.
        ''' </summary>
        Public Sub Init(nType As enumFadeTypes, nFadeInMs As Integer, nFadeOutMs As Integer)
        End Sub

        Public WriteOnly Property FadeInSeekPos As Integer
            Set(value As Integer)
            End Set
        End Property
    End Class

    Public Class CoreAudioDevicesMan
        ''' <summary>
        ''' The body is empty, so nothing is shown here. The real call opens the Windows sound
        ''' control panel applet.
        ''' </summary>
        Public Sub DisplaySoundApplet(strPage As String)
        End Sub
    End Class

End Namespace
