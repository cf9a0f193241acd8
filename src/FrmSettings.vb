' Declares the settings form's fields for playback and recording choices, its constructor, its
' disposal and its control references. The public fields start at fixed defaults: device indices
' 0, tab index 1, format values 0 and the sound device total -1. Code outside the class can read
' or change them. The constructor only builds the controls.
Imports System.Management
Imports Microsoft.Win32
Imports C = AudioDjStudio.AudioDjStudio
Imports S = AudioSoundRecorder.AudioSoundRecorder

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSettings
    Inherits System.Windows.Forms.Form

    Friend m_DJStudio As C
    Friend m_AudioRecorder As S

    ''' <summary>
    ''' Two separate output device indices, one for master and one for monitor, both starting at
    ''' index 0.
    ''' </summary>
    Public m_iOutputDeviceMaster As Short = 0
    Public m_iOutputDeviceMonitor As Short = 0
    Public m_SelectTabIndex As Short = 1

    Public m_FormatQuality As Integer = 0
    Public m_FormatBitrate As Integer = 0

    Private REC_CurrentInputDevice As Integer = 0
    Private REC_CurrentInputChannel As Integer = 0

    Private REC_TotalInputDevices As Integer = 0
    ''' <summary>
    ''' Starts at -1 rather than 0, a value no real device count can take, while the input device
    ''' total starts at 0.
    ''' </summary>
    Private REC_TotalSoundDevices As Integer = -1

    ''' <summary>
    ''' These public fields repeat the names and starting values of the private recording fields
    ''' above.
    ''' </summary>
    Public m_REC_CurrentInputDevice As Integer = 0
    Public m_REC_CurrentInputChannel As Integer = 0

    Public m_REC_TotalInputDevices As Integer = 0
    Public m_REC_TotalSoundDevices As Integer = -1

    Private FormLoaded As Boolean = False

    Public Sub New()

        ' Bu yöntem Windows Form Tasarımcısı tarafından gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra eklemelerinizi yapın.

    End Sub

    'Formu geçersiz kılma bırakmak için temizleme listesini kullanır.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Dispose still runs if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True,
            ' and not on the finalizer path.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı için gereklidir.

    Friend WithEvents Label_FileName As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach to these controls' events.
    ''' </summary>
    Friend WithEvents TextBox_FileName As System.Windows.Forms.TextBox
    Friend WithEvents Label_Where As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Where As System.Windows.Forms.ComboBox
    Friend WithEvents Label_FileRenaming As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FileRenaming As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox_OutputFile As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Input As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Playback As System.Windows.Forms.GroupBox
    Friend WithEvents Label_FormatBitrate As System.Windows.Forms.Label
    Friend WithEvents Label_FormatQuality As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Automix As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Updates As System.Windows.Forms.GroupBox
    Friend WithEvents TrackBar_AutoMixTriggerEndofSong As System.Windows.Forms.TrackBar
    Friend WithEvents Label_AutoMix_Start As System.Windows.Forms.Label
    Friend WithEvents Label_Automix_RemainingTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Language As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Languages As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
End Class
