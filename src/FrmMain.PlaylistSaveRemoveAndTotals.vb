' Keeps the main form's playlist list view and its labels in step with user actions: saving the
' list to a file through the DJStudio engine, removing items, showing item counts and durations,
' sorting by column, loading a double-clicked item and starting item drags. Each list item carries
' its file path in Tag and its length in milliseconds as text in sub-item 18, and the save, total,
' load and drag code reads these. Saving copies the paths into the engine table tblPlayList,
' writes the file, then empties that table again, so the table only holds entries during a save.
' Both removal methods first stop deck A when its status is 1, then refresh the count and
' total-time labels, so those labels follow every removal.
Imports AudioSoundEditorF4
Imports System.IO
Imports AudioDjStudio

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Playlist"

    ''' <summary>
    ''' Writes the list view's items to a playlist file. A blank or whitespace-only FileName opens a
    ''' save dialog instead of using PlaylistFormat.
    ''' </summary>
    Private Sub PlayListView_SavePlaylist(ByVal FileName As String, Optional ByVal PlaylistFormat As enumPlayListFormats = 0)
        Try
            ' An empty list writes no file and opens no dialog.
            If PlaylistView.Items.Count <= 0 Then Exit Sub

            Dim ItemCounter As Short
            Dim CountTotal As Integer
            Dim Count As Integer
            Dim SaveFileDialog1 As SaveFileDialog
            Dim DeleteCounter As Integer

            CountTotal = PlaylistView.Items.Count - 1
            Count = 0

            'Adding the playlist items to AudioDJStudio.NET
            Do Until Count > CountTotal
                ' Each item's Tag path goes to the engine table at its own list position, so three
                ' items land at positions 0, 1 and 2 in list order.
                DJStudio.PlaylistAddFile(enumTable.tblPlayList, CStr(Me.PlaylistView.Items(Count).Tag), Count)

                Count += 1
            Loop

            'Saving Playlist in AudioDJStudio.NET
            If Trim(FileName) <> "" Then
                ' A return of 0 is treated as success. Any other value shows the error message; the
                ' engine table is emptied below either way.
                If DJStudio.PlaylistSaveEx(enumTable.tblPlayList, FileName, PlaylistFormat) = 0 Then
                Else
                    MyMessageBox(Me, My.Resources.GlobalString.FrmMain_PlayListView_SavePlaylist_CanNotSavePlaylistFile, "", MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)
                End If
            Else
                SaveFileDialog1 = New SaveFileDialog

                ' Starts in the folder remembered from the last save, or in the user's Music
                ' folder if that folder no longer exists.
                If My.Computer.FileSystem.DirectoryExists(My.Settings.History_PlayList_OpenFile) = False Then
                    SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                Else
                    SaveFileDialog1.InitialDirectory = My.Settings.History_PlayList_OpenFile
                End If

                ' With an empty filter, FilterIndex stays 1, so the save further down passes
                ' format 0 (FilterIndex - 1).
                SaveFileDialog1.Filter = ""
                SaveFileDialog1.FilterIndex = 1
                SaveFileDialog1.FileName = ""
                SaveFileDialog1.AddExtension = True
                SaveFileDialog1.OverwritePrompt = True
                SaveFileDialog1.RestoreDirectory = True
                SaveFileDialog1.Title = My.Resources.GlobalString.FrmMain_PlayListView_SavePlaylist_SavePlaylist

                ' AllowToAddFile is false only while the modal dialog is open. It is set back to
                ' true whether the user confirms or cancels.
                AllowToAddFile = False

                'This will bring up the dialog
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    ' Remembers the chosen folder so the next save dialog opens there.
                    My.Settings.History_PlayList_OpenFile = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)

                    If DJStudio.PlaylistSaveEx(enumTable.tblPlayList, SaveFileDialog1.FileName, SaveFileDialog1.FilterIndex - 1) = 0 Then
                    Else
                        MyMessageBox(Me, My.Resources.GlobalString.FrmMain_PlayListView_SavePlaylist_CanNotSavePlaylistFile, "", MessageBoxButtons.OK, MessageBoxIcon.Error, Nothing)
                    End If
                End If

                AllowToAddFile = True
            End If

            ' Empties the engine table after every save attempt, including a cancelled dialog or a
            ' failed save, so the next call starts from an empty table.
            ItemCounter = DJStudio.GetPlaylistItemCount(enumTable.tblPlayList)

            If ItemCounter > 0 Then
                'Removing all items from the current PlayList in AudioDJStudio.NET
                DeleteCounter = ItemCounter - 1
                ' Removes from the highest index down to 0, so each index passed still refers to
                ' an existing entry even if removal shifts later entries.
                Do Until DeleteCounter < 0
                    DJStudio.PlaylistRemoveFile(enumTable.tblPlayList, DeleteCounter)
                    DeleteCounter -= 1
                Loop
            End If

        Catch ex As Exception
            ' Any exception is logged with the method name and nothing is shown to the user.
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "Function: PlayListView_SavePlaylist")
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the list view, not the engine table. When AskBeforeRemoving is true, the user
    ''' must answer Yes first.
    ''' </summary>
    Private Sub PlayListView_RemoveAll(ByVal AskBeforeRemoving As Boolean)
        Try
            Dim MessageResult As Windows.Forms.DialogResult

            ' When deck A's status is 1, the play button is reset to its play image and the player
            ' is stopped. This happens before the question below, so playback stops even if the
            ' user then declines.
            If DJStudio.GetPlayerStatusEx(enumPlayerDeck.deckA) = 1 Then
                Button_Playlist_Play.Text = ""
                Button_Playlist_Play.Image = My.Resources.Resources.playlist_play

                AdjustDpiScale.AdjustButtonImageDpiScale(Button_Playlist_Play)

                Call Player(4, PlayerFunctions.StopPlayer, "", False)
            End If

            If AskBeforeRemoving = True Then
                MessageResult = MyMessageBox(Me, My.Resources.GlobalString.FrmMain_PlayListView_RemoveAll_AreYouSureYouWantToRemoveAllItemsInThePlaylist, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, Nothing)
                ' Both No and Cancel leave the list and labels untouched.
                If MessageResult = Windows.Forms.DialogResult.Cancel Or MessageResult = Windows.Forms.DialogResult.No Then Exit Sub
            End If

            ' Totals are refreshed after clearing, so the labels show 0 items and a zero total
            ' time.
            PlaylistView.Items.Clear()

            Call PlayListView_ShowTotalItems()
            Call PlayListView_ShowTotalTimes()
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "Function:PlayListView_RemoveAll")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the item at Index when one is given. Otherwise it removes every selected item and
    ''' moves the selection to a nearby item.
    ''' </summary>
    Private Sub PlayListView_Remove(Optional Index As Integer = -1)
        Try
            Dim Pos As Integer
            Dim Pos1 As Integer

            If DJStudio.GetPlayerStatusEx(enumPlayerDeck.deckA) = 1 Then
                Button_Playlist_Play.Text = ""
                Button_Playlist_Play.Image = My.Resources.Resources.playlist_play

                AdjustDpiScale.AdjustButtonImageDpiScale(Button_Playlist_Play)

                Call Player(4, PlayerFunctions.StopPlayer, "", False)
            End If

            If Index <> -1 Then
                ' An out-of-range Index throws, and the exception is caught and logged below.
                PlaylistView.Items.RemoveAt(Index)
            Else
                Pos1 = 0

                ' Walks from the end so that removing an item does not shift the positions still
                ' to be visited. Because of this order, Pos1 ends as the lowest removed index.
                For Pos = PlaylistView.Items.Count - 1 To 0 Step -1
                    If PlaylistView.Items(Pos).Selected = True Then
                        Pos1 = Pos
                        PlaylistView.Items.RemoveAt(Pos)
                    End If
                Next

                If PlaylistView.Items.Count > 0 Then
                    ' The selection lands on whatever item now occupies the lowest removed
                    ' position, or on the last item if that position is past the end. Example:
                    ' with 5 items and items 1 and 3 selected, Pos1 is 1, so the former item 2
                    ' becomes selected. With only item 4 selected, Pos1 is 4, which is past the
                    ' new last index 3, so item 3 becomes selected. With nothing selected, Pos1
                    ' stays 0 and the first item gets selected.
                    If Pos1 > PlaylistView.Items.Count - 1 Then
                        PlaylistView.Items(PlaylistView.Items.Count - 1).Selected = True
                    Else
                        PlaylistView.Items(Pos1).Selected = True
                    End If
                End If
            End If

            Call PlayListView_ShowTotalItems()
            Call PlayListView_ShowTotalTimes()
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "Function:PlayListView_Remove")
        End Try
    End Sub

