' Drives a playlist-based media player form built around a Windows Media Player control. Two list
' boxes hold the playlist: lbPlaylist shows file names and lbPaths holds the matching full paths.
' The play, skip and shuffle handlers keep the two indexes in step before handing lbPaths' entry
' to the player's URL. timerSeekBar copies the player's position and duration into the seek bar
' and labels, while timerPlayer is switched on by playback and off by pause and stop. Menu
' handlers set window size, topmost, mute, tray hiding and a slide-in mini position, and the tray
' and exit-confirmation choices go into My.Settings, which is saved when the form closes.
Imports System.Drawing.Text
Imports WMPLib
Imports System.IO
Imports AxWMPLib
Namespace Classic_Player
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Item count of lbPlaylist, refreshed right before each check in ShowFilePath and
    ''' btnplay_Click rather than kept current between events.
    ''' </summary>
    Dim songCount As Integer
    ''' <summary>
    ''' Set from the mu_md check box, true when it is checked.
    ''' </summary>
    Private Repeat As Boolean
    ''' <summary>
    ''' Mirrors the player's mute setting so the mute menu item knows which way to toggle; it starts
    ''' False, so the first click mutes.
    ''' </summary>
    Private Muted As Boolean
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

#Region "Menu Initializer"

    ''' <summary>
    ''' Checked means the compact view: the form drops from 482 to 268 pixels high and GroupBox1 is
    ''' hidden, while unchecked restores both. The width stays 266 either way.
    ''' </summary>
    Private Sub Minimalistic_View_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_window.CheckedChanged
        If Not mu_window.Checked Then
            Me.Size = New Size(266, 482)
            GroupBox1.Visible = True
        Else
            Me.Size = New Size(266, 268)
            GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' TopMost simply follows the menu check in both directions.
    ''' </summary>
    Private Sub mu_onTop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_onTop.CheckedChanged
        If mu_onTop.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub
#End Region

