''' <summary>
''' Toggles window options and checks each effect on and then off: the height together with
''' GroupBox1, the list versus the picture box, TopMost, the mu_tr and mu_rep check pair, corner
''' placement with its saved setting, and hiding to the tray icon with its hover text.
''' </summary>
Public Class WindowTests
    Inherits FormTest

    <Fact>
    Public Sub PlaylistWindowAndPlaylistView()
        Click(f.mu_window)
        ' The width stays 266; only the height changes, 482 with GroupBox1 shown and 268 without
        ' it.
        Assert.Equal(New Drawing.Size(266, 482), f.Size)
        Assert.True(f.GroupBox1.Visible)
        Click(f.mu_window)
        Assert.Equal(New Drawing.Size(266, 268), f.Size)
        Assert.False(f.GroupBox1.Visible)
        Click(f.mu_pvd)
        Assert.False(f.lbPlaylist.Visible)
        Assert.True(f.pictureBox.Visible)
        Click(f.mu_pvd)
        Assert.True(f.lbPlaylist.Visible)
        Assert.False(f.pictureBox.Visible)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopAndLoopMode()
        Click(f.mu_onTop)
        Assert.True(f.TopMost)
        ' Each mu_md click flips which of mu_tr and mu_rep is checked.
        Click(f.mu_md)
        Assert.True(f.mu_tr.Checked)
        Assert.False(f.mu_rep.Checked)
        Click(f.mu_md)
        Assert.False(f.mu_tr.Checked)
        Assert.True(f.mu_rep.Checked)
        Click(f.mu_onTop)
        Assert.False(f.TopMost)
    End Sub

    <Fact>
    Public Sub MiniWindowSlidesIntoTheCornerAndBackAndKeepsTheSetting()
        Dim area As Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The starting state is recorded so the test holds either way, expecting the first click
        ' to invert the saved mini setting and the second to restore it.
        Dim mini As Boolean = f.mu_mini.Checked
        Click(f.mu_mini)
        Assert.Equal(New Drawing.Point(area.Width - f.Width, area.Height - f.Height), f.Location)
        Assert.Equal(Not mini, Global.My.MySettings.Default.mini)
        Click(f.mu_mini)
        ' Unchecking moves the window to a fixed 500,250, not back to where it was before the
        ' first click.
        Assert.Equal(New Drawing.Point(500, 250), f.Location)
        Assert.Equal(mini, Global.My.MySettings.Default.mini)
    End Sub

    <Fact>
    Public Sub MiniOptionWhileMinimizedHidesToTheTrayAndAClickOnTheIconRestores()
        f.mu_mini.Checked = False
        f.WindowState = FormWindowState.Minimized
        ' The minimize is awaited before mu_mini is checked, since the hide-to-tray path is
        ' expected only while minimized.
        Assert.True(WaitUntil(Function() f.WindowState = FormWindowState.Minimized))
        f.mu_mini.Checked = True
        Assert.False(f.Visible)
        Assert.True(f.CPNotifyIcon.Visible)
        Assert.Equal("I am a Classic Music Player", f.CPNotifyIcon.BalloonTipTitle)
        Raise(f.CPNotifyIcon, "OnMouseClick", Mouse())
        Assert.True(f.Visible)
        Assert.True(WaitUntil(Function() f.WindowState = FormWindowState.Normal))
        Assert.False(f.CPNotifyIcon.Visible)
    End Sub

    <Fact>
    Public Sub HoveringOverTheTrayIconShowsWhatIsPlaying()
        Add(5, "a")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Raise(f.CPNotifyIcon, "OnMouseMove", Mouse())
        ' The tray text is refreshed on mouse move, so the move is raised again after Stop to see
        ' it change to Stopped.
        Assert.Equal("Now Playing:" & vbNewLine & "a", f.CPNotifyIcon.Text)
        Click(f.btnStop)
        Raise(f.CPNotifyIcon, "OnMouseMove", Mouse())
        Assert.Equal("Stopped", f.CPNotifyIcon.Text)
    End Sub
End Class
