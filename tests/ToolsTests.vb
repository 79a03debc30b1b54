''' <summary>
''' Drives the File and Tools menu items through their dialogs: open-file, About, Statistics, Search
''' and ReadMe. Most dialogs are handled by giving Answering the click that opens them plus a
''' handler that reads and closes the dialog, and its returned texts are compared with expected
''' messages. The open-file test works on the pvURL default instance directly and clears it
''' afterward.
''' </summary>
Public Class ToolsTests
    Inherits FormTest

    <Fact>
    Public Sub OpenFilePlaysTheAddressAndEnablesThePlaybackMenu()
        Dim a As String = Wav("a")
        Add(5, "b")
        Click(f.openFileToolStripMenuItem)
        Dim dialog As pvURL = Global.My.MyProject.Forms.pvURL
        Try
            Assert.True(dialog.Visible)
            ' Button1 is expected to follow TextBox1: disabled while empty, enabled once it holds
            ' text, and disabled again when it is cleared.
            Assert.False(dialog.Button1.Enabled)
            dialog.TextBox1.Text = a
            Assert.True(dialog.Button1.Enabled)
            dialog.TextBox1.Text = ""
            Assert.False(dialog.Button1.Enabled)
            dialog.TextBox1.Text = a
            Click(dialog.Button1)
            Assert.False(dialog.Visible)
        Finally
            ' Assigning Nothing to a My.Forms default instance disposes it, so a later test gets a
            ' new dialog, and Finally does this even when an assertion above fails.
            Global.My.MyProject.Forms.pvURL = Nothing
        End Try
        Assert.Equal("Playing", Status)
        Assert.Equal(a, f.AxWindowsMediaPlayer1.currentMedia.sourceURL)
        Assert.True(f.mu_pause.Enabled And f.mu_stop.Enabled)
        ' Playback > Play, now offered, plays the selection.
        f.lbPlaylist.SelectedIndex = 0
        Click(f.mu_play)
        Assert.Equal("b", Playing)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim shown As String = Nothing
        Answering(Sub() Click(f.AboutToolStripMenuItem),
                  New Action(Of Form)(Sub(d)
                                          shown = CType(d, About).lblName.Text
                                          CType(d, About).btnOK.PerformClick()
                                      End Sub))
        Assert.Equal("Classic Player v1.5", shown)
    End Sub

    <Fact>
    Public Sub StatisticsShowsTrackCountAndCurrentTrack()
        Add(5, "a", "b")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Dim shown As String = Nothing
        Answering(Sub() Click(f.StatsToolStripMenuItem),
                  New Action(Of Form)(Sub(d)
                                          Dim stats As Statistics = d
                                          shown = stats.lblTracks.Text & "|" & stats.lblCurrent.Text
                                          stats.btnOK.PerformClick()
                                      End Sub))
        ' The 5 passed to Add reappears as 00:05 beside the selected first entry a, and the count
        ' 2 matches the two names added.
        Assert.Equal("Tracks in playlist: 2|Current track: a (00:05)", shown)
    End Sub

    <Fact>
    Public Sub SearchSelectsTheFirstMatchOrSaysNoneWasFound()
        Add(5, "alpha", "beta", "gamma")
        Dim hint As String = Nothing
        Dim search As Search = Nothing
        Dim seen = Answering(Sub() Click(f.SearchToolStripMenuItem),
                             New Action(Of Form)(Sub(d)
                                                     search = d
                                                     hint = search.txtSearch.Text
                                                     search.txtSearch.Text = "zzz"
                                                     search.btnFind.PerformClick()
                                                     ' Neither alpha nor beta contains mm, so the
                                                     ' expected index 2 (gamma) shows that matching
                                                     ' ignores case and selects the first entry holding
                                                     ' the text.
                                                     search.txtSearch.Text = "MM"
                                                     search.btnFind.PerformClick()
                                                 End Sub), DialogResult.OK)
        Assert.Equal("Search the playlist...", hint)
        Assert.Equal("Search: No playlist entry contains ""zzz"".", seen(1))
        Assert.Equal(2, f.lbPlaylist.SelectedIndex)
        ' Closed, the dialog is disposed (so that it leaves no message box owned by it behind), and
        ' opens again as a new one.
        Assert.True(search.IsDisposed)
        ' Reopening must build a new Search, so the placeholder hint is back although the last
        ' dialog ended holding MM.
        Answering(Sub() Click(f.SearchToolStripMenuItem),
                  New Action(Of Form)(Sub(d)
                                          hint = CType(d, Search).txtSearch.Text
                                          d.Close()
                                      End Sub))
        Assert.Equal("Search the playlist...", hint)
    End Sub

    <Fact>
    Public Sub ReadMeSaysWhenItCannotLoadTheFile()
        ' Only DialogResult.OK is passed here, with no handler, and exactly one message text is
        ' expected.
        Dim seen = Answering(Sub() Click(f.ReadMeToolStripMenuItem), DialogResult.OK)
        Assert.Equal({"Can't Find File!: Error Loading ReadMe! If you see this message all day, reboot your computer!"}, seen)
    End Sub
End Class
