' Declares part of the main form's designer-generated partial class: the child controls it exposes
' as WithEvents fields, and private and Friend state for training, recording and the brake and
' backspin effects. Each field starts at its type's default (Nothing, 0, False or IntPtr.Zero)
' until other code of the class assigns it.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components so they can be disposed together with the form; it stays Nothing until it
    ''' is created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new instance to
    ''' the field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents Knob_Low_PLAYER2 As DJMusicMixer.MyKnob
    Friend WithEvents Knob_Filter_PLAYER2 As DJMusicMixer.MyKnob
    Friend WithEvents Knob_Filter_PLAYER1 As DJMusicMixer.MyKnob
    Friend WithEvents Button_PlayerTab2_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_PlayerTab1_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_PlayerTab3_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Panel_Effects_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Cue_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Cue_PLAYER1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button_Cue8_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue1_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue7_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue2_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue6_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue3_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue5_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Button_Cue4_PLAYER1 As System.Windows.Forms.Button
    Friend WithEvents Panel_Loop_PLAYER1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel_Loop_PLAYER1 As System.Windows.Forms.TableLayoutPanel

#Region "EMBEDDED TRAINING"
    ''' <summary>
    ''' Stays Nothing until assigned, so it must be created before any member is called on it.
    ''' </summary>
    Private TrainingMotion As TrainingMotionImage
#End Region

    ''' <summary>
    ''' Friend, so other types in the same assembly can read or set it; it starts at 0.
    ''' </summary>
    Friend m_VideoMixerUniqueID As Integer

    ' CrossFade


    ' Effects

    ' Filter
    ' AUTOMIx

    'PlayList Context Menu


    'Sampler Context Menu

    'Pitch Range Change

    ' Stopwatch


    ' Player color

    Private Player_Blink_Button As Boolean

    ' Form ON/OFF

    Private LastErrorCode As String

    ' BPM Beat

    ' Extract Audio From VideoFile

    ' video CrossFade

#Region "RECORDER"

    ' recorder

    Private REC_hWndVuMeterLeft As IntPtr
    ''' <summary>
    ''' Both handles stay IntPtr.Zero until they are set, so Zero is the value to test for before
    ''' they are used.
    ''' </summary>
    Private REC_hWndVuMeterRight As IntPtr

#End Region

    ' BRAKE EFFECT
    Private n_BrakeEffect_SampleRate_Value As Integer
    Private n_BrakeEffect_CurrentSampleRate_Value As Integer
    ''' <summary>
    ''' Declared as Single, unlike the Integer sample-rate fields above, so fractional percentages
    ''' are kept.
    ''' </summary>
    Private n_BrakeEffect_RatePerc_Value As Single
    Private n_BrakeEffect_CurrentRatePerc_Value As Single
    Private n_BrakeEffect_PlayerIndex As Single

    ' BACKSPIN EFFECT
    ''' <summary>
    ''' Same as the brake index: it is a Single, so CInt rounds 2.5 to 2 and 3.5 to 4.
    ''' </summary>
    Private n_Backspin_PlayerIndex As Single

#Region "Trial 30 minute"
#End Region

End Class