#Region "Timer"

    ''' <summary>
    ''' Each tick with media loaded sets the seek bar's range to the track duration and its value to
    ''' the current position, both in seconds. With no media the timer turns itself off and the bar
    ''' is disabled, so ticking stops until a play, skip or hover handler enables the timer again.
    ''' </summary>
    Private Sub timerSeekBar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSeekBar.Tick
        Try
            If AxWindowsMediaPlayer1.currentMedia Is Nothing Then
                timerSeekBar.Enabled = False
                sSeekBar.Enabled = False
            Else
                timerSeekBar.Enabled = True
                sSeekBar.Enabled = True
                ' Any exception raised in this block is swallowed, leaving the bar and labels as
                ' they were for this tick.
                sSeekBar.Maximum = AxWindowsMediaPlayer1.currentMedia.duration()
                sSeekBar.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
                lblSonginfo.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
                lblTimeCount.Text = AxWindowsMediaPlayer1.currentMedia.durationString
            End If
        Catch ex As Exception
            'nothing :)
        End Try
        ' Runs outside the Try so the "Stopped" text is still set when the block above threw.
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            lblSonginfo.Text = "Stopped"
        End If
    End Sub

    ''' <summary>
    ''' Stopping the tick while the bar is pressed keeps timerSeekBar_Tick from overwriting the
    ''' value the user is dragging.
    ''' </summary>
    Private Sub sSeekBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sSeekBar.MouseDown
        ' timerSeekBar is held off while the bar is pressed and re-enabled on release.
        timerSeekBar.Enabled = False
    End Sub

    ''' <summary>
    ''' Hovering alone re-enables the timer, so it resumes even after it disabled itself for lack of
    ''' media; the next tick checks currentMedia again.
    ''' </summary>
    Private Sub sSeekBar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sSeekBar.MouseEnter
        timerSeekBar.Enabled = True
    End Sub

    ''' <summary>
    ''' The bar's value is taken as seconds and written back as the player position, so releasing at
    ''' 90 seeks to 1:30.
    ''' </summary>
    Private Sub sSeekBar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sSeekBar.MouseUp
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = sSeekBar.Value
        timerSeekBar.Enabled = True
    End Sub
#End Region

#Region "Media Control"

    ''' <summary>
    ''' Moves the selection up one row and loads that file. At the first row (index 0) or with
    ''' nothing selected (-1) the test fails and nothing changes.
    ''' </summary>
    Private Sub btnprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            If lbPlaylist.SelectedIndex > 0 Then
                lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex - 1
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                ' lbPaths must stay aligned index for index with lbPlaylist, because the path
                ' played is read from lbPaths at the visible selection's index.
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                timerSeekBar.Enabled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' No upper bound is tested. At the last row the new index equals Items.Count, the ListBox
    ''' setter throws ArgumentOutOfRangeException, and the Catch leaves the current track playing.
    ''' With nothing selected, -1 + 1 selects the first row.
    ''' </summary>
    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Try
            lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex + 1
            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
            timerSeekBar.Enabled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' When confirmation is on, only a Yes answer closes the form. In both paths the tray icon is
    ''' hidden before Close is called.
    ''' </summary>
    Private Sub mu_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_Exi.Click
        If mu_confirm.Checked = True Then
            Dim result As MsgBoxResult = MsgBox("Are You Sure You Want To Exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit?")
            If result = vbYes Then
                CPNotifyIcon.Visible = False
                Me.Close()
            End If
        Else
            CPNotifyIcon.Visible = False
            Me.Close()
        End If
    End Sub

    Private Sub openFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openFileToolStripMenuItem.Click
        pvURL.Show()
    End Sub

    ''' <summary>
    ''' Double-clicking a row aligns lbPaths to it, but the message shows the sourceURL of the media
    ''' currently loaded in the player. With nothing loaded, reading currentMedia throws and the
    ''' error box is shown instead.
    ''' </summary>
    Private Sub ShowFilePath(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPlaylist.MouseDoubleClick
        songCount = lbPlaylist.Items.Count
        If songCount > 0 And lbPlaylist.SelectedIndex > -1 Then
            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            Try
                MsgBox("File Path:" & vbNewLine & AxWindowsMediaPlayer1.currentMedia.sourceURL, MsgBoxStyle.Information, "File Info")
            Catch ex As Exception
                MsgBox("Error finding path!", MsgBoxStyle.OkOnly, "")
            End Try
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        [About].ShowDialog()
    End Sub

#End Region

#Region "Player Buttons"

    ''' <summary>
    ''' Starting fast forward disables Play and Pause while the player scans.
    ''' </summary>
    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
        btnPause.Enabled = False
        btnPlay.Enabled = False
    End Sub

    Private Sub btnRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewind.Click
        AxWindowsMediaPlayer1.Ctlcontrols.fastReverse()
    End Sub

    Private Sub Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' e.newState carries the WMPPlayState value as an integer. Each known value from 0 to 12 is
    ''' shown by its enum name in the status bar, and anything else is printed with its number.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        Select Case e.newState
            Case 0
                ToolStripStatusLabel2.Text = "Undefined"
            Case 1
                ToolStripStatusLabel2.Text = "Stopped"
            Case 2
                ToolStripStatusLabel2.Text = "Paused"
            Case 3
                ToolStripStatusLabel2.Text = "Playing"
                ' A stop from the menu holds auto-advance off until something plays again.
                timerPlayer.Enabled = True
            Case 4
                ToolStripStatusLabel2.Text = "ScanForward"
            Case 5
                ToolStripStatusLabel2.Text = "ScanReverse"
            Case 6
                ToolStripStatusLabel2.Text = "Buffering"
            Case 7
                ToolStripStatusLabel2.Text = "Waiting"
            Case 8
                ToolStripStatusLabel2.Text = "MediaEnded"
            Case 9
                ToolStripStatusLabel2.Text = "Transition"
            Case 10
                ToolStripStatusLabel2.Text = "Ready"
            Case 11
                ToolStripStatusLabel2.Text = "Reconnecting"
            Case 12
                ToolStripStatusLabel2.Text = "Last"
            Case Else
                ToolStripStatusLabel2.Text = "Unknown Value:" + e.newState.ToString()

        End Select
    End Sub

    ''' <summary>
    ''' Pause, Stop and timerPlayer are enabled up front, even when the list is empty or nothing is
    ''' selected and no track starts.
    ''' </summary>
    Private Sub btnplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        btnPause.Enabled = True
        timerPlayer.Enabled = True
        btnStop.Enabled = True
        songCount = lbPlaylist.Items.Count
        If songCount > 0 And lbPlaylist.SelectedIndex > -1 Then
            ' When paused, play() resumes from the current position. Any other state
            ' reassigns URL, which loads the selected track from its start.
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                btnNext.Enabled = True
                btnPause.Enabled = True
            Else
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                btnNext.Enabled = True
                timerSeekBar.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pausing turns timerPlayer off and re-enables Play, Pause and Forward, undoing what the
    ''' fast-forward handlers disabled.
    ''' </summary>
    Private Sub btnpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
        btnNext.Enabled = True
        timerPlayer.Enabled = False
        btnPause.Enabled = True
        btnPlay.Enabled = True
        btnForward.Enabled = True
    End Sub

    ''' <summary>
    ''' Stop disables Pause and Next but leaves Play enabled. The stopped state is not paused, so
    ''' btnplay_Click reloads the selected track from its start.
    ''' </summary>
    Private Sub btnstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        timerPlayer.Enabled = False
        btnPause.Enabled = False
        btnNext.Enabled = False
    End Sub

#End Region

#Region "Next/Back Timers"
    ''' <summary>
    ''' Same steps as btnnext_Click, reached from the menu, so at the last row the out-of-range
    ''' index is caught and nothing changes.
    ''' </summary>
    Private Sub mu_skipForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_skipForward.Click
        Try
            lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex + 1
            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
            timerSeekBar.Enabled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as btnprev_Click: index 0 or -1 leaves the selection and track alone.
    ''' </summary>
    Private Sub mu_skipBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_skipBack.Click
        Try
            If lbPlaylist.SelectedIndex > 0 Then
                lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex - 1
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                timerSeekBar.Enabled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub StatsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatsToolStripMenuItem.Click
        Statistics.ShowDialog()
    End Sub

