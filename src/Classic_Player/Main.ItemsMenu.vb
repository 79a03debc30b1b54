' Each time the playlist's context menu opens, its entries are switched on or off to match the
' current state of lbPlaylist. Two independent checks decide this: the item count controls the
' entries that act on the whole playlist, and the selection count controls those that act on
' chosen items. The flags are recomputed on every opening rather than tracked as the list changes.
Namespace Classic_Player
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before the menu is shown, so the flags reflect the list at the moment of the
    ''' right-click. Each branch sets every flag explicitly, so nothing from an earlier opening
    ''' carries over.
    ''' </summary>
    Private Sub ItemsMenu_Opening(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItemsMenu.Opening
        ' After the playlist is cleared, for example, a right-click shows Playlist and Clear
        ' Playlist greyed out.
        If lbPlaylist.Items.Count = 0 Then
            PlaylistToolStripMenuItem.Enabled = False
            ClearToolStripMenuItem.Enabled = False
        Else
            PlaylistToolStripMenuItem.Enabled = True
            ClearToolStripMenuItem.Enabled = True
        End If
        ' Entries acting on a single item need a selection. A list with items but nothing selected
        ' keeps the Playlist and Clear Playlist entries enabled while these stay off.
        If lbPlaylist.SelectedItems.Count = 0 Then
            PlayToolStripMenuItem.Enabled = False
            RemoveToolStripMenuItem.Enabled = False
            ChangeArtworkToolStripMenuItem.Enabled = False
            OpenContainingLocationToolStripMenuItem.Enabled = False
            MarkAsPlayedToolStripMenuItem.Enabled = False
            GoToBeginToolStripMenuItem.Enabled = False
            EditMetadataToolStripMenuItem.Enabled = False
            PlayItemNextToolStripMenuItem.Enabled = False
            ViewInformationToolStripMenuItem.Enabled = False
            MergeWithNextToolStripMenuItem.Enabled = False
            UndoChangesToolStripMenuItem.Enabled = False
            CopyFilePathToolStripMenuItem.Enabled = False
            MoveUpToolStripMenuItem.Enabled = False
            MoveDownToolStripMenuItem.Enabled = False
            PropertiesToolStripMenuItem.Enabled = False
            ResetPlaybackTimesToolStripMenuItem.Enabled = False
            ListTagsToolStripMenuItem.Enabled = False
            JumpToArtistToolStripMenuItem.Enabled = False
            RenameToolStripMenuItem.Enabled = False
            ShuffleFromHereToolStripMenuItem.Enabled = False
        Else
            ' A new per-item entry must be set in both branches. If it appears in only one, it
            ' keeps whatever value that branch last gave it.
            PlayToolStripMenuItem.Enabled = True
            RemoveToolStripMenuItem.Enabled = True
            ChangeArtworkToolStripMenuItem.Enabled = True
            OpenContainingLocationToolStripMenuItem.Enabled = True
            MarkAsPlayedToolStripMenuItem.Enabled = True
            GoToBeginToolStripMenuItem.Enabled = True
            EditMetadataToolStripMenuItem.Enabled = True
            PlayItemNextToolStripMenuItem.Enabled = True
            ViewInformationToolStripMenuItem.Enabled = True
            MergeWithNextToolStripMenuItem.Enabled = True
            UndoChangesToolStripMenuItem.Enabled = True
            CopyFilePathToolStripMenuItem.Enabled = True
            MoveUpToolStripMenuItem.Enabled = True
            MoveDownToolStripMenuItem.Enabled = True
            PropertiesToolStripMenuItem.Enabled = True
            ResetPlaybackTimesToolStripMenuItem.Enabled = True
            ListTagsToolStripMenuItem.Enabled = True
            JumpToArtistToolStripMenuItem.Enabled = True
            RenameToolStripMenuItem.Enabled = True
            ShuffleFromHereToolStripMenuItem.Enabled = True
        End If
    End Sub
End Class
End Namespace
