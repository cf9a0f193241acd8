Option Explicit On
Option Infer Off
Imports System.Net.Sockets
Imports AudioSoundRecorder
Imports AudioSoundRecorder.AudioSoundRecorder
Imports AudioSoundEditor
Imports AudioDjStudio
Imports System.Management
Imports AudioDjStudio.AudioDjStudio
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region " Enumerations "

    ''' <summary>
    ''' Explicit values run 0 to 4; keep them fixed.
    ''' </summary>
    Private Enum PlayerFunctions
        Play = 0
        StopPlayer = 1
        Pause = 2
        PauseResume = 3
        Load = 4
    End Enum

    Public Enum CueOperation
        AddCue = 0
        RemoveCue = 1
        ''' <summary>
        ''' SeekCue is 3, not 2, and no member holds 2, so code must not assume these values are
        ''' contiguous.
        ''' </summary>
        SeekCue = 3
    End Enum

    Enum EffectsType
        ''' <summary>
        ''' None is -1 so the real effects number from 0 to 11; a value of 0 or more marks an
        ''' effect.
        ''' </summary>
        Effects_None = -1              ' No effect - Normal Playback
        Effects_Flanger = 0            ' Chorus Effect with a microsecond delay
        Effects_Echo = 1               ' Echo Effect
        Effects_Distortion = 2         ' Distortion Effect
        Effects_Chorus = 3             ' Chorus Effect
        Effects_Wah = 4                ' Autowah Effect
        Effects_Reverb = 5             ' Reverb Effect
        Effects_Gargle = 6             ' Effect like Cheap speaker, Radio Effect
        Effects_Reverse = 7            ' Reverse Effect
        Effects_Phaser = 8             ' Phaser Effect
        Effects_Vocal = 9              ' Vocal Remove Effect
        Effects_Backspin = 10          ' Backspin Effect - Starts playback from current position backwards
        Effects_Brake = 11             ' Brake Effect - Slowly Stops the playback
    End Enum

#End Region

End Class