#End Region

#Region "FF/RW/Asynch Timers"

    ''' <summary>
    ''' Pressing the button fast-forwards at mouse-down and also disables Forward itself.
    ''' btnpause_Click is the only handler shown that enables Forward again.
    ''' </summary>
    Private Sub btnForward_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.MouseDown
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
        btnPause.Enabled = False
        btnPlay.Enabled = False
        btnForward.Enabled = False
    End Sub

    Private Sub btnRewind_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewind.MouseDown
        AxWindowsMediaPlayer1.Ctlcontrols.fastReverse()
    End Sub

#End Region

#Region "Volume Controls"
    ''' <summary>
    ''' Muted decides the direction. Muting also disables both volume buttons and the bar so the
    ''' level can't be changed while silent, and unmuting restores them.
    ''' </summary>
    Private Sub MuteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuteToolStripMenuItem.Click
        If Not Muted Then
            AxWindowsMediaPlayer1.settings.mute = True
            MuteToolStripMenuItem.Checked = True
            VolDown.Enabled = False
            VolUp.Enabled = False
            volumeBar.Enabled = False
            Muted = True
        Else
            AxWindowsMediaPlayer1.settings.mute = False
            MuteToolStripMenuItem.Checked = False
            VolDown.Enabled = True
            VolUp.Enabled = True
            volumeBar.Enabled = True
            Muted = False
        End If

    End Sub

    Private Sub MciCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mciSendString("", 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Volume rises in steps of 10 from the bar's current value, so 50 becomes 60. The bar is then
    ''' reloaded from the player's own volume, and the label shows it with a percent sign.
    ''' </summary>
    Private Sub VolUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolUp.Click
        AxWindowsMediaPlayer1.settings.volume = volumeBar.Value + 10
        volumeBar.Value = AxWindowsMediaPlayer1.settings.volume
        lblVolume.Text = volumeBar.Value & "%"
    End Sub

    ''' <summary>
    ''' Mirror of VolUp_Click, lowering the volume by 10, so 50 becomes 40, then reloading the bar
    ''' and label from the player.
    ''' </summary>
    Private Sub VolDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolDown.Click
        AxWindowsMediaPlayer1.settings.volume = volumeBar.Value - 10
        volumeBar.Value = AxWindowsMediaPlayer1.settings.volume
        lblVolume.Text = volumeBar.Value & "%"
    End Sub

#End Region

#Region "Adding Music To the List"
    ''' <summary>
    ''' Both lists grow by one at the same index. For example, C:\Music\Song.mp3 shows as Song and
    ''' keeps its full path in lbPaths, which is the pairing every play and skip handler relies on.
    ''' </summary>
    Private Sub AddMusicToListBox(ByVal fname As String)
        lbPlaylist.Items.Add(Path.GetFileNameWithoutExtension(fname))
        lbPaths.Items.Add(fname)
    End Sub

    ''' <summary>
    ''' The dialog opens in the user's Music folder and filters to mp3, wav, wma and mid files.
    ''' Cancelling or an empty first name adds nothing.
    ''' </summary>
    Private Sub mu_fo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_fo.Click
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        OpenFileDialog1.Filter = "MP3s,WAVs,WMAs and MIDIs|*.mp3;*.wav;*.wma;*.mid"
        If (OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            If Not String.IsNullOrEmpty(OpenFileDialog1.FileNames(0)) Then

                ' The form is disabled while adding, and DoEvents after each file lets the window
                ' repaint without accepting clicks that could change the lists mid-load.
                Me.Enabled = False
                lbPlaylist.SuspendLayout()
                ' UBound gives the last index, so three chosen files give 2 and the loop runs for
                ' 0, 1 and 2.
                Dim _lastindcount% = UBound(OpenFileDialog1.FileNames)
                Dim cnt%
                Application.DoEvents()
                For cnt = 0 To _lastindcount
                    AddMusicToListBox(OpenFileDialog1.FileNames(cnt))
                    Application.DoEvents()
                Next cnt
                lbPlaylist.ResumeLayout()
                Me.Enabled = True
            End If
        End If
    End Sub

#End Region

#Region "Shuffling"

    ''' <summary>
    ''' Copies the items, clears the list, then repeatedly picks a random remaining index and moves
    ''' that item over, so every item appears once in the new order. With A, B, C, a first pick of 1
    ''' moves B, leaving A, C for the next pick.
    ''' </summary>
    Private Sub Shuffle(ByVal lb As ListBox)
        Dim r As New Random
        ' BeginUpdate and EndUpdate hold off repainting while the list is emptied and refilled.
        lb.BeginUpdate()
        Dim lbitems As System.Collections.ArrayList
        lbitems = New System.Collections.ArrayList(lb.Items)
        ' The paths are dealt in the same order, so each name keeps its own file.
        Dim paths As New System.Collections.ArrayList(lbPaths.Items)
        lb.Items.Clear()
        lbPaths.Items.Clear()
        Dim nindex As Integer
        Do While lbitems.Count > 0
            ' Random.Next's upper bound is exclusive, so nindex always lands on an item still in
            ' both lists.
            nindex = r.Next(0, lbitems.Count)

            lb.Items.Add(lbitems(nindex))
            lbitems.RemoveAt(nindex)
            lbPaths.Items.Add(paths(nindex))
            paths.RemoveAt(nindex)
        Loop
        lb.EndUpdate()
    End Sub

    ''' <summary>
    ''' Any exception during the shuffle is discarded, leaving the lists in whatever state the
    ''' shuffle reached.
    ''' </summary>
    Private Sub mu_sh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_sh.Click
        Try
            Call Shuffle(lbPlaylist)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Misc. Functions"

    ''' <summary>
    ''' Reports only the item count of lbPlaylist, giving a message such as "There Are 12".
    ''' </summary>
    Private Sub PlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlaylistToolStripMenuItem.Click
        MsgBox("There Are " & lbPlaylist.Items.Count, MsgBoxStyle.Information, "Library")

    End Sub

    ''' <summary>
    ''' Checked sets Repeat and marks mu_tr; unchecked clears Repeat and marks mu_rep.
    ''' </summary>
    Private Sub mu_md_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_md.CheckedChanged
        ' mu_tr and mu_rep are kept opposite, so exactly one is checked.
        If mu_md.Checked Then
            Repeat = True
            mu_rep.Checked = False
            mu_tr.Checked = True
        Else
            Repeat = False
            mu_tr.Checked = False
            mu_rep.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until Search closes. Disposing the default instance afterwards means the
    ''' next use of Search builds a fresh form.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Search.ShowDialog()
        Search.Dispose()
    End Sub

    ''' <summary>
    ''' Checking swaps the visible playlist for pictureBox. lbPlaylist keeps its items and selection
    ''' while hidden, so play and skip still work.
    ''' </summary>
    Private Sub mu_pvd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_pvd.CheckedChanged
        If mu_pvd.Checked = True Then
            lbPlaylist.Visible = False
            pictureBox.Visible = True
        Else
            lbPlaylist.Visible = True
            pictureBox.Visible = False
        End If
    End Sub

#End Region

#Region "Click to minimize, click to restore"
    ''' <summary>
    ''' Shares mu_mini.CheckedChanged with mu_mini_CheckedChanged. It hides the form into the tray
    ''' only if the box becomes checked while the window is already minimized.
    ''' </summary>
    Private Sub HideWhenMinimized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_mini.CheckedChanged
        If mu_mini.Checked = True Then
            If WindowState = FormWindowState.Minimized Then
                Me.Hide()
                CPNotifyIcon.Visible = True
                CPNotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                CPNotifyIcon.BalloonTipTitle = "I am a Classic Music Player"
                CPNotifyIcon.BalloonTipText = "We'll stay here when minimized"
                CPNotifyIcon.ShowBalloonTip(1)
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Restores only from the minimized state: it shows the form, hides the tray icon, then sets
    ''' the window back to Normal.
    ''' </summary>
    Private Sub CPNotifyIcon_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CPNotifyIcon.MouseClick
        If WindowState = FormWindowState.Minimized Then
            Me.Show()
            CPNotifyIcon.Visible = False
            WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Writes the tray option to My.Settings.mini, which Main_FormClosing saves.
    ''' </summary>
    Private Sub mu_mini_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_mini.CheckedChanged
        My.Settings.mini = mu_mini.Checked
    End Sub

    ''' <summary>
    ''' Persists the mini and confirm values that the menu handlers wrote into My.Settings.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        My.Settings.Save()
    End Sub

    Private Sub mu_confirm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_confirm.CheckedChanged
        My.Settings.confirm = mu_confirm.Checked
    End Sub

    ''' <summary>
    ''' For example, C:\Player\bin\Debug becomes C:\Player\, so the file opened is
    ''' C:\Player\README.html. Any failure, including a missing file, shows the error box.
    ''' </summary>
    Private Sub ReadMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMeToolStripMenuItem.Click
        Try
            Dim readmeDir As String
            ' Replace ignores case, so "bin\Debug" is taken out too. A startup path without that
            ' text is used unchanged.
            readmeDir = Replace(Application.StartupPath, "bin\debug", "", Compare:=CompareMethod.Text)
            Process.Start(readmeDir + "README.html")
        Catch ex As Exception
            MsgBox("Error Loading ReadMe! If you see this message all day, reboot your computer!", MsgBoxStyle.Exclamation, "Can't Find File!")
        End Try
    End Sub
#End Region

#Region "Notify Icon Stuff"
    ''' <summary>
    ''' The tooltip is refreshed whenever the pointer moves over the tray icon, and any error leaves
    ''' the previous text in place.
    ''' </summary>
    Private Sub CPNotifyIcon_MouseMove(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CPNotifyIcon.MouseMove
        Try
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                CPNotifyIcon.Text = "Now Playing:" & vbNewLine & AxWindowsMediaPlayer1.currentMedia.name
            Else
                CPNotifyIcon.Text = "Stopped"
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Mini Player Animator"
    ''' <summary>
    ''' MiniMode's Text acts as a two-state flag. On "True" the form slides left one pixel per step,
    ''' starting past the right edge, until its right side meets the working area's edge, and it
    ''' sits flush with the bottom. For example, with a working area 1920 pixels wide and a form 266
    ''' pixels wide, the loop runs 266 times and stops at x = 1654. On "False" the form jumps back
    ''' to (500, 250), and any other text does nothing.
    ''' </summary>
    Private Sub mu_mini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_mini.Click
        If MiniMode.Text = "True" Then
            'Align it correctly
            Dim i As Integer = Screen.PrimaryScreen.WorkingArea.Width
            Dim windowTop As Integer = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
            Do Until i = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
                i = i - 1
                Me.Location = New Point(i, windowTop)
            Loop
            MiniMode.Text = "False"
        ElseIf MiniMode.Text = "False" Then
            Me.Location = New Point(500, 250)
            MiniMode.Text = "True"
        End If
    End Sub
#End Region

End Class
End Namespace
