' Holds program-wide constants and shared state: numbered slot indices for the players, monitor,
' samplers and tag info, plus globals for folders, paths, colors, a file-dialog filter and lookup
' dictionaries. Every field is initialized when the module is first used, so the filter text and
' the libs path are computed once, from resources and the application directory. The dictionaries
' start empty and the bitmaps start as Nothing, so code that reads them must handle both.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Management
Imports System.Collections.Generic
Partial Module MainModule

    ''' <summary>
    ''' Slot indices run in sequence from 0: four players, a monitor at 4, thirty-two samplers at 5
    ''' through 36, tag info at 37 and two reserved slots at 38 and 39. Inserting a slot shifts
    ''' every later number and PLAYER_TOTAL.
    ''' </summary>
    Public Const PLAYER1 As Integer = 0
    Public Const PLAYER2 As Integer = 1
    Public Const PLAYER3 As Integer = 2
    Public Const PLAYER4 As Integer = 3
    Public Const PLAYER_MONITOR As Integer = 4
    Public Const PLAYER_SAMPLER1 As Integer = 5
    Public Const PLAYER_SAMPLER2 As Integer = 6
    Public Const PLAYER_SAMPLER3 As Integer = 7
    Public Const PLAYER_SAMPLER4 As Integer = 8
    Public Const PLAYER_SAMPLER5 As Integer = 9
    Public Const PLAYER_SAMPLER6 As Integer = 10
    Public Const PLAYER_SAMPLER7 As Integer = 11
    Public Const PLAYER_SAMPLER8 As Integer = 12
    Public Const PLAYER_SAMPLER9 As Integer = 13
    Public Const PLAYER_SAMPLER10 As Integer = 14
    Public Const PLAYER_SAMPLER11 As Integer = 15
    Public Const PLAYER_SAMPLER12 As Integer = 16
    Public Const PLAYER_SAMPLER13 As Integer = 17
    Public Const PLAYER_SAMPLER14 As Integer = 18
    Public Const PLAYER_SAMPLER15 As Integer = 19
    Public Const PLAYER_SAMPLER16 As Integer = 20
    Public Const PLAYER_SAMPLER17 As Integer = 21
    Public Const PLAYER_SAMPLER18 As Integer = 22
    Public Const PLAYER_SAMPLER19 As Integer = 23
    Public Const PLAYER_SAMPLER20 As Integer = 24
    Public Const PLAYER_SAMPLER21 As Integer = 25
    Public Const PLAYER_SAMPLER22 As Integer = 26
    Public Const PLAYER_SAMPLER23 As Integer = 27
    Public Const PLAYER_SAMPLER24 As Integer = 28
    Public Const PLAYER_SAMPLER25 As Integer = 29
    Public Const PLAYER_SAMPLER26 As Integer = 30
    Public Const PLAYER_SAMPLER27 As Integer = 31
    Public Const PLAYER_SAMPLER28 As Integer = 32
    Public Const PLAYER_SAMPLER29 As Integer = 33
    Public Const PLAYER_SAMPLER30 As Integer = 34
    Public Const PLAYER_SAMPLER31 As Integer = 35
    Public Const PLAYER_SAMPLER32 As Integer = 36
    Public Const PLAYER_TAGINFO As Integer = 37
    Public Const PLAYER_RESERVED1 As Integer = 38
    Public Const PLAYER_RESERVED2 As Integer = 39
    ''' <summary>
    ''' Equals the count of slots 0 through 39, one past the last index, so it works as an array
    ''' length or an exclusive loop bound.
    ''' </summary>
    Public Const PLAYER_TOTAL As Integer = 40

    Public AllowToAddFile As Boolean = True

    Public TempFolder As String = ""
    Public AdminMode As Boolean = False

    Public CommandList As ListBox = New ListBox

    Private Report_ErrorMsg As String = ""

    Public Original_OS_Language As String = ""
    Public Original_OS_LanguageName As String = ""

    Public PLAYER1_PulseColorImage As Bitmap = Nothing
    Public PLAYER2_PulseColorImage As Bitmap = Nothing
    Public PulseColorIndex As Single = 1

    Public PulseColorDirection As Boolean = False

    Public RowPulseColorWidth As Integer

    Public filepath_current_sampler_project As String = ""
    ''' <summary>
    ''' The application's directory with \libs appended, evaluated once when the module starts.
    ''' </summary>
    Public filepath_libmedia As String = My.Application.Info.DirectoryPath & "\libs"

    ''' <summary>
    ''' Six entries at indices 0 to 5, with Black last; each of the four FromArgb colors uses full
    ''' alpha, 255.
    ''' </summary>
    Public SAMPLER_ColorArray() As Color = New Color() {Color.FromArgb(255, 128, 193, 79), Color.DodgerBlue, Color.FromArgb(255, 147, 62, 197), Color.FromArgb(255, 238, 191, 0), Color.FromArgb(255, 216, 0, 39), Color.Black}

    Public dpivalue As Integer = 1

    ''' <summary>
    ''' Filter text made of three description|patterns pairs: all supported media, audio only and
    ''' video only. The first pattern list joins the six audio and three video extensions, nine in
    ''' all.
    ''' </summary>
    Public Audio_Input As String = My.Resources.GlobalString.AllSupportedMediaFiles & "|*.mp3;*.wav;*.ogg;*.flac;*.wma;*.m4a;*.mp4;*.avi;*.wmv|" & My.Resources.GlobalString.AudioFiles & "|*.mp3;*.wav;*.ogg;*.flac;*.wma;*.m4a|" & My.Resources.GlobalString.VideoFiles & "|*.mp4;*.avi;*.wmv"

    ''' <summary>
    ''' Starts empty, and the indexer throws KeyNotFoundException for a missing key, so check with
    ''' ContainsKey or TryGetValue before reading.
    ''' </summary>
    Public Dictionary_Input_Format As Dictionary(Of String, String) = New Dictionary(Of String, String)

    Public Dictionary_LngCultureName As Dictionary(Of String, String) = New Dictionary(Of String, String)

    Public Dictionary_ID3Tag As Dictionary(Of String, String) = New Dictionary(Of String, String)
    Public Dictionary_ID3Genre As Dictionary(Of String, String) = New Dictionary(Of String, String)

End Module
