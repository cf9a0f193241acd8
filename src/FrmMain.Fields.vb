' Declares, with their starting values, the state that the main DJ form's methods share: the audio
' engine object, per-player arrays, loop, beat, waveform and VU meter handles, effect objects,
' playlist menus, recording and backspin settings, and the default button colors. Arrays declared
' with bound 1 hold one slot for each of the two players, indexed 0 and 1. The constructor builds
' the designer controls. Dispose releases the designer component container before the base form.
Imports AudioDjStudio
Imports AudioDjStudio.Parameter
Imports DJMusicMixer.Module1
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'DJ Studio Object
    Friend DJStudio As New AudioDjStudio.AudioDjStudio

    ''' <summary>
    ''' Both child forms are created along with this form, and ReadOnly keeps either reference from
    ''' being replaced, so each main form instance owns exactly one of each.
    ''' </summary>
    Private ReadOnly frmMixer As New FrmVideoMixer
    Private ReadOnly frmOSD As New FrmOSD
    ''' <summary>
    ''' A bound of 1 gives two elements, index 0 and index 1, so each player has its own beat time
    ''' and loop status.
    ''' </summary>
    Private LOOP_BeatTime(1) As Integer  'Beat Milisec value for both the players
    Private LOOP_Status(1) As Boolean    'LOOP Status ON/OFF
    ''' <summary>
    ''' Eleven loop lengths, indices 0 to 10, from 1/32 beat up to 32 beats.
    ''' </summary>
    Private LOOP_BeatTimeArray() As String = {My.Resources.GlobalString.ComboBox3_Items_1_32, My.Resources.GlobalString.ComboBox3_Items_1_16, My.Resources.GlobalString.ComboBox3_Items_1_8, My.Resources.GlobalString.ComboBox3_Items_1_4, My.Resources.GlobalString.ComboBox3_Items_HalfBeat, My.Resources.GlobalString.ComboBox3_Items_Beat, My.Resources.GlobalString.ComboBox3_Items_Beats_2, My.Resources.GlobalString.ComboBox3_Items_Beats_4, My.Resources.GlobalString.ComboBox3_Items_Beats_8, My.Resources.GlobalString.ComboBox3_Items_Beats_16, My.Resources.GlobalString.ComboBox3_Items_Beats_32}    'Beat time array
    ''' <summary>
    ''' In and out positions are paired by player index, so slot 0 of both arrays describes one
    ''' loop.
    ''' </summary>
    Private LOOP_InPosition(1) As Double    'Position of LOOP start
    Private LOOP_OutPosition(1) As Double   'Position of LOOP Stop
    ''' <summary>
    ''' Starts at 1000 until a loop size in beats is applied.
    ''' </summary>
    Private LOOP_BeatSize As Double = 1000      'Calculated based on the Loop Size expected in terms of beats 
    Private LOOP_PAD_CurrentValue(1) As Double

    Private CrossFadeDirection As Integer = 0
    Private VideoCrossFadeDirection As Integer = 0

    'Waveform
    Private m_hWndWaveformScroller(1) As IntPtr
    ''' <summary>
    ''' A bound of 4 gives five slots, 0 to 4, unlike the two-slot per-player arrays; the arrays on
    ''' the next line and at 41 and 42 use the same five-slot size.
    ''' </summary>
    Private m_nCurrentPosInPixels(4) As Integer
    Private m_bEnableRefreshWaveformFull(4) As Boolean

    'VuMeter
    Private m_hWndVuMeterLeft(2) As IntPtr
    ''' <summary>
    ''' A bound of 2 gives three slots per side.
    ''' </summary>
    Private m_hWndVuMeterRight(2) As IntPtr

    Private m_nWaveformScrollStartPosInMs(1) As Integer
    Private m_nWaveformScrollEndPosInMs(1) As Integer
    Private m_nSoundDuration(1) As Integer
    Private m_nTotalWavePeaks(4) As Integer
    Private m_fPeakDurationInMs(4) As Single

    Friend m_bClosing As Boolean = False
    ''' <summary>
    ''' The value is in milliseconds, so 10000 is ten seconds.
    ''' </summary>
    Friend m_nScrollingWaveformViewInMs As Integer = 10000

    ''' <summary>
    ''' -1 is outside any valid list index.
    ''' </summary>
    Private PlayListDragFileIndex As Integer = -1


    'declare independent effects 
    Private m_fxChorus As New AudioDjStudio.EffectsChorus
    Private m_fxCompressor As New AudioDjStudio.EffectsCompressor
    Private m_fxDistortion As New AudioDjStudio.EffectsDistortion
    Private m_fxEcho As New AudioDjStudio.EffectsEcho
    Private m_fxFlanger As New AudioDjStudio.EffectsFlanger
    Private m_fxGargle As New AudioDjStudio.EffectsGargle
    Private m_fxParamEQ As New AudioDjStudio.EffectsParamEq
    Private m_fxI3DL2Reverb As New AudioDjStudio.EffectsInteractive3DLevel2Reverb
    Private m_Reverb As New AudioDjStudio.EffectsWavesReverb
    Private m_fxWavesReverb As New AudioDjStudio.EffectsWavesReverb


    'EQ Control Global Variable
    Private m_filtercurrentvalue(1) As Integer

    'Auto DJ mix 
    Private IsAutoMixON As Boolean = False
    Private AutoMixLoop As Boolean = True
    ''' <summary>
    ''' Read and converted to Single only once, when the field is initialized at construction, so a
    ''' later settings change leaves this value as it was unless code assigns it again.
    ''' </summary>
    Private AutoMixTriggerEndofSongMS As Single = CSng(My.Settings.AutoMix_TriggerEndofSongMS)

    'Playlist Column Context Menu 
    Private PlaylistContextMenu_Column As New System.Windows.Forms.ContextMenuStrip
    Private PlaylistContextMenu_View As New System.Windows.Forms.ContextMenuStrip

    'Playlist Columnn Selector
    Private PlayListSortColumn As Integer = -1

    'Sampler FX Selector Context Menu
    Private SamplerContextMenu_FX As New System.Windows.Forms.ContextMenuStrip

    Private PitchContextMenu_Range As New System.Windows.Forms.ContextMenuStrip

    'StopWatchValue value
    Private StopWatchValue As Double = 0

    'Player Color 
    Private Color_ButtonNormal_PLAYER1_BackColor As Color = Color.FromArgb(255, 80, 80, 80)
    Private Color_ButtonNormal_PLAYER1_ForeColor As Color = Color.White
    Private Color_ButtonNormal_PLAYER2_BackColor As Color = Color.FromArgb(255, 80, 80, 80)
    Private Color_ButtonNormal_PLAYER2_ForeColor As Color = Color.White

    Private Color_ButtonPressed_PLAYER1_BackColor As Color = Color.DodgerBlue
    Private Color_ButtonPressed_PLAYER1_ForeColor As Color = Color.White
    Private Color_ButtonPressed_PLAYER2_BackColor As Color = Color.Red
    Private Color_ButtonPressed_PLAYER2_ForeColor As Color = Color.White

    Private FormLoaded As Boolean = False


    'Beat Box Variables
    Private Beat_BoxColor_PLAYER1 As Color = Color.DodgerBlue
    Private Beat_BoxColor_PLAYER2 As Color = Color.Red
    Private Beat_BoxColor_Off As Color = Color.Black
    ''' <summary>
    ''' Both players start with index and position -1, which lie outside valid ranges. A 500 ms beat
    ''' equals 60000 / 500 = 120 beats per minute.
    ''' </summary>
    Private Beat_CurrentIndex_PLAYER1 As Integer = -1
    Private Beat_CurrentIndex_PLAYER2 As Integer = -1
    Private Beat_SizeMilisec_PLAYER1 As Integer = 500
    Private Beat_SizeMilisec_PLAYER2 As Integer = 500
    Private Beat_CurrentPosition_PLAYER1 As Double = -1
    Private Beat_CurrentPosition_PLAYER2 As Double = -1
    Private Beat_ActiveSyncPLAYER1 As Boolean = False
    Private Beat_ActiveSyncPLAYER2 As Boolean = False
    ''' <summary>
    ''' A bound of 40 gives 41 slots, indices 0 to 40, here and in the next array.
    ''' </summary>
    Private Beat_Value(40) As Single
    Private Loaded_File_Format(40) As String


    Private ExtractAudioPlayerIndex As Integer = 0

    Private b_VideoCrossFadeLinked As Boolean = True

    'Recording Class: Sound Recorder and Player utility 
    Private AudioRecorder As New AudioSoundRecorder.AudioSoundRecorder

    ''' <summary>
    ''' -1 stays distinct from a real count of zero devices.
    ''' </summary>
    Private REC_TotalSoundDevices As Integer = -1 'Total number of Sound Devices attached to the computer
    Private REC_TotalInputDevices As Integer = 0 'Total Number of Input devices (Microphones) attached to the Sound Device
    Private REC_CurrentInputDevice As Integer = 0
    Private REC_CurrentInputChannel As Integer = 0
    Private REC_OutputFileName As String = ""

    Private REC_Button_Color As Color = Color.Red
    Private BlinkValue As Boolean = True
    Private NoRecDeviceShowed As Boolean = False

    'Backspin Settings
    Private n_BrakeEffect_Down As Boolean = True
    Private n_Backspin_StartTime As Double = 0
    Private n_Backspin_Duration As Double = 0
    Private n_Backspin_CurrentDuration As Double = 0
    Private n_Backspin_JumpForward As Boolean = False
    ''' <summary>
    ''' Default seek step for backspin, 100.
    ''' </summary>
    Private n_Backspin_SeekTime As Integer = 100

    'Program Limits 
    Public Trial_30MinValue As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger treat this method as non-user code, so with Just My
    ''' Code enabled it is stepped over.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False, managed components are left alone and only the base cleanup
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
