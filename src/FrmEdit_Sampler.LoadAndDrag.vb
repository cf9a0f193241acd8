' Lets the user reorder the children of four flow panels by dragging, and select or act on 32
' sampler buttons. On load it sets captions from resource strings and attaches a mouse-down drag
' handler to every child of each panel. The mouse-down handler draws the pressed control into a
' bitmap and makes a cursor from it in dragcursor. It records the control's type in dragtype and
' starts a blocking DoDragDrop. During the drag, GiveFeedback shows that cursor and DragEnter
' accepts only moves carrying that type. The panel's DragDrop moves the control to the position of
' the child under the pointer, and ReleaseDragCursor frees the cursor once the drag returns.
Partial Public Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    Private Sub FrmEdit_Sampler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = My.Resources.GlobalString.FrmEdit_Sampler_FrmEdit_Sampler_Load_Sampler
            Button_OK.Text = My.Resources.GlobalString.FrmTag_ButtonPicture_Click_Save
            Button_Cancel.Text = My.Resources.GlobalString.FrmActivate_FrmActivateKey_Load_Cancel
            Label_File.Text = My.Resources.GlobalString.FrmMain_FrmMain_Load_File
            Label_Color.Text = My.Resources.GlobalString.FrmEdit_Sampler_FrmEdit_Sampler_Load_Color
            Label_Name.Text = My.Resources.GlobalString.frmNewPreset_frmNewPreset_Load_Name

            ' Handlers are attached only to the controls in each panel at load time, so a control
            ' added to a panel later cannot be dragged unless it is wired the same way.
            For Each _Button As Control In FlowLayoutPanel_1.Controls
                AddHandler _Button.MouseDown, AddressOf Buttons_MouseDown_1
            Next
            For Each _Button As Control In FlowLayoutPanel_2.Controls
                AddHandler _Button.MouseDown, AddressOf Buttons_MouseDown_2
            Next
            For Each _Button As Control In FlowLayoutPanel_3.Controls
                AddHandler _Button.MouseDown, AddressOf Buttons_MouseDown_3
            Next
            For Each _Button As Control In FlowLayoutPanel_4.Controls
                AddHandler _Button.MouseDown, AddressOf Buttons_MouseDown_4
            Next

            GetSamplerButtonData()

            DJMusicMixer.AdjustDpiScale.AdjustControlImagesDpiScale(Me)
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_Sampler_MouseDown")
        End Try
    End Sub

    Private Sub Buttons_MouseDown_1(sender As Object,
                                 e As MouseEventArgs)
        ' Step counter added to the logged message to show how far the handler got; for example, a
        ' value of 3 means the cast and DrawToBitmap succeeded but GetHicon or the Cursor
        ' constructor threw.
        Dim a As Integer = 0
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            a += 1
            ' The bitmap matches the control's size, so a control with zero width or height makes
            ' the Bitmap constructor throw, and the exception is logged instead of starting a
            ' drag.
            Dim bmp As New Bitmap(ctrl.Width, ctrl.Height)
            Try
                a += 1
                ctrl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctrl.Size))
                a += 1
                ' GetHicon creates a separate unmanaged icon handle, so disposing the bitmap in
                ' Finally does not affect the cursor; that handle is destroyed later in
                ' ReleaseDragCursor.
                dragcursor = New Cursor(bmp.GetHicon)
                a += 1
            Finally
                If bmp IsNot Nothing Then DirectCast(bmp, IDisposable).Dispose()
            End Try


            a += 1
            ' Must be set before DoDragDrop, because DragEnter and the DragDrop handlers use this
            ' type both to test for the data and to read it back.
            dragtype = ctrl.GetType

            a += 1
            ' DoDragDrop blocks until the drop completes or is cancelled, so ReleaseDragCursor
            ' below runs only after GiveFeedback has finished using dragcursor.
            FlowLayoutPanel_1.DoDragDrop(ctrl, DragDropEffects.Move)
            a += 1
            ReleaseDragCursor()
            a += 1
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_MouseDown" & sender.name & " " & a.ToString)
        End Try
    End Sub

    Private Sub Buttons_MouseDown_2(sender As Object,
                                 e As MouseEventArgs)
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            Dim bmp As New Bitmap(ctrl.Width, ctrl.Height)
            Try
                ctrl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctrl.Size))
                dragcursor = New Cursor(bmp.GetHicon)
            Finally
                If bmp IsNot Nothing Then DirectCast(bmp, IDisposable).Dispose()
            End Try


            dragtype = ctrl.GetType

            ' Starting the drag from this panel raises this panel's GiveFeedback, which shows the
            ' picture cursor.
            FlowLayoutPanel_2.DoDragDrop(ctrl, DragDropEffects.Move)
            ReleaseDragCursor()
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_MouseDown" & sender.name)
        End Try
    End Sub

    Private Sub Buttons_MouseDown_3(sender As Object,
                                 e As MouseEventArgs)
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            Dim bmp As New Bitmap(ctrl.Width, ctrl.Height)
            Try
                ctrl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctrl.Size))
                dragcursor = New Cursor(bmp.GetHicon)
            Finally
                If bmp IsNot Nothing Then DirectCast(bmp, IDisposable).Dispose()
            End Try


            ' This handler has the same steps as the first one, but without the step counter in
            ' its log message.
            dragtype = ctrl.GetType
            FlowLayoutPanel_3.DoDragDrop(ctrl, DragDropEffects.Move)
            ReleaseDragCursor()
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_MouseDown" & sender.name)
        End Try
    End Sub

    Private Sub Buttons_MouseDown_4(sender As Object,
                                 e As MouseEventArgs)
        Try
            Dim ctrl As Control = DirectCast(sender, Control)
            Dim bmp As New Bitmap(ctrl.Width, ctrl.Height)
            Try
                ctrl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctrl.Size))
                dragcursor = New Cursor(bmp.GetHicon)
            Finally
                If bmp IsNot Nothing Then DirectCast(bmp, IDisposable).Dispose()
            End Try


            dragtype = ctrl.GetType
            FlowLayoutPanel_4.DoDragDrop(ctrl, DragDropEffects.Move)
            ReleaseDragCursor()
        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_MouseDown" & sender.name)
        End Try
    End Sub

    Private Sub FlowLayoutPanel_GiveFeedback(sender As Object,
                        e As GiveFeedbackEventArgs) Handles FlowLayoutPanel_1.GiveFeedback, FlowLayoutPanel_2.GiveFeedback, FlowLayoutPanel_3.GiveFeedback, FlowLayoutPanel_4.GiveFeedback
        ' Turning off the default cursors keeps the system from replacing the picture cursor on
        ' each feedback event during the drag.
        e.UseDefaultCursors = False
        Cursor.Current = dragcursor
    End Sub

    Private Sub FlowLayoutPanel_DragEnter(sender As Object,
                           e As DragEventArgs) Handles FlowLayoutPanel_1.DragEnter, FlowLayoutPanel_2.DragEnter, FlowLayoutPanel_3.DragEnter, FlowLayoutPanel_4.DragEnter
        ' If the drag is not a move, or does not carry data of the recorded type, Effect keeps its
        ' initial value, and the drop is refused; drags from other programs are turned away here.
        If e.AllowedEffect = DragDropEffects.Move AndAlso e.Data.GetDataPresent(dragtype) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    Private Sub FlowLayoutPanel_1_DragDrop(sender As Object,
                            e As DragEventArgs) Handles FlowLayoutPanel_1.DragDrop
        Try
            ' e.X and e.Y are screen coordinates, so they are converted to the panel's client
            ' coordinates before the child under the pointer is found.
            Dim ctrl As Control = DirectCast(e.Data.GetData(dragtype), Control)
            Dim targetCtrl As Control = FlowLayoutPanel_1.GetChildAtPoint(FlowLayoutPanel_1.PointToClient(New Point(e.X, e.Y)))

            ' A drop on empty panel space, or on the gap between children, leaves the order
            ' unchanged.
            If targetCtrl Is Nothing Then Return

            Dim ind As Integer = FlowLayoutPanel_1.Controls.GetChildIndex(targetCtrl)
            ' The flow panel lays out its children by collection index, so the visual order
            ' follows this. For example, with A, B, C, D at indices 0 to 3, dropping A on C gives
            ' index 2 and the order B, C, A, D. A control dragged in from another panel is not in
            ' this collection, so SetChildIndex throws and the empty Catch leaves both panels
            ' unchanged.
            FlowLayoutPanel_1.Controls.SetChildIndex(ctrl, ind)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FlowLayoutPanel_2_DragDrop(sender As Object,
                            e As DragEventArgs) Handles FlowLayoutPanel_2.DragDrop
        Try
            ' Same reordering as panel 1, applied to panel 2's own children.
            Dim ctrl As Control = DirectCast(e.Data.GetData(dragtype), Control)
            Dim targetCtrl As Control = FlowLayoutPanel_2.GetChildAtPoint(FlowLayoutPanel_2.PointToClient(New Point(e.X, e.Y)))

            If targetCtrl Is Nothing Then Return

            Dim ind As Integer = FlowLayoutPanel_2.Controls.GetChildIndex(targetCtrl)
            FlowLayoutPanel_2.Controls.SetChildIndex(ctrl, ind)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FlowLayoutPanel_3_DragDrop(sender As Object,
                            e As DragEventArgs) Handles FlowLayoutPanel_3.DragDrop
        Try
            Dim ctrl As Control = DirectCast(e.Data.GetData(dragtype), Control)
            Dim targetCtrl As Control, ind As Integer

            ' Finds the child under the pointer in panel 3; the declarations above leave
            ' targetCtrl and ind unset until here.
            targetCtrl = FlowLayoutPanel_3.GetChildAtPoint(FlowLayoutPanel_3.PointToClient(New Point(e.X, e.Y)))

            If targetCtrl Is Nothing Then Return

            ind = FlowLayoutPanel_3.Controls.GetChildIndex(targetCtrl)
            FlowLayoutPanel_3.Controls.SetChildIndex(ctrl, ind)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FlowLayoutPanel_4_DragDrop(sender As Object,
                            e As DragEventArgs) Handles FlowLayoutPanel_4.DragDrop
        Try
            Dim ctrl As Control = DirectCast(e.Data.GetData(dragtype), Control)
            Dim targetCtrl As Control = FlowLayoutPanel_4.GetChildAtPoint(FlowLayoutPanel_4.PointToClient(New Point(e.X, e.Y)))
            Dim ind As Integer

            ' Drops on panel 4 follow the same rules, so a drop on empty space or from another
            ' panel changes nothing.
            If targetCtrl Is Nothing Then Return

            ind = FlowLayoutPanel_4.Controls.GetChildIndex(targetCtrl)
            FlowLayoutPanel_4.Controls.SetChildIndex(ctrl, ind)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button_Sampler1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button_Sampler1.KeyDown, Button_Sampler2.KeyDown, Button_Sampler3.KeyDown, Button_Sampler4.KeyDown, Button_Sampler5.KeyDown, Button_Sampler6.KeyDown, Button_Sampler7.KeyDown, Button_Sampler8.KeyDown, Button_Sampler9.KeyDown, Button_Sampler10.KeyDown, Button_Sampler11.KeyDown, Button_Sampler12.KeyDown, Button_Sampler13.KeyDown, Button_Sampler14.KeyDown, Button_Sampler15.KeyDown, Button_Sampler16.KeyDown, Button_Sampler17.KeyDown, Button_Sampler18.KeyDown, Button_Sampler19.KeyDown, Button_Sampler20.KeyDown, Button_Sampler21.KeyDown, Button_Sampler22.KeyDown, Button_Sampler23.KeyDown, Button_Sampler24.KeyDown, Button_Sampler25.KeyDown, Button_Sampler26.KeyDown, Button_Sampler27.KeyDown, Button_Sampler28.KeyDown, Button_Sampler29.KeyDown, Button_Sampler30.KeyDown, Button_Sampler31.KeyDown, Button_Sampler32.KeyDown
        ' Delete calls RemoveSelectedButton and Space passes Label_FileName's text to Play; any
        ' other key is ignored.
        If e.KeyCode = Keys.Delete Then
            RemoveSelectedButton()
        ElseIf e.KeyCode = Keys.Space Then
            Play(Label_FileName.Text)
        End If
    End Sub

    Private Sub Button_Sampler_MouseDown(sender As Object, e As MouseEventArgs) Handles Button_Sampler1.MouseDown, Button_Sampler2.MouseDown, Button_Sampler3.MouseDown, Button_Sampler4.MouseDown, Button_Sampler5.MouseDown, Button_Sampler6.MouseDown, Button_Sampler7.MouseDown, Button_Sampler8.MouseDown, Button_Sampler9.MouseDown, Button_Sampler10.MouseDown, Button_Sampler11.MouseDown, Button_Sampler12.MouseDown, Button_Sampler13.MouseDown, Button_Sampler14.MouseDown, Button_Sampler15.MouseDown, Button_Sampler16.MouseDown, Button_Sampler17.MouseDown, Button_Sampler18.MouseDown, Button_Sampler19.MouseDown, Button_Sampler20.MouseDown, Button_Sampler21.MouseDown, Button_Sampler22.MouseDown, Button_Sampler23.MouseDown, Button_Sampler24.MouseDown, Button_Sampler25.MouseDown, Button_Sampler26.MouseDown, Button_Sampler27.MouseDown, Button_Sampler28.MouseDown, Button_Sampler29.MouseDown, Button_Sampler30.MouseDown, Button_Sampler31.MouseDown, Button_Sampler32.MouseDown
        ' Any mouse button selects the pressed sampler button, since the sender is not checked
        ' against e.Button.
        SelectButton(CType(sender, Button))
    End Sub

    ' A cursor made from an icon handle does not own it, so the handle is released with it.
    Private Sub ReleaseDragCursor()
        ' The handle is read before Dispose so it can still be passed to DestroyIcon afterwards.
        Dim hIcon As IntPtr = dragcursor.Handle
        dragcursor.Dispose()
        DestroyIcon(hIcon)
    End Sub

    ''' <summary>
    ''' Win32 call that frees the icon handle made by GetHicon; its success value is ignored by
    ''' ReleaseDragCursor.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll")>
    Private Shared Function DestroyIcon(hIcon As IntPtr) As Boolean
    End Function

End Class
