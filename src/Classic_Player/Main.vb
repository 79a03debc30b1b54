Imports System.IO
Namespace Classic_Player
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Dim Dlength As Integer
    Dim Game_Started As Boolean
    Dim fi As FileInfo
    Private Files() As String
    Private SafeFile() As String
    Private ListBox1 As System.Windows.Forms.ListBox
    Private Sub ListBox_DragDrop(ByVal sender As System.Object, _
ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Both arrays hold the same full paths from the drop; the display name is derived from
            ' the path below.
            Files = e.Data.GetData(DataFormats.FileDrop)
            SafeFile = e.Data.GetData(DataFormats.FileDrop)
            For i As Integer = 0 To Files.Length - 1
                fi = New FileInfo(SafeFile(i))
                ' Drops the last four characters to hide a dot plus a three-letter extension, e.g.
                ' "song.mp3" becomes "song".
                Dim checkh As String = fi.Name.Remove(fi.Name.Length - 4, 4)
                ListBox2.Items.Add(checkh)
            Next
            ' Paths are added after the names and in the same order, so index i names the same
            ' file in both lists.
            For j As Integer = 0 To Files.Length - 1
                ListBox1.Items.Add(Files(j))
            Next
        End If
    End Sub

    Private Sub del_s(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            olaToolStripMenuItem.Enabled = True
            DELETEToolStripMenuItem.Enabled = True
            StopToolStripMenuItem.Enabled = True

            dlength = ListBox2.Items.Count
            If dlength > 0 And ListBox2.SelectedIndex > -1 Then
                ' A paused track is resumed where it stopped rather than reloaded from the start.
                If WMP.playState = WMPLib.WMPPlayState.wmppsPaused Then
                    WMP.Ctlcontrols.play()
                    stp.Enabled = True
                    pausePlayerToolStripMenuItem.Enabled = True
                Else
                    Try
                        Dim b As Integer = ListBox2.SelectedIndex
                        ' Copying the index into ListBox1 makes SelectedItem the full path the
                        ' player needs.
                        ListBox1.SelectedIndex = b
                        WMP.URL = ListBox1.SelectedItem
                        Label1.Text = "Now Playing: " + (WMP.currentMedia.name)
                        stp.Enabled = True
                        PlaySong.Enabled = False
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub List2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        dlength = ListBox2.Items.Count
        If e.KeyCode = Keys.Delete And dlength > 0 And ListBox2.SelectedIndex > -1 Then

            Dim g As Integer = ListBox2.SelectedIndex
            ListBox1.SelectedIndex = g
            ' ListBox2 (display names) and ListBox1 (full paths) are parallel lists, so every
            ' removal must hit the same index in both or later selections will load the wrong
            ' file.
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
            ' ListBox1.SelectedIndex was set from ListBox2 before the removal above, so this
            ' removes the matching path.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
    End Sub
    Private Sub ListBox_DragEnter(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DragEventArgs)

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Dim delqitem As MsgBoxResult
        If ShowDialogs5ToolStripMenuItem.Checked Then
            delqitem = MsgBox("Are you sure you want to close Classic Player?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Close?")
            ' 6 and 7 are the Yes and No values of MsgBoxResult. End stops the process at once
            ' without further form events.
            If delqitem = 6 Then
                Label1.Visible = False
                End
            ElseIf delqitem = 7 Then
                ' Cancelling keeps the form open when the user answers No.
                e.Cancel = True
            Else
            End If
        Else
            Label1.Visible = False
            End
        End If
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HideWindowToolStripMenuItem.Checked = My.Settings.mini
        ' This setting decides whether closing asks for confirmation.
        ShowDialogs5ToolStripMenuItem.Checked = My.Settings.confirm
        ' The player always starts at full volume, whatever the volume bar shows.
        WMP.settings.volume = 100
        Game_Started = True
        stp.Enabled = True

        SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dlength = ListBox2.Items.Count
        ' Auto-advance runs only when neither repeat nor loop is checked and the list has at least
        ' two entries.
        If Game_Started = True And SkipBackwardsToolStripMenuItem.Checked = False And Shuffle.Checked = False And dlength > 1 Then
            Game_Started = True
            Try
                If WMP.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    ' On the last entry this index is out of range and throws; the empty Catch
                    ' leaves playback stopped at the end of the list.
                    ListBox2.SelectedIndex = ListBox2.SelectedIndex + 1
                    Dim b As Integer = ListBox2.SelectedIndex
                    ListBox1.SelectedIndex = b
                    WMP.URL = ListBox1.SelectedItem
                End If
            Catch DontCare As Exception
            End Try
        End If
        ' Repeat mode: when the track stops, the same path is reloaded so it plays again. Clearing
        ' Game_Started keeps the last block from also advancing in this tick.
        If SkipBackwardsToolStripMenuItem.Checked = True And dlength > 0 Then
            Game_Started = False
            Try
                If WMP.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    ListBox2.SelectedIndex = ListBox2.SelectedIndex
                    Dim c As Integer = ListBox2.SelectedIndex
                    ListBox1.SelectedIndex = c
                    ListBox1.SelectedIndex = ListBox1.SelectedIndex
                    WMP.URL = ListBox1.SelectedItem
                Else
                    Game_Started = True
                End If
            Catch DontCare As Exception
            End Try
        End If
        If Shuffle.Checked = True And dlength > 0 Then
            Game_Started = True
            ' Turns the count into the last index, e.g. 5 entries give 4, so the check below
            ' detects the end of the list.
            dlength = dlength - 1
            Try
                ' Loop mode: only stopping on the last entry wraps back to the first.
                If WMP.playState = WMPLib.WMPPlayState.wmppsStopped And ListBox2.SelectedIndex = dlength Then
                    ListBox2.SelectedIndex = 0
                    Dim a As Integer = ListBox2.SelectedIndex
                    ListBox1.SelectedIndex = a
                    WMP.URL = ListBox1.SelectedItem
                Else
                    Game_Started = True
                End If
            Catch DontCare As Exception
            End Try
        End If
        ' Runs after the mode blocks in the same tick and sees the dlength they may have changed.
        If Game_Started = True And dlength > 0 Then
            Try
                If WMP.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    ListBox2.SelectedIndex = ListBox2.SelectedIndex + 1
                    Dim d As Integer = ListBox2.SelectedIndex
                    ListBox1.SelectedIndex = d
                    WMP.URL = ListBox1.SelectedItem
                End If
            Catch DontCare As Exception
            End Try
        End If
    End Sub
    Private Sub PlaySong_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        olaToolStripMenuItem.Enabled = True
        DELETEToolStripMenuItem.Enabled = True
        dlength = ListBox2.Items.Count
        If dlength > 0 And ListBox2.SelectedIndex > -1 Then
            If WMP.playState = WMPLib.WMPPlayState.wmppsPaused Then
                WMP.Ctlcontrols.play()
                stp.Enabled = True
                pausePlayerToolStripMenuItem.Enabled = True
            Else
                Dim a As Integer = ListBox2.SelectedIndex
                ListBox1.SelectedIndex = a
                WMP.URL = ListBox1.SelectedItem
                stp.Enabled = True
                PlaySong.Enabled = False
            End If
        End If
    End Sub
    Private Sub stop_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.Ctlcontrols.stop()
        stp.Enabled = False
        DELETEToolStripMenuItem.Enabled = False
    End Sub
    Private Sub del_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dlength = ListBox2.Items.Count
        If dlength > 0 And ListBox2.SelectedIndex > -1 Then
            Dim b As Integer = ListBox2.SelectedIndex
            ListBox1.SelectedIndex = b
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
            DELETEToolStripMenuItem.Enabled = False

        End If
    End Sub
    Private Sub delall_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dlength = ListBox2.Items.Count
        If dlength > 0 Then
            ' Both lists are cleared together so no orphaned path or name is left behind.
            ListBox2.Items.Clear()
            ListBox1.Items.Clear()
            ' Playback stops before the controls are disabled, so no track keeps playing with its
            ' controls greyed out.
            WMP.Ctlcontrols.stop()
            PlaySong.Enabled = False
            StopToolStripMenuItem.Enabled = False
            DELETEToolStripMenuItem.Enabled = False
            VViideosToolStripMenuItem.Enabled = False
            NextPlaylistToolStripMenuItem.Enabled = False
            PreviousPlaylistToolStripMenuItem.Enabled = False
            HelpToolStripMenuItem.Enabled = False
            ResumeToolStripMenuItem.Enabled = False
            olaToolStripMenuItem.Enabled = False
            ProgressBar1.Value = 0
            ProgressBar1.Enabled = False
            ShuffleToolStripMenuItem.Enabled = False
            SkipBackwardsToolStripMenuItem1.Enabled = False
            ShowDialogs5ToolStripMenuItem1.Enabled = False
            HideWindowToolStripMenuItem1.Enabled = False
            ViideosToolStripMenuItem.Enabled = False
            CloseToolStripMenuItem1.Enabled = False
            InformationExtractorToolStripMenuItem.Enabled = False
            AudioToolStripMenuItem.Enabled = False
            RepeatToolStripMenuItem.Enabled = False
            FastPlayToolStripMenuItem.Enabled = False
            ReverseToolStripMenuItem.Enabled = False
            FullscreenToolStripMenuItem.Enabled = False
            SlowPlayToolStripMenuItem.Enabled = False
            NormalSpeedToolStripMenuItem.Enabled = False
            ExitFullscreenToolStripMenuItem.Enabled = False
            Label2.Text = "---- /----"
            Label3.Text = "Choose File To Play"
            ToolStripStatusLabel2.Text = "No Songs Loaded"
        End If
    End Sub
    Private Sub add_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The FileOk handler adds the chosen files before ShowDialog returns, so the duplicate
        ' pass below sees them.
        OpenFileDialog1.ShowDialog()
        Try
            ' Compares display names pairwise and keeps the first occurrence, removing each later
            ' match.
            For s = 0 To ListBox2.Items.Count - 1
                Dim ckch As String = ListBox2.Items(s)
                Try
                    For r = s + 1 To ListBox2.Items.Count - 1
                        If ListBox2.Items(r) = ckch Then
                            Dim chktitle As String = "Already Added - " & ListBox2.Items(r)
                            ListBox2.Items.Remove(ListBox2.Items(r))
                            MsgBox("The file: " & chktitle & ", can only be added once!", MsgBoxStyle.Exclamation)
                        End If
                    Next
                Catch oops As Exception
                End Try
            Next
        Catch doh As Exception
        End Try
    End Sub
    Private Sub opensfd(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            ' SafeFileNames are names without folders and FileNames are full paths, both in the
            ' same order, so the two lists stay aligned.
            ListBox2.Items.AddRange(OpenFileDialog1.SafeFileNames)
            ListBox1.Items.AddRange(OpenFileDialog1.filenames)
            ' With nothing selected (-1) this selects the first entry; an out-of-range index
            ' throws and is ignored.
            ListBox2.SelectedIndex += 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub stp_click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        olaToolStripMenuItem.Enabled = True
        DELETEToolStripMenuItem.Enabled = True
        dlength = ListBox2.Items.Count
        If dlength > 0 And ListBox2.SelectedIndex > -1 Then
            If WMP.playState = WMPLib.WMPPlayState.wmppsPaused Then
                WMP.Ctlcontrols.play()
                stp.Enabled = True
                pausePlayerToolStripMenuItem.Enabled = True
            Else
                Dim a As Integer = ListBox2.SelectedIndex
                ListBox1.SelectedIndex = a
                WMP.URL = ListBox1.SelectedItem
                stp.Enabled = True
                PlaySong.Enabled = False
            End If
        End If
    End Sub
    Private Sub pausebtn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.Ctlcontrols.pause()
    End Sub
    Private Sub stopbtn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.Ctlcontrols.stop()
        stp.Enabled = False
    End Sub
    Private Sub Forwardbutton(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Past the last entry this throws, and the Catch leaves the current track and
            ' selection unchanged.
            ListBox2.SelectedIndex += 1
            Dim a As Integer = ListBox2.SelectedIndex
            ListBox1.SelectedIndex = a
            WMP.URL = ListBox1.SelectedItem
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Backbutton(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The guard keeps the index from going below the first entry.
            If ListBox2.SelectedIndex > 0 Then
                ListBox2.SelectedIndex -= 1
                Dim a As Integer = ListBox2.SelectedIndex
                ListBox1.SelectedIndex = a
                WMP.URL = ListBox1.SelectedItem
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ListBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The clicked name's index selects the matching path in ListBox1, and that file is loaded
        ' at once.
        ListBox2.SelectedItem = ListBox2_selections.SelectedItem
        Dim a As Integer = ListBox2.SelectedIndex
        ListBox1.SelectedIndex = a
        WMP.URL = ListBox1.SelectedItem
    End Sub
    ''' <summary>
    ''' The volume bar value is passed straight through as the player volume and shown as a
    ''' percentage.
    ''' </summary>
    Private Sub volumechanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.settings.volume() = VolumeBar.Value
        Label4.Text = VolumeBar.Value & "%"
    End Sub
    Private Sub changemedia(ByVal sender As System.Object, ByVal e As System.EventArgs)
        olaToolStripMenuItem.Enabled = True
        DELETEToolStripMenuItem.Enabled = True
        StopToolStripMenuItem.Enabled = True
        dlength = ListBox2.Items.Count
        If dlength > 0 And ListBox2.SelectedIndex > -1 Then
            If WMP.playState = WMPLib.WMPPlayState.wmppsPaused Then
                WMP.Ctlcontrols.play()
                stp.Enabled = True
                pausePlayerToolStripMenuItem.Enabled = True
            Else
                Dim a As Integer = ListBox2.SelectedIndex
                ListBox1.SelectedIndex = a
                WMP.URL = ListBox1.SelectedItem
                stp.Enabled = True
                PlaySong.Enabled = False
            End If
        End If
    End Sub
    Private Sub pauseChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.Ctlcontrols.pause()
        stp.Enabled = True
        DELETEToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = False
        pausePlayerToolStripMenuItem.Enabled = True
        ResumeToolStripMenuItem.Enabled = True
    End Sub
    Private Sub stopChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WMP.Ctlcontrols.stop()
        DELETEToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = False
        pausePlayerToolStripMenuItem.Enabled = False
        olaToolStripMenuItem.Enabled = False
        stp.Enabled = False

    End Sub
    Private Sub add_sic_clck(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.ShowDialog()
        Try
            For c = 0 To ListBox2.Items.Count - 1
                Dim ckch As String = ListBox2.Items(c)
                Try
                    For m = c + 1 To ListBox2.Items.Count - 1
                        If ListBox2.Items(m) = ckch Then
                            Dim chkfile As String = "Already Added - " & ListBox2.Items(m)
                            ListBox2.Items.Remove(ListBox2.Items(m))
                            MsgBox("The file: " & chkfile & ", can only be added once!", MsgBoxStyle.Exclamation)
                        End If
                    Next
                Catch ex As Exception
                End Try
            Next
        Catch exx As Exception
        End Try
    End Sub
    Private Sub CheckMedia(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The video menu items are enabled only while the current media has video.
        If WMP.Ctlcontrols.isAvailable("video") Then
            VViideosToolStripMenuItem.Enabled = True
            CloseToolStripMenuItem.Enabled = True
        Else
            VViideosToolStripMenuItem.Enabled = False
            CloseToolStripMenuItem.Enabled = False
        End If
        ' With no media loaded, currentMedia can fail, and the Catch leaves the label as it was.
        Try
            If WMP.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                Label1.Text = "Now Playing: " + (WMP.currentMedia.name)
            Else
                Label1.Text = "---- /----"
            End If
        Catch Err As Exception

        End Try
    End Sub
End Class
End Namespace
