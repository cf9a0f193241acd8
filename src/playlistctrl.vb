''' <summary>
''' The playlist: a ListView drawn by itself, rows alternating ColorRowA (even) and ColorRowB
''' (odd); selected rows use the system highlight.
''' </summary>
Public Class playlistctrl
    Inherits ListView

    ''' <summary>
    ''' Background of even-indexed rows; ColorRowB covers the odd ones.
    ''' </summary>
    Public Property ColorRowA As Color = Color.FromArgb(255, 38, 38, 38)
    Public Property ColorRowB As Color = Color.FromArgb(255, 48, 48, 48)

    Public Sub New()
        ' With OwnerDraw set, headers, rows and cells are painted by the overrides below. Double
        ' buffering avoids flicker during repaints.
        OwnerDraw = True
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnDrawColumnHeader(ByVal e As DrawListViewColumnHeaderEventArgs)
        e.DrawDefault = True
        MyBase.OnDrawColumnHeader(e)
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawListViewItemEventArgs)
        ' In Details view the cells are drawn one by one in OnDrawSubItem.
        If View <> View.Details Then DrawCell(e.Graphics, e.Item, e.Bounds, e.Item.Text, True)
        ' The base call raises DrawItem for outside handlers. DrawDefault stays false, so nothing
        ' is drawn over the custom cells.
        MyBase.OnDrawItem(e)
    End Sub

    Protected Overrides Sub OnDrawSubItem(ByVal e As DrawListViewSubItemEventArgs)
        ' Only the first column gets the row's image.
        If e.SubItem IsNot Nothing Then DrawCell(e.Graphics, e.Item, e.Bounds, e.SubItem.Text, e.ColumnIndex = 0)
        MyBase.OnDrawSubItem(e)
    End Sub

    Private Sub DrawCell(ByVal g As Graphics, ByVal item As ListViewItem, ByVal bounds As Rectangle, ByVal text As String, ByVal withImage As Boolean)
        ' A selected row uses the highlight colour. Otherwise index parity picks the colour: row 0
        ' uses ColorRowA and row 1 uses ColorRowB.
        Dim back As Color = If(item.Selected, SystemColors.Highlight, If(item.Index Mod 2 = 0, ColorRowA, ColorRowB))
        Using b As New SolidBrush(back)
            g.FillRectangle(b, bounds)
        End Using
        Dim textBounds As Rectangle = bounds
        ' The image is drawn only when a small image list exists and the item's index points
        ' inside it. Otherwise the text fills the whole cell.
        If withImage AndAlso SmallImageList IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < SmallImageList.Images.Count Then
            g.DrawImage(SmallImageList.Images(item.ImageIndex), bounds.Left + 1, bounds.Top + (bounds.Height - SmallImageList.ImageSize.Height) \ 2, SmallImageList.ImageSize.Width, SmallImageList.ImageSize.Height)
            ' With 16-pixel images the text starts 18 pixels in, and its width never goes below 0.
            textBounds = New Rectangle(bounds.Left + SmallImageList.ImageSize.Width + 2, bounds.Top, Math.Max(0, bounds.Width - SmallImageList.ImageSize.Width - 2), bounds.Height)
        End If
        ' NoPrefix shows ampersands literally, and EndEllipsis cuts long titles short.
        TextRenderer.DrawText(g, text, Font, textBounds, If(item.Selected, SystemColors.HighlightText, item.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
    End Sub

End Class
