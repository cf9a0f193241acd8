' Keeps the mixer's layout in step with the window size. For each of the two players, it moves the
' scrolling waveform display onto the bounds of its host picture box, redraws it, and realigns
' eight cue point markers against that player's full waveform box. It then stretches the first
' playlist column to fill the space the other columns leave. Nothing happens until FormLoaded is
' set or while the window is minimized. A player is skipped when its entry in
' m_hWndWaveformScroller is IntPtr.Zero.
Imports System
Imports AudioDjStudio
Imports DJMusicMixer.AudioCd
Imports System.Security.Cryptography
Imports DJMusicMixer.XfadeConfig
Imports DJMusicMixer.Mixer1
Imports System.Runtime.InteropServices
Imports DJMusicMixer.Recorder

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every size change of the form. Move is called before Refresh, so the redraw uses the
    ''' new bounds rather than the old ones.
    ''' </summary>
    Private Sub FrmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        Try
            ' 
            ' Check if Form is loaded and not minimized
            ' 
            If FormLoaded And Not (Me.WindowState = FormWindowState.Minimized) Then

                ' Index 0 is player 1. The cue point realignment shares this guard, so markers are
                ' only touched when the scroller handle is set.
                If m_hWndWaveformScroller(0) <> IntPtr.Zero Then

                    ' 
                    ' Resize Scrolling WaveForm #1 region 
                    ' 
                    DJStudio.DisplayWaveformScroller.Move(m_hWndWaveformScroller(0), _
                            PictureBox_ScrollingWave_PLAYER1.Left, _
                            PictureBox_ScrollingWave_PLAYER1.Top, _
                            PictureBox_ScrollingWave_PLAYER1.Width, _
                            PictureBox_ScrollingWave_PLAYER1.Height)

                    ' 
                    ' Update Scrolling WaveForm #1 
                    ' 
                    DJStudio.DisplayWaveformScroller.Refresh(m_hWndWaveformScroller(0))

                    ' 
                    ' Resize Cue Points for Full Waveform #1 
                    ' 
                    CuePoint_Resize(0, PictureBox_CuePoint1_PLAYER1, PictureBox_FullWave_PLAYER1)
                    ' Each marker call passes the same player index and the same full waveform
                    ' box, so all eight markers are laid out against one reference control.
                    CuePoint_Resize(0, PictureBox_CuePoint2_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint3_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint4_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint5_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint6_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint7_PLAYER1, PictureBox_FullWave_PLAYER1)
                    CuePoint_Resize(0, PictureBox_CuePoint8_PLAYER1, PictureBox_FullWave_PLAYER1)

                End If

                ' Index 1 is player 2, handled exactly like player 1 but with its own picture
                ' boxes.
                If m_hWndWaveformScroller(1) <> IntPtr.Zero Then

                    ' 
                    ' Resize Scrolling WaveForm #2 region 
                    ' 
                    DJStudio.DisplayWaveformScroller.Move(m_hWndWaveformScroller(1), _
                            PictureBox_ScrollingWave_PLAYER2.Left, _
                            PictureBox_ScrollingWave_PLAYER2.Top, _
                            PictureBox_ScrollingWave_PLAYER2.Width, _
                            PictureBox_ScrollingWave_PLAYER2.Height)

                    ' 
                    ' Update Scrolling WaveForm #2 
                    ' 
                    DJStudio.DisplayWaveformScroller.Refresh(m_hWndWaveformScroller(1))

                    ' 
                    ' Resize Cue Points for Full Waveform #2 
                    ' 
                    CuePoint_Resize(1, PictureBox_CuePoint1_PLAYER2, PictureBox_FullWave_PLAYER2)
                    ' Player 2's eight markers are realigned against PictureBox_FullWave_PLAYER2
                    ' with index 1.
                    CuePoint_Resize(1, PictureBox_CuePoint2_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint3_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint4_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint5_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint6_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint7_PLAYER2, PictureBox_FullWave_PLAYER2)
                    CuePoint_Resize(1, PictureBox_CuePoint8_PLAYER2, PictureBox_FullWave_PLAYER2)

                End If

                ' 
                ' PlayList (Set the Length of the Columns for the Number to Agregate to the Length of them altogether) 
                ' 
                Dim iTotalColSize As Integer = 0
                Dim iColCnt As Integer

                ' Column 0 is left out of the sum because its width is the one being computed.
                ' With only one column the loop does not run and the total stays 0.
                For iColCnt = 1 To PlaylistView.Columns.Count - 1
                    iTotalColSize = iTotalColSize + PlaylistView.Columns.Item(iColCnt).Width
                Next

                ' 
                ' Adjust the Size of the Columns 
                ' 
                If (iTotalColSize >= PlaylistView.Width) Then

                    ' When the other columns already fill or overflow the list, column 0 gets a
                    ' fixed 250 instead of a zero or negative width.
                    PlaylistView.Columns.Item(0).Width = 250

                Else

                    ' 
                    ' Set the Filename Column proportionally larger 
                    ' 
                    PlaylistView.Columns.Item(0).Width = (PlaylistView.Width - iTotalColSize - 30)

                    ' The width is list width minus the other columns minus 30. For example, 800 -
                    ' 600 - 30 = 170, which is raised to 250 here. With a width of 1000 the result
                    ' is 370, which is kept.
                    If (PlaylistView.Columns.Item(0).Width < 250) Then
                        PlaylistView.Columns.Item(0).Width = 250
                    End If

                End If

            End If

        Catch ex As Exception
            ' Exceptions are not rethrown. The message plus the text from D goes to the log, so a
            ' failed resize does not stop the event.
            LogsForm_Add(ex.Message & D("400F46403F46403F414014441E0903064015410E1E091C02522F1C5742172C0366060143"))
        End Try

    End Sub

End Class
