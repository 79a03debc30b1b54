Imports System.Drawing.Text
Imports WMPLib
Imports System.IO
Imports AxWMPLib
Namespace Classic_Player
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Dim songSelect As Integer
    Private Repeat As Boolean
    Private ListBox2 As ListBox
    Private Muted As Boolean

#Region "Menu Initializer"

    Private Sub Minimalistic_View_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A height of 482 shows the playlist panel and 268 hides it. The width is 266 in both.
        If MinimalisticToolStripMenuItem.Checked Then
            Me.Size = New Size(266, 482)
            PlaylistPanel.Visible = True
        Else
            Me.Size = New Size(266, 268)
            PlaylistPanel.Visible = False
        End If
    End Sub

    Private Sub AlwaysOnTopToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If AlwaysOnTopToolStripMenuItem.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub
#End Region

#Region "Timer"

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If AxWindowsMediaPlayer1.currentMedia Is Nothing Then
                Timer1.Enabled = False
                ProgBar.Enabled = False
            Else
                Timer1.Enabled = True
                ProgBar.Enabled = True
                ProgBar.Maximum = AxWindowsMediaPlayer1.currentMedia.duration()
                ' Maximum is set before Value because a ProgressBar throws when Value goes past
                ' Maximum. Both are in whole seconds, so a 215.4 s track gives Maximum 215.
                ProgBar.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
                txtcurtime.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
                txtmaxtime.Text = AxWindowsMediaPlayer1.currentMedia.durationString
            End If
        Catch ex As Exception
            'nothing :)
        End Try
        ' Runs outside the Try so the "Stopped" text is still set when the block above threw.
        ' State 1 is Stopped, as in the PlayStateChange mapping.
        If AxWindowsMediaPlayer1.playState = 1 Then
            txtcurtime.Text = "Stopped"
        End If
    End Sub

    Private Sub ProgBar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Timer1 is held off while the bar is pressed and re-enabled on release.
        Timer1.Enabled = False
    End Sub

    Private Sub ProgBar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Enabled = True
    End Sub

    Private Sub ProgBar_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The bar value is in seconds, the same unit as currentPosition, so it can seek directly.
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = ProgBar.Value
        Timer1.Enabled = True
    End Sub
#End Region

#Region "Media Control"

    Private Sub btnprev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ListBox1.SelectedIndex > 0 Then
                ListBox1.SelectedIndex = ListBox1.SelectedIndex - 1
                Dim Index% = ListBox1.SelectedIndex
                ListBox2.SelectedIndex = Index%
                ' ListBox2 must stay aligned index for index with ListBox1, because the path
                ' played is read from ListBox2 at the visible selection's index.
                AxWindowsMediaPlayer1.URL = ListBox2.SelectedItem
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' On the last item, index + 1 is past the end and the setter throws. The catch leaves
            ' the current track playing.
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Dim Index% = ListBox1.SelectedIndex
            ListBox2.SelectedIndex = Index%
            AxWindowsMediaPlayer1.URL = ListBox2.SelectedItem
            Timer1.Enabled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ConfirmOnExitToolStripMenuItem.Checked = True Then
            Dim result As MsgBoxResult = MsgBox("Are You Sure You Want To Exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit?")
            If result = vbYes Then
                ' The tray icon is hidden before Close so it does not stay in the notification
                ' area after exit.
                NotifyIcon1.Visible = False
                Me.Close()
            End If
        Else
            NotifyIcon1.Visible = False
            Me.Close()
        End If
    End Sub

    Private Sub ReadMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pvURL.Show()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        songSelect = ListBox1.Items.Count
        If songSelect > 0 And ListBox1.SelectedIndex > -1 Then
            Dim Index% = ListBox1.SelectedIndex
            ListBox2.SelectedIndex = Index%
            Try
                ' Shows the path of the player's current media. When nothing is loaded,
                ' currentMedia is Nothing and the catch shows the error box.
                MsgBox("File Path:" & vbNewLine & AxWindowsMediaPlayer1.currentMedia.sourceURL, MsgBoxStyle.Information, "File Info")
            Catch ex As Exception
                MsgBox("Error finding path!", MsgBoxStyle.OkOnly, "")
            End Try
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        [About].ShowDialog()
    End Sub

#End Region

