' Moves sampler pad settings between the main form and this editor. GetSamplerButtonData reads 32
' pad records and four bank names from FrmMain. The pad records are semicolon-separated strings
' held in panel tags, and Sampler_SetupButton draws them onto the editor's buttons before the
' first pad is selected. SelectButton highlights one pad, stores its name in the shared
' SelectedButton field and loads its fields into the edit controls. SetSamplerButtonData works the
' other way: it stamps each bank name through UpdateSelectedButton, then copies button tags and
' bank names back to FrmMain. Each method catches exceptions and logs the message instead of
' raising it.
#Region " Imports "

Option Explicit On
Imports System.IO
Imports System.Drawing.Drawing2D

Imports DJMusicMixer.MainModule
Imports DJMusicMixer.Samplers_Functions

#End Region

Partial Public Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

#Region " Methods "

    ''' <summary>
    ''' Highlights one pad as the current selection and fills the name box, file label and colour
    ''' choice from the record in its Tag.
    ''' </summary>
    Private Sub SelectButton(ByVal Button As Button)

        Try

            ' Clears the border on every pad in all four banks, so only one pad is ever outlined.
            ' Each child of these panels must be a Button, because any other control fails the
            ' cast and the exception is logged.
            For A As Integer = 0 To FlowLayoutPanel_1.Controls.Count - 1
                CType(FlowLayoutPanel_1.Controls(A), Button).FlatAppearance.BorderSize = 0
            Next
            For A As Integer = 0 To FlowLayoutPanel_2.Controls.Count - 1
                CType(FlowLayoutPanel_2.Controls(A), Button).FlatAppearance.BorderSize = 0
            Next
            For A As Integer = 0 To FlowLayoutPanel_3.Controls.Count - 1
                CType(FlowLayoutPanel_3.Controls(A), Button).FlatAppearance.BorderSize = 0
            Next
            For A As Integer = 0 To FlowLayoutPanel_4.Controls.Count - 1
                CType(FlowLayoutPanel_4.Controls(A), Button).FlatAppearance.BorderSize = 0
            Next

            Button.FlatAppearance.BorderSize = 3
            Button.FlatAppearance.BorderColor = Color.Magenta

            ' SetSamplerButtonData also writes SelectedButton, so this field always holds the name
            ' of the pad most recently selected or processed.
            SelectedButton = Button.Name

            If Button.Tag <> "" Then

                ' The record needs at least four fields: name, file, file name and colour. A
                ' shorter tag throws an index error, which is caught and logged along with the
                ' button name.
                Dim Temp() As String = Button.Tag.Split(";")
                Dim Name As String = Temp(0)
                Dim File As String = Temp(1)
                Dim File_Name As String = Temp(2)
                Dim Color As String = Temp(3)

                TextBox_Name.Text = File_Name

                ' A file value starting with ":\" is shown by its file name, and any other value
                ' is shown as the full file text.
                If Strings.Left(File, 2) = ":\" Then
                    Label_FileName.Text = File_Name
                Else
                    Label_FileName.Text = File
                End If
                ' The label's Tag keeps the raw file value, even when the label text shows only
                ' the file name.
                Label_FileName.Tag = File

                If File <> "" Then
                    ' An empty colour field counts as colour 1. A pad with no file leaves the
                    ' colour choice unchanged.
                    ChooseColor(CInt(If(Color = "", "1", Color)))
                End If

            End If

            Button.Focus()

        Catch ex As Exception
            LogsForm_Add(ex.Message & "  -  " & Button.Name)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the editor's pads from FrmMain: panel tag N goes to Button_SamplerN, and the four
    ''' bank labels go into the name text boxes.
    ''' </summary>
    Private Sub GetSamplerButtonData()
        Try

            With FrmMain

                Sampler_SetupButton(Button_Sampler1, .Panel_Sampler1.Tag)
                Sampler_SetupButton(Button_Sampler2, .Panel_Sampler2.Tag)
                Sampler_SetupButton(Button_Sampler3, .Panel_Sampler3.Tag)
                Sampler_SetupButton(Button_Sampler4, .Panel_Sampler4.Tag)
                Sampler_SetupButton(Button_Sampler5, .Panel_Sampler5.Tag)
                Sampler_SetupButton(Button_Sampler6, .Panel_Sampler6.Tag)
                Sampler_SetupButton(Button_Sampler7, .Panel_Sampler7.Tag)
                Sampler_SetupButton(Button_Sampler8, .Panel_Sampler8.Tag)
                Sampler_SetupButton(Button_Sampler9, .Panel_Sampler9.Tag)
                Sampler_SetupButton(Button_Sampler10, .Panel_Sampler10.Tag)
                Sampler_SetupButton(Button_Sampler11, .Panel_Sampler11.Tag)
                Sampler_SetupButton(Button_Sampler12, .Panel_Sampler12.Tag)
                Sampler_SetupButton(Button_Sampler13, .Panel_Sampler13.Tag)
                Sampler_SetupButton(Button_Sampler14, .Panel_Sampler14.Tag)
                Sampler_SetupButton(Button_Sampler15, .Panel_Sampler15.Tag)
                Sampler_SetupButton(Button_Sampler16, .Panel_Sampler16.Tag)
                Sampler_SetupButton(Button_Sampler17, .Panel_Sampler17.Tag)
                Sampler_SetupButton(Button_Sampler18, .Panel_Sampler18.Tag)
                Sampler_SetupButton(Button_Sampler19, .Panel_Sampler19.Tag)
                Sampler_SetupButton(Button_Sampler20, .Panel_Sampler20.Tag)
                Sampler_SetupButton(Button_Sampler21, .Panel_Sampler21.Tag)
                Sampler_SetupButton(Button_Sampler22, .Panel_Sampler22.Tag)
                Sampler_SetupButton(Button_Sampler23, .Panel_Sampler23.Tag)
                Sampler_SetupButton(Button_Sampler24, .Panel_Sampler24.Tag)
                Sampler_SetupButton(Button_Sampler25, .Panel_Sampler25.Tag)
                Sampler_SetupButton(Button_Sampler26, .Panel_Sampler26.Tag)
                Sampler_SetupButton(Button_Sampler27, .Panel_Sampler27.Tag)
                Sampler_SetupButton(Button_Sampler28, .Panel_Sampler28.Tag)
                Sampler_SetupButton(Button_Sampler29, .Panel_Sampler29.Tag)
                Sampler_SetupButton(Button_Sampler30, .Panel_Sampler30.Tag)
                Sampler_SetupButton(Button_Sampler31, .Panel_Sampler31.Tag)
                Sampler_SetupButton(Button_Sampler32, .Panel_Sampler32.Tag)

                TextBox_Sampler_NAME1.Text = .Label_Sampler_NAME1.Text
                TextBox_Sampler_NAME2.Text = .Label_Sampler_NAME2.Text
                TextBox_Sampler_NAME3.Text = .Label_Sampler_NAME3.Text
                TextBox_Sampler_NAME4.Text = .Label_Sampler_NAME4.Text

            End With

            ' Selecting after every pad is set up loads pad 1's record into the edit controls.
            SelectButton(Button_Sampler1)

        Catch ex As Exception
            LogsForm_Add(ex.Message & "  -  ")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited pads and bank names back to FrmMain.
    ''' </summary>
    Private Sub SetSamplerButtonData()

        Try

            With FrmMain


                ' Each bank holds exactly eight pads. SelectedButton is assigned before each call,
                ' so UpdateSelectedButton runs once per pad with only the bank name in the fifth
                ' argument and "-1" in the other seven. A bank with fewer than eight controls
                ' throws here, and the earlier banks stay updated.
                For A As Integer = 0 To 7
                    SelectedButton = FlowLayoutPanel_1.Controls(A).Name
                    UpdateSelectedButton("-1", "-1", "-1", "-1", TextBox_Sampler_NAME1.Text, "-1", "-1", "-1")
                Next


                For B As Integer = 0 To 7
                    SelectedButton = FlowLayoutPanel_2.Controls(B).Name
                    UpdateSelectedButton("-1", "-1", "-1", "-1", TextBox_Sampler_NAME2.Text, "-1", "-1", "-1")
                Next


                For C As Integer = 0 To 7
                    SelectedButton = FlowLayoutPanel_3.Controls(C).Name
                    UpdateSelectedButton("-1", "-1", "-1", "-1", TextBox_Sampler_NAME3.Text, "-1", "-1", "-1")
                Next


                For D As Integer = 0 To 7
                    SelectedButton = FlowLayoutPanel_4.Controls(D).Name
                    UpdateSelectedButton("-1", "-1", "-1", "-1", TextBox_Sampler_NAME4.Text, "-1", "-1", "-1")
                Next

                ' Bank b, position p maps to panel 8×(b−1)+p+1. For example,
                ' FlowLayoutPanel_2.Controls(2) feeds Panel_Sampler11.
                .Panel_Sampler1.Tag = FlowLayoutPanel_1.Controls(0).Tag
                .Panel_Sampler2.Tag = FlowLayoutPanel_1.Controls(1).Tag
                .Panel_Sampler3.Tag = FlowLayoutPanel_1.Controls(2).Tag
                .Panel_Sampler4.Tag = FlowLayoutPanel_1.Controls(3).Tag
                .Panel_Sampler5.Tag = FlowLayoutPanel_1.Controls(4).Tag
                .Panel_Sampler6.Tag = FlowLayoutPanel_1.Controls(5).Tag
                .Panel_Sampler7.Tag = FlowLayoutPanel_1.Controls(6).Tag
                .Panel_Sampler8.Tag = FlowLayoutPanel_1.Controls(7).Tag
                .Panel_Sampler9.Tag = FlowLayoutPanel_2.Controls(0).Tag
                .Panel_Sampler10.Tag = FlowLayoutPanel_2.Controls(1).Tag
                .Panel_Sampler11.Tag = FlowLayoutPanel_2.Controls(2).Tag
                .Panel_Sampler12.Tag = FlowLayoutPanel_2.Controls(3).Tag
                .Panel_Sampler13.Tag = FlowLayoutPanel_2.Controls(4).Tag
                .Panel_Sampler14.Tag = FlowLayoutPanel_2.Controls(5).Tag
                .Panel_Sampler15.Tag = FlowLayoutPanel_2.Controls(6).Tag
                .Panel_Sampler16.Tag = FlowLayoutPanel_2.Controls(7).Tag
                .Panel_Sampler17.Tag = FlowLayoutPanel_3.Controls(0).Tag
                .Panel_Sampler18.Tag = FlowLayoutPanel_3.Controls(1).Tag
                .Panel_Sampler19.Tag = FlowLayoutPanel_3.Controls(2).Tag
                .Panel_Sampler20.Tag = FlowLayoutPanel_3.Controls(3).Tag
                .Panel_Sampler21.Tag = FlowLayoutPanel_3.Controls(4).Tag
                .Panel_Sampler22.Tag = FlowLayoutPanel_3.Controls(5).Tag
                .Panel_Sampler23.Tag = FlowLayoutPanel_3.Controls(6).Tag
                .Panel_Sampler24.Tag = FlowLayoutPanel_3.Controls(7).Tag
                .Panel_Sampler25.Tag = FlowLayoutPanel_4.Controls(0).Tag
                .Panel_Sampler26.Tag = FlowLayoutPanel_4.Controls(1).Tag
                .Panel_Sampler27.Tag = FlowLayoutPanel_4.Controls(2).Tag
                .Panel_Sampler28.Tag = FlowLayoutPanel_4.Controls(3).Tag
                .Panel_Sampler29.Tag = FlowLayoutPanel_4.Controls(4).Tag
                .Panel_Sampler30.Tag = FlowLayoutPanel_4.Controls(5).Tag
                .Panel_Sampler31.Tag = FlowLayoutPanel_4.Controls(6).Tag
                .Panel_Sampler32.Tag = FlowLayoutPanel_4.Controls(7).Tag

                ' Bank names are copied last, after every pad tag is written.
                .Label_Sampler_NAME1.Text = TextBox_Sampler_NAME1.Text
                .Label_Sampler_NAME2.Text = TextBox_Sampler_NAME2.Text
                .Label_Sampler_NAME3.Text = TextBox_Sampler_NAME3.Text
                .Label_Sampler_NAME4.Text = TextBox_Sampler_NAME4.Text


            End With

        Catch ex As Exception
            LogsForm_Add(ex.Message & "  -  ")
        End Try
    End Sub

    ''' <summary>
    ''' Draws one pad from a semicolon-separated record of name, file, file name and colour, and
    ''' keeps the record in the button's Tag.
    ''' </summary>
    Private Sub Sampler_SetupButton(ByVal Button As Button, ByVal ButtonSetting As String)

        Try

            Dim Temp() As String = ButtonSetting.Split(CChar(";"))
            Dim Name As String = Temp(0)
            Dim File As String = Temp(1)
            Dim File_Name As String = Temp(2)
            Dim Color As String = Temp(3)

            ' An empty colour field means colour 1, which is the first entry of
            ' SAMPLER_ColorArray.
            If Color = "" Then
                Color = "1"
            End If

            ' The incoming record is stored unchanged first, and the else branch replaces it when
            ' the file check fails.
            Button.Tag = ButtonSetting

            ' A file value starting with ":\" counts as present without any disk check. Other
            ' values are tested with every ":\" removed.
            If My.Computer.FileSystem.FileExists(Replace(File, ":\", "")) = True Or Strings.Left(File, 2) = ":\" = True Then
                Button.Text = File_Name
                ' The colour number is 1-based. Colour "3" takes SAMPLER_ColorArray(2) and draws
                ' it at alpha 150, so the shade is partly transparent.
                Button.BackColor = Drawing.Color.FromArgb(150, SAMPLER_ColorArray(CInt(Color) - 1).R, SAMPLER_ColorArray(CInt(Color) - 1).G, SAMPLER_ColorArray(CInt(Color) - 1).B)
            Else
                ' A missing file leaves the pad an empty record that keeps only its first field.
                Button.Tag = Name & ";;;;;;;"
                Button.Text = ""
                Button.BackColor = Drawing.Color.FromArgb(255, 80, 80, 80)
            End If

            ' Lets the form repaint while GetSamplerButtonData sets up the 32 pads one after
            ' another.
            My.Application.DoEvents()

        Catch ex As Exception
            ' A missing field or an empty tag throws during the split or indexing. The pad then
            ' keeps whatever state it had before, and the message is logged.
            LogsForm_Add(ex.Message & "  -  ")
        End Try

    End Sub

#End Region

End Class
