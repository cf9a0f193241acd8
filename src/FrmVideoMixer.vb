' Hosts the video mixer output in a borderless window that the user can resize from any edge and
' drag by its main panel. On load it sits near the lower-right corner of the main form. Each
' resize moves the mixer display to fill the client area and refits both players' pictures. A user
' close only hides the window. A one-pixel grey border is painted around the edge. The file also
' holds a comparer that sorts ListView items by the text of one column.
Imports System.Drawing.Drawing2D
Imports AudioSoundEditorF4
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows
Imports DJMusicMixer.FormBorderless

Public Class FrmVideoMixer

    Private Sub FrmVideoMixer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Me.MinimumSize = New Size(300, 180)


            Dim formResizer As New FormBorderless.Resizer(Me)
            formResizer.Compass = FormBorderless.Resizer.CardinalDirection.All
            formResizer.Compass = FormBorderless.Resizer.CardinalDirection.All

            Dim formDragger As New FormBorderless.Dragger(New Object() {Panel_Main, Me})

            ' Insets the window 50 pixels from the main form's lower-right corner: with the main
            ' form at (100,100) sized 1000x700 and this window 400x300, X = 100+1000-400-50 = 650
            ' and Y = 100+700-300-50 = 450.
            Me.Location = New Point(DJMusicMixer.FrmMain.Location.X + DJMusicMixer.FrmMain.Width - Me.Width - 50, DJMusicMixer.FrmMain.Location.Y + DJMusicMixer.FrmMain.Height - Me.Height - 50)


            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Catch ex As Exception
            LogsForm_Add(ex.Message & " - FrmMain_Load")
        End Try

    End Sub

    Private Sub FrmVideoMixer_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Try

            If Me.Handle = IntPtr.Zero Then Return

            If FrmMain Is Nothing Then Return
            Dim FM As FrmMain = FrmMain

            ' Leaves one pixel free on each side so the painted border stays visible. A 400x300
            ' client area gives a display at (1,1) sized 398x298.
            FM.DJStudio.DisplayVideoMixer.Move(FM.m_VideoMixerUniqueID, 1, 1, Me.ClientSize.Width - 2, Me.ClientSize.Height - 2)
            ' Players 0 and 1 are refitted on every resize: by their ideal rectangle when aspect
            ' ratio is kept, otherwise stretched over 0 to 100 on both axes.
            If FM.GetKeepAspectRatio = True Then
                FM.DJStudio.DisplayVideoMixer.PlayerNormalizedRectSetIdeal(FM.m_VideoMixerUniqueID, 0)
                FM.DJStudio.DisplayVideoMixer.PlayerNormalizedRectSetIdeal(FM.m_VideoMixerUniqueID, 1)
            Else
                FM.DJStudio.DisplayVideoMixer.PlayerNormalizedRectSet(FM.m_VideoMixerUniqueID, 0, 0, 0, 100, 100)
                FM.DJStudio.DisplayVideoMixer.PlayerNormalizedRectSet(FM.m_VideoMixerUniqueID, 1, 0, 0, 100, 100)
            End If

            FM = Nothing

            ' When maximized, the timer later repaints the border in black.
            If Me.WindowState = FormWindowState.Maximized Then
                Me.Timer_Clear.Enabled = True
            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & " - FrmVideoMixer_SizeChanged")
        End Try

    End Sub

    Private Sub FrmVideoMixer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Only user-initiated closes are cancelled and turned into a hide. Other close
            ' reasons, such as application exit, still close the form. Exceptions here are
            ' ignored.
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                ' Resets the main form's video screen button image to match the hidden window.
                DJMusicMixer.FrmMain.Button_VideoScreen.BackgroundImage = My.Resources.airplay
                Me.Hide()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' MyBase.OnPaint raises the Paint event, so FrmVideoMixer_Paint runs inside this call
        ' before the border below is drawn.
        MyBase.OnPaint(e)

        Dim G As Graphics = e.Graphics

        Dim p As New Pen(Color.FromArgb(255, 80, 80, 80))

        Try
            G.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1) ' Applique la couleur sur la bordure de la fenêtre.
        Finally
            If p IsNot Nothing Then p.Dispose()
        End Try

    End Sub

    Private Sub FrmVideoMixer_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim G As Graphics = e.Graphics

        Dim p As New Pen(Color.FromArgb(255, 80, 80, 80))

        Try
            G.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1) ' Applique la couleur sur la bordure de la fenêtre.
        Finally
            If p IsNot Nothing Then p.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Double clic sur la fenêtre
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel_Main_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Main.DoubleClick

        ' Double-clicking the panel toggles between maximized and normal size. Each size change
        ' reruns FrmVideoMixer_SizeChanged.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
            Me.Refresh()
        End If

    End Sub

    Private Sub Timer_Clear_Tick(sender As Object, e As EventArgs) Handles Timer_Clear.Tick

        Me.Timer_Clear.Enabled = False

        ' Draws outside a Paint event, so the Graphics object is created here and disposed
        ' afterwards. A later repaint brings back the grey border.
        Dim G As Graphics = Me.CreateGraphics

        Dim p As New Pen(Color.Black)

        Try
            G.DrawRectangle(p, 0, 0, Me.Width - 1, Me.Height - 1) ' Applique la couleur sur la bordure de la fenêtre.
        Finally
            If p IsNot Nothing Then p.Dispose()
            G.Dispose()
        End Try

    End Sub

End Class

#Region "ListView Sorter"
Class ListViewItemComparer
    Implements System.Collections.IComparer

    Dim col As Integer
    Dim order As SortOrder

    Public Sub New()
        col = 0
        order = Windows.Forms.SortOrder.Ascending
    End Sub

    Public Sub New(ByVal column As Integer, ByVal order As System.Windows.Forms.SortOrder)
        col = column
        Me.order = order
    End Sub

    ''' <summary>
    ''' Compares the text of subitem col with culture-aware String.Compare. For "apple" against
    ''' "banana", an ascending sort gives a negative result and a descending sort flips the sign to
    ''' positive. Any exception, such as a column index past the item's subitems, leaves the result
    ''' at -1.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim v As Integer
        v = -1
        Try
            v = String.Compare(CType(x, ListViewItem).SubItems.Item(col).Text, CType(y, ListViewItem).SubItems.Item(col).Text)

            If order = Windows.Forms.SortOrder.Descending Then
                v *= -1
            End If

        Catch ex As Exception

        End Try


        Compare = v

    End Function

End Class

#End Region