#Region "Player Buttons"

    Private Sub BtnFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
        ' Play and pause stay disabled while scanning. btnpause_Click enables them again.
        btnPause.Enabled = False
        btnPlay.Enabled = False
    End Sub

    Private Sub btnRW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.fastReverse()
    End Sub

    Private Sub Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent)
        ' The cases follow the Windows Media Player playState numbering. Values past 12 show the
        ' raw number.
        Select Case e.newState
            Case 0
                lblStatus.Text = "Undefined"
            Case 1
                lblStatus.Text = "Stopped"
            Case 2
                lblStatus.Text = "Paused"
            Case 3
                lblStatus.Text = "Playing"
            Case 4
                lblStatus.Text = "ScanForward"
            Case 5
                lblStatus.Text = "ScanReverse"
            Case 6
                lblStatus.Text = "Buffering"
            Case 7
                lblStatus.Text = "Waiting"
            Case 8
                lblStatus.Text = "MediaEnded"
            Case 9
                lblStatus.Text = "Transition"
            Case 10
                lblStatus.Text = "Ready"
            Case 11
                lblStatus.Text = "Reconnecting"
            Case 12
                lblStatus.Text = "Last"
            Case Else
                lblStatus.Text = "Unknown Value:" + e.newState.ToString()

        End Select
    End Sub

    Private Sub btnplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnPauseSong.Enabled = True
        ChangeSongTimer.Enabled = True
        btnStop.Enabled = True
        songSelect = ListBox1.Items.Count
        ' Needs a non-empty list and a selection. Otherwise only the button states change.
        If songSelect > 0 And ListBox1.SelectedIndex > -1 Then
            ' State 2 is Paused, so play() resumes from the current position. Any other state
            ' reassigns URL, which loads the selected track from its start.
            If AxWindowsMediaPlayer1.playState = 2 Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                btnPlaySong.Enabled = True
                btnPause.Enabled = True
            Else
                Dim Index% = ListBox1.SelectedIndex
                ListBox2.SelectedIndex = Index%
                AxWindowsMediaPlayer1.URL = ListBox2.SelectedItem
                btnPlaySong.Enabled = True
                Timer1.Enabled = True
            End If
        End If
    End Sub

    Private Sub btnpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
        btnPlaySong.Enabled = True
        ChangeSongTimer.Enabled = False
        btnPause.Enabled = True
        btnPlay.Enabled = True
        btnFF.Enabled = True
    End Sub

    Private Sub btnstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ChangeSongTimer.Enabled = False
        btnPause.Enabled = False
        btnPauseSong.Enabled = False
        btnPlaySong.Enabled = False
    End Sub

#End Region

#Region "Next/Back Timers"
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Same step as btnnext. Past the last item the setter throws and the catch ends the
            ' tick with nothing changed.
            ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
            Dim Index% = ListBox1.SelectedIndex
            ListBox2.SelectedIndex = Index%
            AxWindowsMediaPlayer1.URL = ListBox2.SelectedItem
            Timer1.Enabled = True
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The > 0 guard keeps the first item from stepping to index -1.
            If ListBox1.SelectedIndex > 0 Then
                ListBox1.SelectedIndex = ListBox1.SelectedIndex - 1
                Dim Index% = ListBox1.SelectedIndex
                ListBox2.SelectedIndex = Index%
                AxWindowsMediaPlayer1.URL = ListBox2.SelectedItem
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub StatsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Statistics.ShowDialog()
    End Sub

#End Region

#Region "FF/RW/Asynch Timers"

    Private Sub btnFF_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.fastForward()
        btnPause.Enabled = False
        btnPlay.Enabled = False
        btnFF.Enabled = False
    End Sub

    Private Sub btnRW_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.fastReverse()
    End Sub

#End Region

#Region "Volume Controls"
    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Muted is the only toggle state. The volume controls stay disabled for as long as it is
        ' True.
        If Not Muted Then
            AxWindowsMediaPlayer1.settings.mute = True
            MuteToolStripMenuItem3.Checked = True
            VolDown.Enabled = False
            VolUp.Enabled = False
            TrackVolume.Enabled = False
            Muted = True
        Else
            AxWindowsMediaPlayer1.settings.mute = False
            MuteToolStripMenuItem3.Checked = False
            VolDown.Enabled = True
            VolUp.Enabled = True
            TrackVolume.Enabled = True
            Muted = False
        End If

    End Sub

    Private Sub MciCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mciSendString("", 0, 0, 0)
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The volume is read back from the player instead of reusing the computed value, so the
        ' slider always shows what the player holds.
        AxWindowsMediaPlayer1.settings.volume = TrackVolume.Value + 10
        TrackVolume.Value = AxWindowsMediaPlayer1.settings.volume
        ToolStripStatusLabel3.Text = TrackVolume.Value & "%"
    End Sub

    Private Sub btndown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.settings.volume = TrackVolume.Value - 10
        TrackVolume.Value = AxWindowsMediaPlayer1.settings.volume
        ToolStripStatusLabel3.Text = TrackVolume.Value & "%"
    End Sub

#End Region

