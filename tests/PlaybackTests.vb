''' <summary>
''' Drives playback through the main form, with the stub player behind it. Each test drops silent
''' WAV files on the playlist, selects an entry and clicks enabled controls, then checks the status
''' label, the stub's media name and its clock. A track ends when the stub's 100 ms end timer sees
''' the clock pass the WAV's length and fires MediaEnded and then Stopped. For that reason,
''' end-of-track tests use 0.3-second files and WaitUntil rather than fixed waits. Positions are
''' read through Ctlcontrols, whose clock runs at rate 1 only while playing, so the resume and seek
''' ranges stay narrow.
''' </summary>
Public Class PlaybackTests
    Inherits FormTest

    <Fact>
    Public Sub PlayingAWavShowsPlayingInTheStatusBar()
        Add(5, "a")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Assert.Equal("Playing", Status)
        Assert.Equal("a", Playing)
    End Sub

    <Fact>
    Public Sub EachPlayControlPlaysTheSelectedTrack()
        Dim files() As String = Add(5, "a", "b", "c")
        f.lbPlaylist.SelectedIndex = 1
        Click(f.mu_pb)
        Assert.Equal("b", Playing)
        f.lbPlaylist.SelectedIndex = 2
        Raise(f.lbPlaylist, "OnMouseClick", Mouse())
        Assert.Equal("c", Playing)
        f.lbPlaylist.SelectedIndex = 0
        ' Exactly one File Info message box must open for this pair of events; it is answered OK,
        ' and seen records its caption and text.
        Dim seen = Answering(Sub()
                                 Raise(f.lbPlaylist, "OnMouseClick", Mouse())
                                 Raise(f.lbPlaylist, "OnMouseDoubleClick", Mouse())
                             End Sub, DialogResult.OK)
        ' Answering reports a message box as "caption: text", so the expected string joins the
        ' caption, the label and the path.
        Assert.Equal({"File Info: File Path:" & vbNewLine & files(0)}, seen)
        Assert.Equal("a", Playing)
        Assert.Equal("Playing", Status)
        ' Stop from the menu holds: the next entry does not start.
        Click(f.mu_stop)
        ' This gives queued UI events time to run; a 5-second file cannot reach its end, so any
        ' change of track here would come from the form.
        Pump(500)
        Assert.Equal("Stopped", Status)
        Assert.Equal("a", Playing)
    End Sub

    <Fact>
    Public Sub PlayResumesAPausedTrackWhereItStopped()
        Add(5, "a")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        ' After 600 ms at rate 1 the stub clock reads about 0.6 s, so a restart from 0 would fall
        ' outside the range checked below.
        Pump(600)
        Click(f.btnPause)
        Assert.Equal("Paused", Status)
        Dim position As Double = f.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
        ' While paused, the stub's rate is 0 and its clock is reset, so these 300 ms must not move
        ' the position.
        Pump(300)
        Click(f.btnPlay)
        Assert.Equal("Playing", Status)
        ' The 0.2 s margin covers the time at rate 1 between Play and this read.
        Assert.InRange(f.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, position, position + 0.2)
    End Sub

    <Fact>
    Public Sub PlayWithNothingSelectedDoesNothing()
        Add(5, "a")
        f.lbPlaylist.SelectedIndex = -1
        Click(f.btnPlay)
        Assert.Null(f.AxWindowsMediaPlayer1.currentMedia)
        Assert.Equal("Idle", Status)
    End Sub

    <Fact>
    Public Sub PauseAndStopByButtonAndMenu()
        ' One-second files do not end during the clicks, yet a ends soon enough for the final
        ' WaitUntil to see b start within its 3 s limit.
        Add(1, "a", "b")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Click(f.btnPause)
        Assert.Equal("Paused", Status)
        Click(f.btnStop)
        Assert.Equal("Stopped", Status)
        Click(f.btnPlay)
        Click(f.btnPause)
        ' Playback Button resumes the paused track and so offers Pause in the menu.
        Click(f.mu_pb)
        Assert.Equal("Playing", Status)
        Click(f.mu_pause)
        Assert.Equal("Paused", Status)
        Click(f.mu_play)
        Assert.Equal("Playing", Status)
        Answering(Sub() Raise(f.lbPlaylist, "OnMouseDoubleClick", Mouse()), DialogResult.OK)
        Click(f.mu_stop)
        Assert.Equal("Stopped", Status)
        ' Click would fail its enabled check on a greyed Play, so the restart below goes through
        ' the list.
        Assert.False(f.btnPlay.Enabled)
        ' Playing again from the list goes on to the next track at the end.
        Raise(f.lbPlaylist, "OnMouseClick", Mouse())
        Assert.True(WaitUntil(Function() Playing = "b"))
    End Sub

    <Fact>
    Public Sub NextAndPreviousByButtonAndMenu()
        Add(5, "a", "b", "c")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Click(f.btnNext)
        Assert.Equal("b", Playing)
        Click(f.btnPrevious)
        Assert.Equal("a", Playing)
        Click(f.mu_skipForward)
        Assert.Equal("b", Playing)
        Click(f.mu_skipBack)
        Assert.Equal("a", Playing)
        ' Playback Button starts the selected entry a again before the menu's Next and Previous
        ' are tried.
        Click(f.mu_pb)
        Click(f.mu_next)
        Assert.Equal("b", Playing)
        Click(f.mu_prev)
        Assert.Equal("a", Playing)
        ' Previous also moves the list selection back to the first entry.
        Assert.Equal(0, f.lbPlaylist.SelectedIndex)
    End Sub

    <Fact>
    Public Sub NextOnTheLastEntryKeepsTheTrack()
        Add(5, "a", "b")
        f.lbPlaylist.SelectedIndex = 1
        Click(f.btnPlay)
        ' b is the last entry, so Next must leave the track, the selection and the Playing status
        ' unchanged.
        Click(f.btnNext)
        Assert.Equal("b", Playing)
        Assert.Equal(1, f.lbPlaylist.SelectedIndex)
        Assert.Equal("Playing", Status)
    End Sub

    <Fact>
    Public Sub FastForwardAndRewindButtons()
        Add(5, "a")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Click(f.btnPause)
        ' Scanning starts from a paused track, and the stub uses rate 5 forward and -5 in reverse.
        ' The status label shows the state name without its wmpps prefix.
        Click(f.btnForward)
        Assert.Equal("ScanForward", Status)
        Assert.False(f.btnPlay.Enabled)
        Assert.False(f.btnPause.Enabled)
        Click(f.btnRewind)
        Assert.Equal("ScanReverse", Status)
    End Sub

    <Fact>
    Public Sub AtTheEndOfATrackNoStreamPlaysTheNextAndStopsAfterTheLast()
        ' A 0.3-second file ends within about 0.4 s, because the end timer checks every 100 ms, so
        ' both tracks finish well inside WaitUntil's 3 s.
        Add(0.3, "a", "b")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Assert.True(WaitUntil(Function() Playing = "b"))
        Assert.Equal(1, f.lbPlaylist.SelectedIndex)
        Assert.True(WaitUntil(Function() Status = "Stopped"))
        ' The extra 500 ms checks that nothing starts again after the last track.
        Pump(500)
        Assert.Equal("Stopped", Status)
        Assert.Equal("b", Playing)
    End Sub

    <Fact>
    Public Sub RepeatTrackPlaysTheSameTrackAgain()
        Add(0.3, "a", "b")
        Dim states As New List(Of Integer)
        AddHandler f.AxWindowsMediaPlayer1.PlayStateChange, Sub(s, e) states.Add(e.newState)
        f.rbTrack.Checked = True
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        Assert.True(WaitUntil(Function() states.Count >= 7))
        ' The states come from the stub: 3 on start, then 8 and 1 from the end timer's two
        ' SetState calls, then 3 when the form starts the same track again. Seven entries cover
        ' two full loops.
        Assert.Equal({3, 8, 1, 3, 8, 1, 3}, states.Take(7))
        Assert.Equal("a", Playing)
        Assert.Equal(0, f.lbPlaylist.SelectedIndex)
    End Sub

    <Fact>
    Public Sub RepeatPlaylistGoesBackToTheFirstAfterTheLast()
        Add(0.3, "a", "b")
        f.rbPlaylist.Checked = True
        f.lbPlaylist.SelectedIndex = 1
        Click(f.btnPlay)
        ' Playing starts on the last entry b, so a move to index 0 can only come from the
        ' repeat-playlist handling.
        Assert.True(WaitUntil(Function() f.lbPlaylist.SelectedIndex = 0))
        Assert.Equal("a", Playing)
        Assert.Equal("Playing", Status)
    End Sub

    <Fact>
    Public Sub SeekBarAndTimeLabelsFollowTheTrackAndDroppingTheBarSeeks()
        Add(3, "a")
        f.lbPlaylist.SelectedIndex = 0
        Click(f.btnPlay)
        ' TimeString floors the seconds, so any position from 1.0 s to 1.99 s shows 00:01.
        Assert.True(WaitUntil(Function() f.lblSonginfo.Text = "00:01"))
        Assert.True(f.sSeekBar.Enabled)
        ' The header gives 24000 data bytes over a byte rate of 8000, so the duration is 3 s, the
        ' Maximum is 3 and the label shows 00:03.
        Assert.Equal(3, f.sSeekBar.Maximum)
        Assert.InRange(f.sSeekBar.Value, 1, 2)
        Assert.Equal("00:03", f.lblTimeCount.Text)
        Raise(f.sSeekBar, "OnMouseDown", Mouse())
        f.sSeekBar.Value = 2
        Raise(f.sSeekBar, "OnMouseUp", Mouse())
        ' Seeking restarts the stub clock from 2, so the range allows 0.2 s of play before the
        ' read.
        Assert.InRange(f.AxWindowsMediaPlayer1.Ctlcontrols.currentPosition, 2, 2.2)
    End Sub

    <Fact>
    Public Sub VolumeBarButtonsAndMute()
        f.volumeBar.Value = 40
        Assert.Equal(40, f.AxWindowsMediaPlayer1.settings.volume)
        Assert.Equal("40%", f.lblVolume.Text)
        ' With steps of 10 or more, seven clicks from 40 would pass 100; the checks below expect
        ' the bar and the label to stop at 100.
        For i As Integer = 1 To 7
            Click(f.VolUp)
        Next
        Assert.Equal(100, f.volumeBar.Value)
        Assert.Equal("100%", f.lblVolume.Text)
        f.volumeBar.Value = 5
        ' A single step down from 5 must land on 0, not below, and that 0 must reach the player's
        ' volume.
        Click(f.VolDown)
        Assert.Equal(0, f.AxWindowsMediaPlayer1.settings.volume)
        Assert.Equal("0%", f.lblVolume.Text)
        Click(f.MuteToolStripMenuItem)
        Assert.True(f.AxWindowsMediaPlayer1.settings.mute)
        ' Muting greys all three volume controls, so Click would fail on any of them.
        Assert.False(f.VolUp.Enabled Or f.VolDown.Enabled Or f.volumeBar.Enabled)
        Click(f.MuteToolStripMenuItem)
        Assert.False(f.AxWindowsMediaPlayer1.settings.mute)
        Assert.True(f.VolUp.Enabled And f.VolDown.Enabled And f.volumeBar.Enabled)
    End Sub
End Class