#End Region
#Region "Playlist Show Total Items"

    ''' <summary>
    ''' Builds the count label text from the total item count, using the singular resource word only
    ''' for exactly one item, and adds selection details.
    ''' </summary>
    Private Sub PlayListView_ShowTotalItems()
        Try

            Dim Items As String = ""
            Dim ItemsCount As Integer
            Dim Count As Integer
            Dim SelectedItemsCounter As String = ""
            Dim SelectedItemsDuration As Double

            If PlaylistView.Items.Count = 1 Then
                ItemsCount = PlaylistView.Items.Count
                Items = ItemsCount.ToString & " " & My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalItems_Item
            ElseIf PlaylistView.Items.Count = 0 Then
                ItemsCount = PlaylistView.Items.Count
                Items = ItemsCount.ToString & " " & My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalItems_Items
            Else
                ItemsCount = PlaylistView.Items.Count
                Items = ItemsCount.ToString & " " & My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalItems_Items
            End If

            If PlaylistView.Items.Count > 0 Then
                If PlaylistView.SelectedItems.Count = 1 Then
                    ' With one selection, the selected item's 1-based position is shown, for
                    ' example "4. 12 Items".
                    SelectedItemsCounter = CStr(Me.PlaylistView.SelectedItems(0).Index + 1) & ". "

                    Label_Playlist_TotalItems.Text = SelectedItemsCounter & Items
                    Label_Playlist_SelectedItemsTime.Text = ""
                ElseIf PlaylistView.SelectedItems.Count > 1 Then
                    SelectedItemsCounter = CStr(PlaylistView.SelectedItems.Count)
                    Label_Playlist_TotalItems.Text = Items & " - " & SelectedItemsCounter & " " & My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalItems_ItemsSelected

                    SelectedItemsDuration = 0
                    ItemsCount = PlaylistView.Items.Count - 1
                    Count = 0

                    Do Until Count > ItemsCount
                        If Me.PlaylistView.Items(Count).Selected = True Then
                            ' Adds each selected item's millisecond value. Non-numeric text throws
                            ' and is swallowed by the empty Catch, leaving the labels as they
                            ' were.
                            SelectedItemsDuration = SelectedItemsDuration + CDbl(Me.PlaylistView.Items(Count).SubItems(18).Text)
                        End If

                        Count += 1
                    Loop

                    Label_Playlist_SelectedItemsTime.Text = My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalItems_SelectedItems & " " & DJStudio.FromMsToFormattedTime(SelectedItemsDuration, True, False, "Microsoft Sans Serif", "", 0)
                    Label_Playlist_SelectedItemsTime.Refresh()
                ElseIf PlaylistView.SelectedItems.Count = 0 Then
                    Label_Playlist_TotalItems.Text = Items
                    Label_Playlist_SelectedItemsTime.Text = ""
                End If
            Else
                Label_Playlist_TotalItems.Text = Items
                Label_Playlist_SelectedItemsTime.Text = ""
            End If

            ' Any exception here is swallowed without logging.
            Label_Playlist_TotalItems.Refresh()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sums sub-item 18 of every item and shows the result as formatted time. An empty list sums to
    ''' 0.
    ''' </summary>
    Private Sub PlayListView_ShowTotalTimes()
        Try

            Dim TotalSongsDurationInMinutes As Double = 0

            Dim ItemsCount As Integer
            Dim Counter As Integer

            ItemsCount = PlaylistView.Items.Count - 1
            Counter = 0

            Do Until Counter > ItemsCount
                ' TotalSongsDurationInMinutes holds the total length of the songs in milliseconds
                TotalSongsDurationInMinutes = TotalSongsDurationInMinutes + CDbl(Me.PlaylistView.Items(Counter).SubItems(18).Text)
                Counter += 1
            Loop

            ' A non-numeric duration throws before this assignment, so the label keeps its
            ' previous text and the error is logged.
            Label_Playlist_TimeInfo.Text = My.Resources.GlobalString.FrmMain_PlayListView_ShowTotalTimes_TotalTime & " " & DJStudio.FromMsToFormattedTime(TotalSongsDurationInMinutes, True, False, ":", "", 0)
            Label_Playlist_TimeInfo.Refresh()

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "Function:PlayListView_ShowTotalTimes")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' PlayListSortColumn holds the column clicked last. Clicking a new column sorts it ascending,
    ''' and clicking the same column again flips the order.
    ''' </summary>
    Private Sub PlaylistView_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles PlaylistView.ColumnClick
        Try

            ' Determine whether the column is the same as the last column clicked.

            If e.Column <> PlayListSortColumn Then

                ' Set the sort column to the new column.
                PlayListSortColumn = e.Column

                ' Set the sort order to ascending by default.
                sender.Sorting = Windows.Forms.SortOrder.Ascending
            Else
                ' Determine what the last sort order was and change it.
                If sender.Sorting = Windows.Forms.SortOrder.Ascending Then
                    sender.Sorting = Windows.Forms.SortOrder.Descending
                Else
                    sender.Sorting = Windows.Forms.SortOrder.Ascending
                End If
            End If

            ' Perform the sort with these new sort options.
            sender.Sort()
            ' Assigning ListViewItemSorter makes the ListView sort again with the new comparer for
            ' the clicked column and order. That comparer is what sets the order shown, while the
            ' Sort call above uses whatever sorter was set before.
            sender.ListViewItemSorter = New ListViewItemComparer(e.Column, CType(sender.Sorting, Windows.Forms.SortOrder))

        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "ColumnClick: " & e.Column.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' LoadStatus stays -1 unless AutoLoading runs.
    ''' </summary>
    Private Sub PlaylistView_DoubleClick(sender As Object, e As EventArgs) Handles PlaylistView.DoubleClick
        Dim Path As String = ""
        Dim LoadStatus As Integer = -1
        Try
            ' Only the first selected item is loaded; its path (Tag) is passed to AutoLoading.
            If PlaylistView.Items.Count > 0 And PlaylistView.SelectedItems.Count > 0 Then
                Path = CStr(PlaylistView.SelectedItems(0).Tag)

                If Path <> "" Then
                    LoadStatus = AutoLoading(Path)

                    ' Passes the loaded item's index and AutoLoading's result on so the player
                    ' icon can be shown for that row.
                    Playlist_ShowPlayerIcon(PlaylistView.SelectedItems(0).Index, LoadStatus, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The sender must be a playlistctrl. Any other sender fails the cast, and the exception is
    ''' logged.
    ''' </summary>
    Private Sub PlaylistView_ItemDrag(sender As Object, e As ItemDragEventArgs) Handles PlaylistView.ItemDrag
        Try
            Dim objPL As playlistctrl
            objPL = CType(sender, playlistctrl)
            ' The drag allows both copy and move, and the drop target chooses between them.
            PlaylistView_DragHelper(objPL, DragDropEffects.Copy Or DragDropEffects.Move)
        Catch ex As Exception
            MainModule.LogsForm_Add(ex.Message & vbCrLf & "ItemDrag")
        End Try
    End Sub

End Class
