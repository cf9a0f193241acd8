Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"
    '// Audio DJ Studio - Audio Engine

    '// This flag is used to AVOID to re-draw the waveform full (on load) several times for the same song!

    '// This variable contains the value selected by the user from the track bar "Visualization Time"!

#End Region


#Region "DISPLAY WAVEFORM - FULL"

    '// Load the file (or the entry of the Zip file selected) in the player and start it
    Private Sub Reserved_Player(ByVal nPlayerIndex As Integer, ByVal nSyncPlayerIndex As Integer, ByVal FilePath As String, _
                                ByVal PlayLoop As Boolean, ByVal StartPos As Double, ByVal EndPos As Double, ByVal Volume As Single, _
                                Optional ByVal ZipFilePassword As String = "", Optional ByVal ZipFileEntryName As String = "")
        Dim nScale As AudioDjStudio.enumScaleUnits
        Dim TotalTime As Double

        Try
            ' The state is read before the new media is loaded, and this earlier value decides
            ' below whether playback is started or only the position is moved.
            Dim nState As AudioDjStudio.enumPlayerStatus = DJStudio.Player_GetState(nPlayerIndex)

            '// Save the actual scale and set the scale in ms
            nScale = DJStudio.ActiveScales_Get()
            ' All positions and times in this method are in milliseconds from here on, because the
            ' scale is switched before any of them are used.
            DJStudio.ActiveScales_Set(AudioDjStudio.enumScaleUnits.SU_MILLISEC)

            '// Sync the player with the other player
            DJStudio.Player_SetBPMSyncPlayer(nPlayerIndex, DJStudio.Player_GetSelectedThreadIndex(nSyncPlayerIndex))

            '// Load a new media for the player
            If ZipFileEntryName = "" Then
                If DJStudio.Player_LoadMedia(nPlayerIndex, FilePath) <> AudioDjStudio.enumErrorCodes.ERROR_SUCCESS Then
                    DJStudio.ActiveScales_Set(nScale)
                    Exit Sub
                End If
            Else
                If DJStudio.Player_LoadMedia(nPlayerIndex, FilePath, ZipFilePassword, ZipFileEntryName, False) <> AudioDjStudio.enumErrorCodes.ERROR_SUCCESS Then
                    DJStudio.ActiveScales_Set(nScale)
                    Exit Sub
                End If
            End If

            '// Get the total time of the song when no end position is given
            If EndPos = -1 Then
                DJStudio.Player_GetTotalTime(nPlayerIndex, TotalTime, False)
                ' An EndPos of -1 means "to the end of the song": the range stops 100 ms before
                ' the total time, so a 180000 ms song gives EndPos = 179900.
                EndPos = TotalTime - 100
            End If

            '// set the status
            If nState <> AudioDjStudio.enumPlayerStatus.STATUS_PlAYING Then

                '// Start the playing for the player
                If PlayLoop Then
                    ' Looping play passes -1 as the last argument and single play passes 1; CInt
                    ' rounds a fractional millisecond to the nearest integer.
                    DJStudio.Player_PlayEx(nPlayerIndex, CInt(StartPos), CInt(EndPos), -1)
                Else
                    DJStudio.Player_PlayEx(nPlayerIndex, CInt(StartPos), CInt(EndPos), 1)
                End If

            Else
                '// Set the position
                DJStudio.Player_SetCurrentPos(nPlayerIndex, CUInt(StartPos))

            End If

            '// Restore the scale
            DJStudio.ActiveScales_Set(nScale)

        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <Reserved_Player>")
        End Try

    End Sub

    '// Select the player for the file and load it
    Private Function AutoLoading(ByVal FileName As String) As Integer
        Dim Result As Integer
        Dim nActualPlayerForDetect As Integer
        Dim nPlayer1_State As AudioDjStudio.enumPlayerStatus
        Dim nPlayer2_State As AudioDjStudio.enumPlayerStatus
        Try

            nPlayer1_State = DJStudio.Player_GetState(0)
            nPlayer2_State = DJStudio.Player_GetState(1)

            ' This default also covers the case where both decks are playing, so the new track
            ' then goes to deck 0.
            nActualPlayerForDetect = 0

            '// Load in the player stopped
            If nPlayer1_State = AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                nActualPlayerForDetect = 0

            ElseIf nPlayer2_State = AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                nActualPlayerForDetect = 1

                '// Load in the player 1 while the player 2 is playing
            ElseIf nPlayer2_State = AudioDjStudio.enumPlayerStatus.STATUS_PlAYING Then
                If nPlayer1_State <> AudioDjStudio.enumPlayerStatus.STATUS_PlAYING Then
                    nActualPlayerForDetect = 0
                End If

            Else
                ' This branch is reached when deck 1 is neither stopped nor playing and deck 0 is
                ' not stopped.
                nActualPlayerForDetect = 1

            End If

            If Player(nActualPlayerForDetect, PlayerFunctions.Load, FileName, False) Then
                Result = nActualPlayerForDetect
            Else
                ' -1 means no deck was loaded, whether Player returned False or an exception was
                ' caught.
                Result = -1
            End If

        Catch ex As Exception

            LogsForm_Add(ex.Message & " in AutoLoading => " & FileName)
            Result = -1

        End Try

        Return Result
    End Function

    '// Manage the progressbar on the actual player
    Private Sub LoadingProgress(ByVal ProgressBarCtrl As Panel, ByVal nValue As Integer, Optional ByVal VisibleCtrl As Boolean = False, Optional ByVal nMaxValue As Integer = 100)

        Try
            '// Set the progressbar according the value and the total time
            ProgressBarCtrl.Visible = VisibleCtrl
            ' The child control at index 0 is the fill bar, and its width is scaled to the panel:
            ' a 200 px panel with nMaxValue 100 and nValue 25 gives 50 px. An nMaxValue of 0 makes
            ' CInt overflow, which is logged below.
            ProgressBarCtrl.Controls(0).Width = CInt((ProgressBarCtrl.Width / nMaxValue) * nValue)
        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <LoadingProgress>")
        End Try

    End Sub

    '// Manage the positioning on the waveform full while the mouse moves
    Private Sub PictureBox_FullWave_PLAYER_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_FullWave_PLAYER1.MouseMove, PictureBox_FullWave_PLAYER2.MouseMove
        Dim pictureBoxTag As Object
        Try

            ' Seeking while the mouse moves happens only during a left-button drag; tag "5" is not
            ' handled here, so the preview deck seeks only on click.
            If e.Button <> System.Windows.Forms.MouseButtons.Left Then
                Exit Sub
            End If
            pictureBoxTag = sender.Tag

            If pictureBoxTag = "1" Then
                ' A stopped deck is never repositioned.
                If DJStudio.Player_GetState(0) <> AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                    ManageMouseUpOnFull(0, e)
                End If
            ElseIf pictureBoxTag = "2" Then
                If DJStudio.Player_GetState(1) <> AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                    ManageMouseUpOnFull(1, e)
                End If

            End If


        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <PictureBox_FullWave_PLAYER_MouseMove>")
        End Try

    End Sub

    '// Implement positioning for the waveform full
    Private Sub PictureBox_FullWave_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_FullWave_PLAYER1.MouseDown, PictureBox_FullWave_PLAYER2.MouseDown, PictureBox_FullWave_PLAYER_MONITOR.MouseDown
        Dim pictureBoxTag As Object
        Try

            pictureBoxTag = sender.Tag

            If pictureBoxTag = "1" Then
                If DJStudio.Player_GetState(0) <> AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                    ManageMouseUpOnFull(0, e)
                End If

            ElseIf pictureBoxTag = "2" Then
                If DJStudio.Player_GetState(1) <> AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                    ManageMouseUpOnFull(1, e)
                End If

            ElseIf pictureBoxTag = "5" Then
                If DJStudio.Player_GetState(4) <> AudioDjStudio.enumPlayerStatus.STATUS_STOPPED Then
                    ManageMouseUpOnFull(4, e)
                End If

            End If

            ' The hand cursor is set even when no seek happened; MouseUp restores the default.
            sender.Cursor = Cursors.Hand

        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <PictureBox_FullWave_MouseDown>")
        End Try

    End Sub

    '// Manage the mouse state
    Private Sub PictureBox_FullWave_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_FullWave_PLAYER1.MouseUp, PictureBox_FullWave_PLAYER2.MouseUp, PictureBox_FullWave_PLAYER_MONITOR.MouseUp
        Try
            sender.Cursor = Cursors.Default

        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <PictureBox_FullWave_MouseUp>")
        End Try

    End Sub

    '// Enable the refreshing of the waveform full - PictureBox.Paint Event
    Private Sub PictureBox_FullWave_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_FullWave_PLAYER1.Paint, PictureBox_FullWave_PLAYER2.Paint
        Dim pictureBoxTag As Object = sender.Tag

        If pictureBoxTag = "1" Then
            ' Each repaint re-enables the full-waveform redraw for decks 0 and 1; DrawWaveformFull
            ' clears the flag after drawing.
            m_bEnableRefreshWaveformFull(0) = True
        ElseIf pictureBoxTag = "2" Then
            m_bEnableRefreshWaveformFull(1) = True

        End If

    End Sub

    '// Display the full waveform on the actual picturebox full 
    Private Sub DrawWaveformFull(ByVal nPlayerIndex As Short, ByVal pictureBox As PictureBox, ByVal nCurrentPosInPixels As Integer)
        Dim g As Graphics
        Dim nAlpha As Integer = 0
        Dim brush As SolidBrush
        Dim pen As Pen
        Dim hDC As IntPtr

        Try
            ' Nothing is drawn for a deck without a sound, so the picture box keeps whatever it
            ' showed before.
            If DJStudio.Player_GetState(nPlayerIndex) <> AudioDjStudio.enumPlayerStatus.SOUND_NONE Then

                Select Case nPlayerIndex

                    Case 0, 1, 2, 3

                        g = Graphics.FromHwnd(pictureBox.Handle)
                        ' The HDC taken here must be released before any GDI+ call on g, because
                        ' Graphics methods throw while the device context is held.
                        hDC = g.GetHdc()
                        nAlpha = 80
                        DJStudio.DisplayWaveform.BitmapViewDrawToHdc(nPlayerIndex, hDC, 0, 0, pictureBox.Width, pictureBox.Height, AudioDjStudio.enumWaveformStereoModes.WAVEFORM_STEREO_ITU_MONO, True, False, 0, -1)
                        g.ReleaseHdc()

                        Select Case nPlayerIndex

                            Case 0
                                If Timer_WavePulse_PLAYER1.Enabled Then
                                    '// LOCK to the current position
                                    Timer_DrawCurrentPos_PLAYER1.Interval = 50
                                    ' While the pulse timer runs, the played part gets no white
                                    ' tint (alpha 0) and only the position line is drawn;
                                    ' otherwise the tint has alpha 80.
                                    nAlpha = 0
                                Else
                                    '// UNLOCK THE WIDTH TO THE CURRENT POSITION
                                    Timer_DrawCurrentPos_PLAYER1.Interval = 300

                                End If

                            Case 1
                                If Not Timer_WavePulse_PLAYER2.Enabled Then
                                    '// UNLOCK THE WIDTH TO THE CURRENT POSITION
                                    Timer_DrawCurrentPos_PLAYER2.Interval = 300
                                Else
                                    '// LOCK to the current position
                                    Timer_DrawCurrentPos_PLAYER2.Interval = 50
                                    nAlpha = 0

                                End If

                        End Select

                        '// Set the color of opacity
                        brush = New SolidBrush(Color.FromArgb(nAlpha, 255, 255, 255))

                        '// Draw the position
                        g.FillRectangle(brush, New Rectangle(0, 0, nCurrentPosInPixels, pictureBox.Height))
                        pen = New Pen(Color.FromArgb(255, 255, 255, 255), 2)

                        '// Draw the level
                        g.DrawLine(pen, nCurrentPosInPixels, 0, nCurrentPosInPixels, pictureBox.Height)

                        brush.Dispose()
                        pen.Dispose()
                        g.Dispose()

                        '// Disable this refreshwaveform for this player
                        If m_bEnableRefreshWaveformFull(nPlayerIndex) Then
                            m_bEnableRefreshWaveformFull(nPlayerIndex) = False
                        End If

                    ' Deck 4 is drawn as a preview: its played part is covered with solid
                    ' DodgerBlue, and the refresh flags are neither read nor cleared.
                    Case 4

                        Dim gPreview As Graphics = Graphics.FromHwnd(pictureBox.Handle)
                        Dim hDCPreview As IntPtr = gPreview.GetHdc()
                        DJStudio.DisplayWaveform.BitmapViewDrawToHdc(nPlayerIndex, hDCPreview, 0, 0, pictureBox.Width, pictureBox.Height, AudioDjStudio.enumWaveformStereoModes.WAVEFORM_STEREO_ITU_MONO, False, False, 0, -1)
                        gPreview.ReleaseHdc()

                        '// Draw the position
                        Dim brushPreview As New SolidBrush(Color.DodgerBlue)
                        gPreview.FillRectangle(brushPreview, 0, 0, nCurrentPosInPixels, pictureBox.Height)
                        brushPreview.Dispose()
                        gPreview.Dispose()

                End Select

            End If


        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <DrawWaveformFull>")
        End Try

    End Sub

    '// Create a new VU include in the actual graphics container
    Private Function CreateVuMeter(ByVal ctrlPosition As PictureBox, ByVal nWndParent As IntPtr, ByVal nPlayerIndex As Integer) As IntPtr
        Dim result As IntPtr

        Try
            '// Create a temp handle
            Dim nHandle As IntPtr = Me.DJStudio.GraphicBarsManager.Create(nWndParent, ctrlPosition.Left, ctrlPosition.Top, ctrlPosition.Width, ctrlPosition.Height)

            '// Graphic bar settings
            Me.DJStudio.GraphicBarsManager.SetRange(nHandle, 0, 32767)

            '// Graphic bar settings
            Dim gSettings As New AudioDjStudio.GRAPHIC_BAR_SETTINGS

            '// Get the default settings
            Me.DJStudio.GraphicBarsManager.GetSettings(nHandle, gSettings)

            '// Update the shape
            gSettings.nShape = AudioDjStudio.enumGraphicBarShapes.GRAPHIC_BAR_SHAPE_RECTANGULAR
            gSettings.nOrientation = AudioDjStudio.enumGraphicBarOrientations.GRAPHIC_BAR_ORIENT_VERTICAL

            '// Remove the 3d view and smoothing 
            gSettings.bAppearance3d = False
            gSettings.bSmoothing = False

            ' Deck 0 gets a blue bar and every other deck gets a red one.
            If nPlayerIndex = 0 Then
                gSettings.colorStart = Color.DodgerBlue
                gSettings.colorEnd = Color.DodgerBlue
            Else
                gSettings.colorStart = Color.Red
                gSettings.colorEnd = Color.Red
            End If

            '// Update the settings
            gSettings.bAutomaticDrop = True
            Me.DJStudio.GraphicBarsManager.SetSettings(nHandle, gSettings)

            '// Return the handle of the VuMeter
            result = nHandle

        Catch ex As Exception
            LogsForm_Add(ex.Message & " with this method <CreateVuMeter>")
        End Try

        '// Return the function
        Return result

    End Function

    '// Create the waveform scroller for the player 0 and 1
    Private Function CreateWaveformScroller(ByVal ctrlPosition As PictureBox, ByVal nPlayerIndex As Short, ByVal hWndParent As IntPtr) As IntPtr
        Dim result As IntPtr

        Try
            '// Create a temp handle
            Dim nHandle As IntPtr = Me.DJStudio.DisplayWaveformScroller.Create(nPlayerIndex, hWndParent, ctrlPosition.Left, ctrlPosition.Top, ctrlPosition.Width, ctrlPosition.Height)

            '// Set the scrolling wave view in ms for the result
            Me.DJStudio.DisplayWaveformScroller.SetViewTimeInMs(nHandle, m_nScrollingWaveformViewInMs)

            '// Create in the scroller the same color of the waveform
            Dim gSettings As New AudioDjStudio.WAVEFORM_SCROLLER_SETTINGS

            '// Get the waveform settings for the scrolling
            Me.DJStudio.DisplayWaveformScroller.GetSettings(nHandle, gSettings)

            '// Use the same color of the waveform
            gSettings.colorWaveform = Me.DJStudio.DisplayWaveform.GetColorWaveform(nPlayerIndex)
            gSettings.colorPositionLine = Color.White
            gSettings.nStereoVisualizationMode = AudioDjStudio.enumWaveformStereoModes.WAVEFORM_STEREO_ITU_MONO
            gSettings.colorBorder = Color.FromArgb(255, 0, 0, 0)
            gSettings.nPositionLineWidth = 2
            gSettings.nUpdateSpeed = AudioDjStudio.enumWaveScrollerAutoUpdate.WAVE_SCROLLER_AUTO_UPDATE_MEDIUM
            gSettings.bAppearance3d = False
            gSettings.bUseHalfColorsForPeaks = True

            '// Set the waveform settings for the scrolling
            Me.DJStudio.DisplayWaveformScroller.SetSettings(nHandle, gSettings)

            '// Return the handle of the waveform scroller
            result = nHandle

        Catch ex As Exception

            LogsForm_Add(ex.Message & " with this method <CreateWaveformScroller>")
        End Try

        '// Return the function
        Return result

    End Function

#End Region


End Class
