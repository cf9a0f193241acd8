' Loads an audio file into one of 32 sampler players when a sampler button is used, then records
' and saves the result. The button's Tag holds eight caret-separated fields. The first field picks
' a player from 5 to 36, and a non-empty file name overrides the stored path. The file is loaded
' through Player and its duration is read back. The button's child label is updated, the Tag is
' rebuilt in the same field order, and Sampler_SaveSettings persists the sampler state.
Imports System.IO
Imports System.Threading
Imports AudioDjStudioF4.AudioEngineModule
Imports AudioSoundEditorF4.AudioSoundEditorEngineModule

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " --- Sampler --- "


#End Region


#Region " --- Load Media by Double Click CLICK --- "

    ''' <summary>
    ''' An empty FileName reloads the path already stored in the Tag, while a non-empty one replaces
    ''' it and resets mode and option to "0".
    ''' </summary>
    Private Sub Sampler_LoadFile(ByVal sender As Object, Optional ByVal FileName As String = "")
        Try
            If sender.Text = "" Then Exit Sub
            Dim SamplerKey As String, FilePath As String, FileWithoutExtension As String, ColorKey As String, SampleMode As String, FileLengthString As String, SampleOption As String, BankName As String
            Dim PlayerNumber As Integer
            Dim FileLength As Double
            Dim LabelName As String

            ' The Tag must hold at least eight fields, in the order key, path, name, color, mode,
            ' length, option and bank; with fewer fields the indexing below throws and the error
            ' is only logged.
            Dim TagValues() As String = sender.Tag.Split("^")
            SamplerKey = TagValues(0)
            FilePath = TagValues(1)
            FileWithoutExtension = TagValues(2)
            ColorKey = TagValues(3)
            SampleMode = TagValues(4)
            FileLengthString = TagValues(5)
            SampleOption = TagValues(6)
            BankName = TagValues(7)

            ' Keys not in the table fall back to player 5, the same as Sampler1_1. Within each
            ' bank, players run in steps of eight: SamplerB_N gives 5 + 8*(B-1) + (N-1), so
            ' Sampler3_2 gives 5 + 16 + 1 = 22.
            PlayerNumber = 5
            Select Case SamplerKey
                Case "Sampler1_1" : PlayerNumber = 5
                Case "Sampler1_2" : PlayerNumber = 6
                Case "Sampler1_3" : PlayerNumber = 7
                Case "Sampler1_4" : PlayerNumber = 8
                Case "Sampler1_5" : PlayerNumber = 9
                Case "Sampler1_6" : PlayerNumber = 10
                Case "Sampler1_7" : PlayerNumber = 11
                Case "Sampler1_8" : PlayerNumber = 12
                Case "Sampler2_1" : PlayerNumber = 13
                Case "Sampler2_2" : PlayerNumber = 14
                Case "Sampler2_3" : PlayerNumber = 15
                Case "Sampler2_4" : PlayerNumber = 16
                Case "Sampler2_5" : PlayerNumber = 17
                Case "Sampler2_6" : PlayerNumber = 18
                Case "Sampler2_7" : PlayerNumber = 19
                Case "Sampler2_8" : PlayerNumber = 20
                Case "Sampler3_1" : PlayerNumber = 21
                Case "Sampler3_2" : PlayerNumber = 22
                Case "Sampler3_3" : PlayerNumber = 23
                Case "Sampler3_4" : PlayerNumber = 24
                Case "Sampler3_5" : PlayerNumber = 25
                Case "Sampler3_6" : PlayerNumber = 26
                Case "Sampler3_7" : PlayerNumber = 27
                Case "Sampler3_8" : PlayerNumber = 28
                Case "Sampler4_1" : PlayerNumber = 29
                Case "Sampler4_2" : PlayerNumber = 30
                Case "Sampler4_3" : PlayerNumber = 31
                Case "Sampler4_4" : PlayerNumber = 32
                Case "Sampler4_5" : PlayerNumber = 33
                Case "Sampler4_6" : PlayerNumber = 34
                Case "Sampler4_7" : PlayerNumber = 35
                Case "Sampler4_8" : PlayerNumber = 36
            End Select

            If FileName <> "" Then
                FilePath = FileName
                FileWithoutExtension = Path.GetFileNameWithoutExtension(FileName)
                SampleMode = "0"
                SampleOption = "0"
                ' Every player number from 5 to 36 falls into one of these four ranges, so a
                ' supplied file always takes its bank name from the matching bank label.
                If PlayerNumber <= 12 Then  ' SAMPLER Bank 1
                    BankName = Label_Sampler_NAME1.Text
                ElseIf PlayerNumber >= 13 And PlayerNumber <= 20 Then  ' SAMPLER Bank 2
                    BankName = Label_Sampler_NAME2.Text
                ElseIf PlayerNumber >= 21 And PlayerNumber <= 28 Then  ' SAMPLER Bank 3
                    BankName = Label_Sampler_NAME3.Text
                ElseIf PlayerNumber >= 29 And PlayerNumber <= 36 Then  ' SAMPLER Bank 4
                    BankName = Label_Sampler_NAME4.Text
                End If
            End If

            ' An empty color becomes "1", which selects the first entry of SAMPLER_ColorArray
            ' because the index used is ColorKey - 1.
            If ColorKey = "" Then ColorKey = "1"

            ' If the load fails, nothing on the button changes and nothing is saved.
            If Not Player(CShort(PlayerNumber), PlayerFunctions.Load, FilePath, False) Then Exit Sub

            ' The duration is read after loading, so the Tag's length field always reflects the
            ' file just loaded.
            SoundDurationGet(DJStudio, CShort(PlayerNumber), FileLength, True)
            FileLengthString = FileLength.ToString()

            ' The child label's name comes from replacing "Button" with "Label_Name" in the
            ' button's name, so both names must follow that pattern.
            LabelName = Replace(CStr(sender.Name), "Button", "Label_Name")
            sender.Controls(LabelName).Tag = FilePath
            sender.Controls(LabelName).Text = FileWithoutExtension
            ' Alpha 150 makes the label a partly transparent version of the chosen color.
            sender.Controls(LabelName).BackColor = Color.FromArgb(150, SAMPLER_ColorArray(CInt(ColorKey) - 1).R, SAMPLER_ColorArray(CInt(ColorKey) - 1).G, SAMPLER_ColorArray(CInt(ColorKey) - 1).B)

            ' The fields are rebuilt in the same order they were parsed, so later calls read the
            ' same positions.
            sender.Tag = SamplerKey & "^" & FilePath & "^" & FileWithoutExtension & "^" & ColorKey & "^" & SampleMode & "^" & FileLengthString & "^" & SampleOption & "^" & BankName

            Sampler_SaveSettings()
        Catch ex As Exception
            ' Any exception, including a short Tag or an out-of-range color index, is logged with
            ' the button name rather than raised.
            Call LogsForm_Add(ex.Message & " Error at Sampler_LoadFile Thread with Sampler button: " & sender.Name)
        End Try
    End Sub

#End Region


End Class
