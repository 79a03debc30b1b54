''' <summary>
''' Checks how the playlist fills and empties. Files arrive from the File menu's dialog, from the
''' list menu's Audio and Video entries, or from a simulated drop. Each test compares the shown
''' names in lbPlaylist with the full paths in lbPaths, which must stay in step. Replies go through
''' Answering in the order the windows open: a quoted file list for a file dialog and a DialogResult
''' for each message box. The list menu's entries are set when ItemsMenu raises Opening, so tests
''' raise it before checking or clicking them.
''' </summary>
Public Class PlaylistTests
    Inherits FormTest

    <Fact>
    Public Sub AddFilesFromTheFileMenu()
        Dim a As String = Wav("a"), b As String = Wav("b")
        Answering(Sub() Click(f.mu_fo), Quoted(a, b))
        Assert.Equal({"a", "b"}, Playlist(f))
        Assert.Equal({a, b}, Paths(f))
        Assert.True(f.Enabled)
    End Sub

    <Fact>
    Public Sub ListMenuAddsAudioAndVideoFilesButEachNameOnlyOnce()
        Dim a As String = Wav("a"), b As String = Wav("b")
        Answering(Sub() Click(f.AudioFileToolStripMenuItem), Quoted(a, b))
        ' a is already listed, so the file dialog (seen(0)) is followed by one message box
        ' (seen(1)) naming the duplicate.
        Dim seen = Answering(Sub() Click(f.VideoFileToolStripMenuItem), Quoted(a), DialogResult.OK)
        Assert.EndsWith("The file: Already Added - a.wav, can only be added once!", seen(1))
        ' Entries added from the list menu keep their extension, unlike those from the File menu
        ' or a drop.
        Assert.Equal({"a.wav", "b.wav"}, Playlist(f))
        Assert.Equal({a, b}, Paths(f))
        ' Two more of one name: both go, and each name keeps its own file.
        seen = Answering(Sub() Click(f.AudioFileToolStripMenuItem), Quoted(b, b), DialogResult.OK, DialogResult.OK)
        ' The count is the file dialog plus one message box for each b.
        Assert.Equal(3, seen.Count)
        Assert.Equal({"a.wav", "b.wav"}, Playlist(f))
        Assert.Equal({a, b}, Paths(f))
    End Sub

    <Fact>
    Public Sub DroppedFilesJoinThePlaylist()
        Dim files() As String = Add(5, "a", "b")
        Assert.Equal({"a", "b"}, Playlist(f))
        Assert.Equal(files, Paths(f))
    End Sub

    <Fact>
    Public Sub DeleteKeyAndRemoveFileTakeOutTheSelectedEntry()
        Dim files() As String = Add(5, "a", "b", "c")
        f.lbPlaylist.SelectedIndex = 1
        Raise(f.lbPlaylist, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal({"a", "c"}, Playlist(f))
        f.lbPlaylist.SelectedIndex = 0
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        Click(f.RemoveToolStripMenuItem)
        Assert.Equal({"c"}, Playlist(f))
        Assert.Equal({files(2)}, Paths(f))
    End Sub

    <Fact>
    Public Sub DeleteOnAnEmptyListDoesNothing()
        Raise(f.lbPlaylist, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Empty(Playlist(f))
    End Sub

    <Fact>
    Public Sub ClearPlaylistEmptiesBothListsAndGreysThePlaybackControls()
        Add(5, "a", "b")
        f.lbPlaylist.SelectedIndex = 0
        ' Double-clicking starts a, so Clear runs with a track playing; its File Info box is
        ' answered OK.
        Answering(Sub() Raise(f.lbPlaylist, "OnMouseDoubleClick", Mouse()), DialogResult.OK)
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        Click(f.ClearToolStripMenuItem)
        Assert.Empty(Playlist(f))
        Assert.Empty(Paths(f))
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, f.AxWindowsMediaPlayer1.playState)
        Assert.False(f.mu_stop.Enabled Or f.mu_next.Enabled Or f.mu_play.Enabled Or f.sSeekBar.Enabled)
        Assert.Equal("No Songs Loaded", Status)
        Assert.Equal("Choose File To Play", f.lblSonginfo.Text)
    End Sub

    <Fact>
    Public Sub ShuffleKeepsEachNameWithItsOwnFile()
        Add(5, "a", "b", "c", "d", "e", "f", "g", "h")
        Click(f.mu_sh)
        ' Position by position, each shown name must match the file name of the path at the same
        ' index.
        Assert.Equal(Paths(f).Select(Function(p) Path.GetFileNameWithoutExtension(p)), Playlist(f))
        Assert.NotEqual({"a", "b", "c", "d", "e", "f", "g", "h"}, Playlist(f))
        f.lbPlaylist.SelectedIndex = 3
        Click(f.btnPlay)
        ' Playing index 3 checks that playback takes the path that the shuffle left at that index.
        Assert.Equal(Playlist(f)(3), Playing)
    End Sub

    <Fact>
    Public Sub ListMenuEntriesFollowTheListAndTheSelection()
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        Assert.False(f.PlaylistToolStripMenuItem.Enabled Or f.ClearToolStripMenuItem.Enabled Or f.RemoveToolStripMenuItem.Enabled)
        Add(5, "a", "b")
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        Assert.True(f.PlaylistToolStripMenuItem.Enabled And f.ClearToolStripMenuItem.Enabled)
        Assert.False(f.RemoveToolStripMenuItem.Enabled)
        f.lbPlaylist.SelectedIndex = 1
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        Assert.True(f.RemoveToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub PlaylistEntryShowsTheCount()
        Add(5, "a", "b")
        Raise(f.ItemsMenu, "OnOpening", New ComponentModel.CancelEventArgs())
        ' The count box is answered OK, and its caption and text come back as one entry.
        Assert.Equal({"Library: There Are 2"}, Answering(Sub() Click(f.PlaylistToolStripMenuItem), DialogResult.OK))
    End Sub
End Class
