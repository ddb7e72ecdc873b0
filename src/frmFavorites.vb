Public Class frmFavorites

    Private Sub frmFavorites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstBookmarks.Items.Clear()
        For Each s As String In My.Settings.BookmarksMenu
            lstBookmarks.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' The bookmark leaves the saved list and the owner's Bookmarks menu, whose bookmark items
    ''' carry the address as their text. Only the first of duplicate entries goes.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstBookmarks.SelectedIndex = -1 Then Exit Sub
        Dim s As String = lstBookmarks.SelectedItem
        My.Settings.BookmarksMenu.Remove(s)
        My.Settings.Save()
        Dim menu As ToolStripMenuItem = Owner.MainMenuStrip.Items("BookmarksToolStripMenuItem")
        For Each item As ToolStripItem In menu.DropDownItems
            If item.Text = s Then
                menu.DropDownItems.Remove(item)
                Exit For
            End If
        Next
        lstBookmarks.Items.RemoveAt(lstBookmarks.SelectedIndex)
    End Sub
End Class
