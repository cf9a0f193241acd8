' Manages the playlist list view on the main form: it starts drag operations from the selection,
' deletes rows on the Delete key, marks the rows loaded in deck A or B, switches between detail
' and list views and chooses which columns are shown. Column choices are kept in the settings as a
' comma-separated string of 1-based menu positions, and PlaylistViewColumn_Set both reads that
' string at start-up and rewrites it after each change. Each handler catches its own errors and
' sends them to LogsForm_Add with a label naming the handler.
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Timers
Imports System.Management
Imports AudioSoundRecorderF4
Imports AudioSoundEditorF4
Imports AudioDjStudioF4

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorting is switched off before the selected rows are read, so the index stored in
    ''' PlayListDragFileIndex is the item's position in unsorted order.
    ''' </summary>
    Public Sub PlaylistView_DragHelper(ByVal glist As playlistctrl, Optional ByVal allowedEffect As DragDropEffects = DragDropEffects.Copy Or DragDropEffects.Move)
        Try
            If (glist.Sorting <> SortOrder.None) Then
                glist.Sorting = SortOrder.None
            End If

            ' fss collects each selected item's Tag, but only its count is used below, to choose
            ' between a single-item and a multi-item drag.
            Dim fss As ArrayList = New ArrayList()
            For Each item As ListViewItem In glist.SelectedItems
                fss.Add(item.Tag)
            Next

            ' Reset to -1 before each drag; with an empty selection, reading SelectedItems.Item(0)
            ' raises an error that ends up in the log.
            PlayListDragFileIndex = -1
            With glist
                If fss.Count = 1 Then

                    PlayListDragFileIndex = .SelectedItems.Item(0).Index

                    ' A single row is dragged as the ListViewItem itself, and its selection is
                    ' cleared once DoDragDrop returns.
                    .DoDragDrop(.SelectedItems.Item(0), allowedEffect)
                    .SelectedItems.Clear()
                Else

                    ' Several rows are dragged as the whole SelectedItems collection, the stored
                    ' index is the first selected row's, and the selection is kept.
                    PlayListDragFileIndex = .SelectedItems.Item(0).Index

                    'multi selected items for drag
                    .DoDragDrop(.SelectedItems, allowedEffect)

                End If
                .Refresh()
            End With

        Catch ex As Exception
            LogsForm_Add(ex.StackTrace & "Fix_Playlist_DragHelper_Error")
        End Try
    End Sub

    Private Sub PlaylistView_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles PlaylistView.ItemSelectionChanged
        PlayListView_ShowTotalItems()
    End Sub

    Private Sub PlaylistView_KeyDown(sender As Object, e As KeyEventArgs) Handles PlaylistView.KeyDown
        Try

            Select Case e.KeyCode

                Case Keys.Delete
                    PlayListView_Remove(-1)

            End Select

        Catch ex As Exception
            LogsForm_Add(ex.StackTrace & "PlaylistView_KeyDown_Error")
        End Try
    End Sub

    Private Sub Playlist_ShowPlayerIcon(ByVal Index As Integer, ByVal nPlayerIndex As Integer, Optional ByVal JustClearPlayersIcon As Boolean = False)
        Try

            ' ImageIndex 2 marks deck A and 3 marks deck B; any other nPlayerIndex keeps tag 2
            ' with an empty label.
            Dim nPlayerTag As Integer = 2 'Player Type tag

            Dim PlayerIconTag As String = "" 'Player Type tag icon

            Dim sTempText As String = ""

            Select Case nPlayerIndex

                Case 0

                    nPlayerTag = 2

                    PlayerIconTag = My.Resources.GlobalString.FrmMain_Playlist_ShowPlayerIcon_DeckA

                Case 1

                    nPlayerTag = 3
                    PlayerIconTag = My.Resources.GlobalString.Sampler_DeckB

            End Select

            ' First pass: each row that already shows this deck's image gets back its format
            ' image, looked up by lower-cased file extension in Dictionary_Input_Format, and its
            ' column 17 label is cleared. For example, a row with image 2 whose extension maps to
            ' FORMAT_2 gets image 1. A row whose extension maps to neither format keeps the deck
            ' image and only loses its label.
            For nPlayerNo = 0 To PlaylistView.Items().Count() - 1

                If PlaylistView.Items().Item(nPlayerNo).ImageIndex = nPlayerTag Then

                    sTempText = ""
                    MainModule.Dictionary_Input_Format.TryGetValue(Replace(Path.GetExtension(CStr(PlaylistView.Items().Item(nPlayerNo).Tag)).ToLower(), "EXT_SEPARATOR", ""), sTempText)

                    If sTempText = "FORMAT_1" Then

                        PlaylistView.Items().Item(nPlayerNo).ImageIndex = 0

                    ElseIf sTempText = "FORMAT_2" Then

                        PlaylistView.Items().Item(nPlayerNo).ImageIndex = 1

                    End If

                    'set empty for reset everytime load
                    PlaylistView.Items().Item(nPlayerNo).SubItems(17).Text = ""

                End If

            Next

            ' With JustClearPlayersIcon set, or with Index -1, only the clearing pass runs and no
            ' row is marked.
            If Not JustClearPlayersIcon Then

                If Index <> -1 Then

                    PlaylistView.Items().Item(Index).ImageIndex = nPlayerTag

                    'showing player tag icon
                    PlaylistView.Items().Item(Index).SubItems(17).Text = PlayerIconTag

                    PlaylistView.Items().Item(Index).EnsureVisible()

                End If

            End If

        Catch ex As Exception
            LogsForm_Add(ex.StackTrace & "Playlist_ShowPlayerIcon_Error")
        End Try
    End Sub

    Private Sub Button_ViewColumn_Playlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_ViewColumn_Playlist.MouseDown, Button_ViewList_Playlist.MouseDown
        Try

            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                ' Both view buttons share this handler, and sender.Tag decides which menu opens,
                ' placed just below the button's lower-left corner.
                Dim rowype As Object = sender.Tag
                If rowype Like "VIEW_COLUMN" Then

                    PlaylistContextMenu_Column.Show(Button_ViewColumn_Playlist, New Point(0, Button_ViewColumn_Playlist.Size.Height))

                ElseIf rowype = "VIEW_LIST" Then

                    PlaylistContextMenu_View.Show(Button_ViewList_Playlist, New Point(0, Button_ViewList_Playlist.Size.Height))

                End If
            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & "Button_ViewColumn_Playlist_MouseDown_Error")
        End Try
    End Sub


    Private Sub PlaylistTypeView_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' Every view entry is unchecked first, so sender, which is also one of them, always
            ' ends up checked after the toggle.
            Dim menu_size As Integer = PlaylistContextMenu_View.Items.Count - 1
            Dim menuIdx As Integer = 0
            While menuIdx <= menu_size

                CType(PlaylistContextMenu_View.Items.Item(menuIdx), ToolStripMenuItem).Checked = False
                menuIdx += 1

            End While

            sender.Checked = Not sender.Checked
            ' The first menu entry selects Details view, and any other entry selects List view.
            PlaylistView.View = If(PlaylistContextMenu_View.Items.IndexOf(sender) = 0, View.Details, View.List)

        Catch ex As Exception
            LogsForm_Add(ex.StackTrace & "PlaylistTypeView_Click_Error")
        End Try
    End Sub


    Private Sub PlaylistColumnView_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

            ' The toggle is made first, and then an empty argument tells PlaylistViewColumn_Set to
            ' read the current check marks rather than a stored string.
            sender.Checked = Not sender.Checked

            PlaylistViewColumn_Set("")

        Catch ex As Exception
            LogsForm_Add(ex.StackTrace & "PlaylistColumnView_Click_Error")
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry i controls list column i+1, while column 0 is never hidden and takes up the
    ''' remaining width.
    ''' </summary>
    Private Sub PlaylistViewColumn_Set(Optional ByVal ColumnNum As String = "")
        Try

            Dim ColumnView As String = Nothing
            Dim width As Integer = 0
            Dim ListColumn As String()

            If ColumnNum = "" Then

                ' The leading "0" is a placeholder, which is why the loop reading a stored string
                ' starts at element 1.
                ColumnView = "0"

            Else

                ' start up for get column num used stored in the settings
                ListColumn = ColumnNum.Split(","c)

                For MenuIdx = 0 To PlaylistContextMenu_Column.Items.Count - 1
                    CType(PlaylistContextMenu_Column.Items.Item(MenuIdx), ToolStripMenuItem).Checked = False
                Next

                ' Each stored number n checks menu entry n-1, so "0,2,5" checks entries 1 and 4.
                For ColumnIdx = 1 To ListColumn.Count - 1
                    CType(PlaylistContextMenu_Column.Items.Item(CInt(CDbl(ListColumn(ColumnIdx)) - 1)), ToolStripMenuItem).Checked = True
                Next

            End If

            ' Checked columns get 100 pixels and unchecked ones get 0, and the string is rebuilt
            ' in menu order. With entries 1 and 4 checked, this gives "0,2,5".
            For MenuIdx = 0 To PlaylistContextMenu_Column.Items.Count - 1

                If CType(PlaylistContextMenu_Column.Items.Item(MenuIdx), ToolStripMenuItem).Checked Then

                    ColumnView = ColumnView & "," & (MenuIdx + 1).ToString()
                    PlaylistView.Columns(MenuIdx + 1).Width = 100

                Else

                    PlaylistView.Columns(MenuIdx + 1).Width = 0

                End If

            Next

            My.Settings.Playlist_ViewColumnNo = ColumnView

            For ColumnIdx = 1 To PlaylistView.Columns.Count - 1
                width = width + PlaylistView.Columns(ColumnIdx).Width
            Next

            ' Column 0 gets the view width minus the other columns and a 30-pixel margin, but
            ' never less than 250. For example, an 800-wide view with two shown columns gives
            ' 800-200-30=570.
            If width >= PlaylistView.Width Then

                PlaylistView.Columns(0).Width = 250

            Else

                PlaylistView.Columns(0).Width = PlaylistView.Width - width - 30

                If PlaylistView.Columns(0).Width < 250 Then
                    PlaylistView.Columns(0).Width = 250
                End If

            End If

        Catch ex As Exception
            LogsForm_Add(ex.Message & "PlaylistViewColumn_Set_Error")
        End Try
    End Sub

End Class