#Region "Adding Music To the List"
    Private Sub AddMusicToListBox(ByVal fname As String)
    End Sub

    Private Sub AddFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        OpenFileDialog1.Filter = "MP3s,WAVs,WMAs and MIDIs|*.mp3;*.wav;*.wma;*.mid"
        If (OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            If Not String.IsNullOrEmpty(OpenFileDialog1.FileNames(0)) Then

                ' DoEvents below pumps messages during the loop. Disabling the form keeps clicks
                ' from re-entering handlers until every file is added.
                Me.Enabled = False
                ListBox1.SuspendLayout()
                ' UBound gives the last index, not the count, so the For loop is inclusive. Three
                ' files run cnt 0 to 2.
                Dim _lastindcount% = UBound(OpenFileDialog1.FileNames)
                Dim cnt%
                Application.DoEvents()
                For cnt = 0 To _lastindcount
                    AddMusicToListBox(OpenFileDialog1.FileNames(cnt))
                    Application.DoEvents()
                Next cnt
                ListBox1.ResumeLayout()
                Me.Enabled = True
            End If
        End If
    End Sub

#End Region

#Region "Shuffling"

    Private Sub Shuffle(ByVal lb As ListBox)
        Dim r As New Random
        ' BeginUpdate/EndUpdate hold off redrawing while the list is cleared and refilled.
        lb.BeginUpdate()
        Dim lbitems As System.Collections.ArrayList
        lbitems = New System.Collections.ArrayList(lb.Items)
        lb.Items.Clear()
        Dim nindex As Integer
        Do While lbitems.Count > 0
            ' Random.Next excludes its upper bound, so nindex is always a valid index. With 3
            ' items the picks come from 3, then 2, then 1, so each item is re-added exactly once.
            ' An empty list skips the loop.
            nindex = r.Next(0, lbitems.Count)

            lb.Items.Add(lbitems(nindex))
            lbitems.RemoveAt(nindex)
        Loop
        lb.EndUpdate()
    End Sub

    Private Sub ShuffleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call Shuffle(ListBox1)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Misc. Functions"

    Private Sub btnaxe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("There Are " & ListBox1.Items.Count, MsgBoxStyle.Information, "Library")

    End Sub

    Private Sub RepeatToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ToolStripMenuItem3 and ToolStripMenuItem4 are kept opposite, so exactly one is checked.
        If ToolStripMenuItem1.Checked Then
            Repeat = True
            ToolStripMenuItem4.Checked = False
            ToolStripMenuItem3.Checked = True
        Else
            Repeat = False
            ToolStripMenuItem3.Checked = False
            ToolStripMenuItem4.Checked = True
        End If
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Search.ShowDialog()
    End Sub

    Private Sub ListViewToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exactly one of the list and list views is visible at a time.
        If ToolStripMenuItem6.Checked = True Then
            ListBox1.Visible = False
            ListView1.Visible = True
        Else
            ListBox1.Visible = True
            ListView1.Visible = False
        End If
    End Sub

#End Region

#Region "Click to minimize, click to restore"
    Private Sub IconClickToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IconClickToolStripMenuItem.Checked = True Then
            ' Acts only if the form is already minimized when the option is checked.
            If WindowState = FormWindowState.Minimized Then
                Me.Hide()
                NotifyIcon1.Visible = True
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "I am a Classic Music Player"
                NotifyIcon1.BalloonTipText = "We'll stay here when minimized"
                NotifyIcon1.ShowBalloonTip(1)
            End If
        Else
        End If
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If WindowState = FormWindowState.Minimized Then
            ' The form is shown before WindowState is reset, because the minimized check above
            ' depends on that state.
            Me.Show()
            NotifyIcon1.Visible = False
            WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub MiniModeToolStripMenuItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.mini = IconClickToolStripMenuItem.Checked
    End Sub

    Private Sub Main_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Save()
    End Sub

    Private Sub ConfirmOnExitToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.confirm = ConfirmOnExitToolStripMenuItem.Checked
    End Sub

    Private Sub ReadMeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim readmeDir As String
            ' Replace is case-sensitive. A startup path without that exact text is used unchanged.
            readmeDir = Application.StartupPath.Replace("bin\debug", "")
            Process.Start(readmeDir + "README.html")
        Catch ex As Exception
            MsgBox("Error Loading ReadMe! If you see this message all day, reboot your computer!", MsgBoxStyle.Exclamation, "Can't Find File!")
        End Try
    End Sub
#End Region

#Region "Notify Icon Stuff"
    Private Sub NotifyIcon1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If AxWindowsMediaPlayer1.playState = 3 Then
                ' NotifyIcon.Text is limited to 63 characters in .NET Framework, and longer text
                ' throws. A long track name ends in the empty catch and keeps the old tooltip.
                NotifyIcon1.Text = "Now Playing:" & vbNewLine & AxWindowsMediaPlayer1.currentMedia.name
            Else
                NotifyIcon1.Text = "Stopped"
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Mini Player Animator"
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' MiniMode.Text holds the state as the string "True" or "False". Any other text makes this
        ' do nothing.
        If MiniMode.Text = "True" Then
            'Align it correctly
            Dim i As Integer = Screen.PrimaryScreen.WorkingArea.Width
            ' Top position that puts the window's bottom on the working area's bottom.
            Dim porch As Integer = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
            ' Slides the window left one pixel per step from the right edge until its right side
            ' meets the working area's edge. With a 1920 px wide area and a 266 px form that is
            ' 266 steps.
            Do Until i = Screen.PrimaryScreen.WorkingArea.Width - Me.Width
                i = i - 1
                Me.Location = New Point(i, porch)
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
