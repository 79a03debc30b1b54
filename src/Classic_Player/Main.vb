' Keeps a playlist for a Windows Media Player control in two parallel list boxes: lbPlaylist shows
' the names and lbPaths holds the full file paths at the same indices. Entries arrive by drag and
' drop or through OpenPlaylistDialog, and every handler that loads a file first copies
' lbPlaylist.SelectedIndex into lbPaths so that lbPaths.SelectedItem becomes the URL given to the
' player. Menu and button handlers start, pause, stop, skip or remove entries while switching menu
' items on and off to match the play state. Two timers poll the player: timerPlayer moves to the
' next track, repeats a track or wraps the playlist when playback stops, and TimerCounter updates
' the video menu items and the tray icon text.
Imports System.IO
Namespace Classic_Player
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Scratch item count that each handler reloads from lbPlaylist.Items.Count before using it, so
    ''' no value carries over between handlers.
    ''' </summary>
    Dim dlength As Integer
    ''' <summary>
    ''' Set to True on load; timerPlayer_Tick clears and sets it to decide whether a stopped player
    ''' should move on to the next entry.
    ''' </summary>
    Dim AutoAdvance As Boolean
    Dim fi As FileInfo
    ''' <summary>
    ''' Both arrays get the dropped file paths. Only their use inside lbPlaylist_DragDrop is shown.
    ''' </summary>
    Private Files() As String
    Private SafeFile() As String
    Private Sub lbPlaylist_DragDrop(ByVal sender As System.Object, _
ByVal e As System.Windows.Forms.DragEventArgs) Handles lbPlaylist.DragDrop
        ' Only file drops are handled; other dragged data adds nothing.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Files = e.Data.GetData(DataFormats.FileDrop)
            SafeFile = e.Data.GetData(DataFormats.FileDrop)
            ' Names are added in this loop and paths in the next, in the same order, so they land
            ' at matching indices. For example, with 2 entries already listed, 3 dropped files
            ' take indices 2 to 4 in both lists.
            For i As Integer = 0 To Files.Length - 1
                fi = New FileInfo(SafeFile(i))
                ' Drops the extension, whatever its length, e.g. "song.mp3" becomes "song".
                Dim songName As String = Path.GetFileNameWithoutExtension(fi.Name)
                lbPlaylist.Items.Add(songName)
            Next
            For j As Integer = 0 To Files.Length - 1
                lbPaths.Items.Add(Files(j))
            Next
        End If
    End Sub

    Private Sub lbPlaylist_MouseDoubleClick(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbPlaylist.MouseDoubleClick
        ' The outer Catch swallows any failure, so a bad selection or player error leaves the list
        ' unchanged and shows no message.
        Try
            mu_next.Enabled = True
            RemoveToolStripMenuItem.Enabled = True
            mu_stop.Enabled = True

            dlength = lbPlaylist.Items.Count
            If dlength > 0 And lbPlaylist.SelectedIndex > -1 Then
                ' A paused player resumes where it stopped instead of reloading the selected file.
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                    AxWindowsMediaPlayer1.Ctlcontrols.play()
                    btnPlay.Enabled = True
                    mu_pause.Enabled = True
                Else
                    Try
                        ' Copying the index into lbPaths makes SelectedItem the full path the
                        ' player needs.
                        lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                        AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                        ' currentMedia describes the file just assigned to URL; the surrounding
                        ' Try means a failure here leaves the icon text unchanged.
                        CPNotifyIcon.Text = "Now Playing: " + (AxWindowsMediaPlayer1.currentMedia.name)
                        btnPlay.Enabled = True
                        mu_play.Enabled = False
                    Catch ex As Exception
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lbPlaylist_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbPlaylist.KeyDown
        dlength = lbPlaylist.Items.Count
        ' Delete acts only when the list is non-empty and an item is selected, so the RemoveAt
        ' calls never get -1.
        If e.KeyCode = Keys.Delete And dlength > 0 And lbPlaylist.SelectedIndex > -1 Then

            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            ' lbPlaylist (display names) and lbPaths (full paths) are parallel lists, so every
            ' removal must hit the same index in both or later selections will load the wrong
            ' file.
            lbPlaylist.Items.RemoveAt(lbPlaylist.SelectedIndex)
            ' lbPaths.SelectedIndex was set from lbPlaylist before the removal above, so this
            ' removes the matching path.
            lbPaths.Items.RemoveAt(lbPaths.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' Setting Effect allows the drop; with the default of None, lbPlaylist_DragDrop would not
    ''' fire.
    ''' </summary>
    Private Sub lbPlaylist_DragEnter(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DragEventArgs) Handles lbPlaylist.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    ''' <summary>
    ''' The prompt appears only when mu_confirm is checked. Yes hides the tray icon and ends the
    ''' process, and No cancels the close so the form stays open.
    ''' </summary>
    Private Sub ConfirmClose(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim answer As MsgBoxResult
        If mu_confirm.Checked Then
            answer = MsgBox("Are you sure you want to close Classic Player?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Close?")
            ' End stops the process at once without further form events.
            If answer = MsgBoxResult.Yes Then
                ' The tray icon is hidden before End on both paths so it does not stay in the
                ' notification area after the process stops.
                CPNotifyIcon.Visible = False
                End
            ElseIf answer = MsgBoxResult.No Then
                e.Cancel = True
            Else
            End If
        Else
            CPNotifyIcon.Visible = False
            End
        End If
    End Sub
    ''' <summary>
    ''' Restores the mu_mini and mu_confirm menu checks from saved settings and starts the player at
    ''' full volume with auto-advance on.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mu_mini.Checked = My.Settings.mini
        mu_confirm.Checked = My.Settings.confirm
        AxWindowsMediaPlayer1.settings.volume = 100
        AutoAdvance = True
        btnPlay.Enabled = True

        SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    End Sub
    ''' <summary>
    ''' Runs on every timerPlayer tick and acts only when the player reports Stopped. The radio
    ''' buttons choose the mode: neither checked means advance, rbTrack means repeat the current
    ''' entry, and rbPlaylist means wrap from the last entry back to the first.
    ''' </summary>
    Private Sub timerPlayer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerPlayer.Tick
        dlength = lbPlaylist.Items.Count
        ' Plain advance needs at least two entries. Moving past the last index makes the
        ' SelectedIndex setter throw, and the empty Catch turns that into no action.
        If AutoAdvance = True And rbTrack.Checked = False And rbPlaylist.Checked = False And dlength > 1 Then
            Try
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex + 1
                    lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                    AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                End If
            Catch DontCare As Exception
            End Try
        End If
        ' Repeat mode: when the track stops, the same path is reloaded so it plays again. Clearing
        ' AutoAdvance keeps the last block from also advancing in this tick.
        If rbTrack.Checked = True And dlength > 0 Then
            AutoAdvance = False
            Try
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                    AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                Else
                    AutoAdvance = True
                End If
            Catch DontCare As Exception
            End Try
        End If
        If rbPlaylist.Checked = True And dlength > 0 Then
            AutoAdvance = True
            ' dlength becomes the last valid index. For example, with 3 entries it is 2, so a
            ' stopped player on index 2 goes back to index 0.
            dlength = dlength - 1
            Try
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped And lbPlaylist.SelectedIndex = dlength Then
                    lbPlaylist.SelectedIndex = 0
                    lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                    AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                Else
                    AutoAdvance = True
                End If
            Catch DontCare As Exception
            End Try
        End If
        ' Generic advance step. It runs whenever AutoAdvance is still True, including after the
        ' rbPlaylist block, and it is skipped when rbTrack has cleared AutoAdvance during a stop.
        If AutoAdvance = True And dlength > 0 Then
            Try
                If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
                    lbPlaylist.SelectedIndex = lbPlaylist.SelectedIndex + 1
                    lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                    AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                End If
            Catch DontCare As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resumes a paused track or loads the selected entry's path. mu_pb_Click follows the same
    ''' steps.
    ''' </summary>
    Private Sub mu_play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_play.Click
        mu_next.Enabled = True
        RemoveToolStripMenuItem.Enabled = True
        dlength = lbPlaylist.Items.Count
        If dlength > 0 And lbPlaylist.SelectedIndex > -1 Then
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                btnPlay.Enabled = True
                mu_pause.Enabled = True
            Else
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                btnPlay.Enabled = True
                mu_play.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' mu_stop.Click is also handled by stopChange, so one click runs both handlers.
    ''' </summary>
    Private Sub stop_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_stop.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        btnPlay.Enabled = False
        RemoveToolStripMenuItem.Enabled = False
    End Sub
    ''' <summary>
    ''' Setting lbPaths.SelectedIndex first makes both RemoveAt calls use the same index, which
    ''' keeps the two lists aligned. Remove is then disabled until play enables it again.
    ''' </summary>
    Private Sub del_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        dlength = lbPlaylist.Items.Count
        If dlength > 0 And lbPlaylist.SelectedIndex > -1 Then
            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            lbPaths.Items.RemoveAt(lbPaths.SelectedIndex)
            lbPlaylist.Items.RemoveAt(lbPlaylist.SelectedIndex)
            RemoveToolStripMenuItem.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Does nothing on an empty list. Otherwise it empties both lists, stops playback, disables the
    ''' playback and view menu items, and resets the seek bar and labels to their no-file text.
    ''' </summary>
    Private Sub delall_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        dlength = lbPlaylist.Items.Count
        If dlength > 0 Then
            lbPlaylist.Items.Clear()
            lbPaths.Items.Clear()
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            mu_play.Enabled = False
            mu_stop.Enabled = False
            RemoveToolStripMenuItem.Enabled = False
            VViideosToolStripMenuItem.Enabled = False
            mu_next.Enabled = False
            PreviousPlaylistToolStripMenuItem.Enabled = False
            HelpToolStripMenuItem.Enabled = False
            sSeekBar.Value = 0
            sSeekBar.Enabled = False
            ShuffleToolStripMenuItem.Enabled = False
            SkipBackwardsToolStripMenuItem1.Enabled = False
            ShowDialogs5ToolStripMenuItem1.Enabled = False
            HideWindowToolStripMenuItem1.Enabled = False
            ViideosToolStripMenuItem.Enabled = False
            CloseToolStripMenuItem1.Enabled = False
            InformationExtractorToolStripMenuItem.Enabled = False
            mu_au.Enabled = False
            RepeatToolStripMenuItem.Enabled = False
            mu_speedUp.Enabled = False
            ReverseToolStripMenuItem.Enabled = False
            FullscreenToolStripMenuItem.Enabled = False
            mu_speedDown.Enabled = False
            mu_pp.Enabled = False
            ExitFullscreenToolStripMenuItem.Enabled = False
            lblTimeCount.Text = "---- /----"
            lblSonginfo.Text = "Choose File To Play"
            ToolStripStatusLabel2.Text = "No Songs Loaded"
        End If
    End Sub
    ''' <summary>
    ''' The FileOk handler runs while ShowDialog is still open, so new entries are already listed
    ''' when the duplicate scan starts. A cancelled dialog adds nothing, but the scan still runs.
    ''' </summary>
    Private Sub AudioFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioFileToolStripMenuItem.Click
        OpenPlaylistDialog.ShowDialog()
        Try
            ' Compares display names pairwise and keeps the first occurrence, removing each later
            ' match from the end back, so a removal shifts no entry that is still to be compared.
            For s = 0 To lbPlaylist.Items.Count - 1
                Dim songName As String = lbPlaylist.Items(s)
                Try
                    For r = lbPlaylist.Items.Count - 1 To s + 1 Step -1
                        If lbPlaylist.Items(r) = songName Then
                            Dim alreadyAdded As String = "Already Added - " & lbPlaylist.Items(r)
                            lbPlaylist.Items.RemoveAt(r)
                            lbPaths.Items.RemoveAt(r)
                            MsgBox("The file: " & alreadyAdded & ", can only be added once!", MsgBoxStyle.Exclamation)
                        End If
                    Next
                Catch oops As Exception
                End Try
            Next
        Catch doh As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Names with extensions go to lbPlaylist and full paths go to lbPaths, in the same order.
    ''' Dropped entries are listed without extensions, and the duplicate scan compares these display
    ''' strings exactly as stored.
    ''' </summary>
    Private Sub opensfd(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenPlaylistDialog.FileOk
        Try
            lbPlaylist.Items.AddRange(OpenPlaylistDialog.SafeFileNames)
            lbPaths.Items.AddRange(OpenPlaylistDialog.filenames)
            ' When nothing is selected (-1), this selects the first entry. If the increment goes
            ' past the end, the setter throws and the Catch ignores it.
            lbPlaylist.SelectedIndex += 1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same resume-or-load logic as mu_play_Click, for the mu_pb menu item.
    ''' </summary>
    Private Sub mu_pb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_pb.Click
        mu_next.Enabled = True
        RemoveToolStripMenuItem.Enabled = True
        dlength = lbPlaylist.Items.Count
        If dlength > 0 And lbPlaylist.SelectedIndex > -1 Then
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                btnPlay.Enabled = True
                mu_pause.Enabled = True
            Else
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                btnPlay.Enabled = True
                mu_play.Enabled = False
            End If
        End If
    End Sub
    Private Sub pausebtn(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
    End Sub
    Private Sub stopbtn(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        btnPlay.Enabled = False
    End Sub
    ''' <summary>
    ''' With nothing selected, the first entry is loaded. At the last entry the index setter throws
    ''' and the Catch leaves the current track playing.
    ''' </summary>
    Private Sub Forwardbutton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_next.Click
        Try
            lbPlaylist.SelectedIndex += 1
            lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
            AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Backbutton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_prev.Click
        Try
            ' The guard keeps the index from going below 0, so the first entry has no previous
            ' track.
            If lbPlaylist.SelectedIndex > 0 Then
                lbPlaylist.SelectedIndex -= 1
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lbPlaylist_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbPlaylist.MouseClick
        ' The clicked name's index selects the matching path in lbPaths, and that file is loaded
        ' at once.
        lbPlaylist.SelectedItem = lbPlaylist.SelectedItem
        lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
        AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
    End Sub
    ''' <summary>
    ''' The player's volume setting runs from 0 to 100, and the label shows that value as a
    ''' percentage.
    ''' </summary>
    Private Sub volumechanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles volumeBar.ValueChanged
        AxWindowsMediaPlayer1.settings.volume() = volumeBar.Value
        lblVolume.Text = volumeBar.Value & "%"
    End Sub
    Private Sub changemedia(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mu_next.Enabled = True
        RemoveToolStripMenuItem.Enabled = True
        mu_stop.Enabled = True
        dlength = lbPlaylist.Items.Count
        If dlength > 0 And lbPlaylist.SelectedIndex > -1 Then
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPaused Then
                AxWindowsMediaPlayer1.Ctlcontrols.play()
                btnPlay.Enabled = True
                mu_pause.Enabled = True
            Else
                lbPaths.SelectedIndex = lbPlaylist.SelectedIndex
                AxWindowsMediaPlayer1.URL = lbPaths.SelectedItem
                btnPlay.Enabled = True
                mu_play.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pausing leaves play enabled so a later play click resumes, and it disables stop and remove
    ''' while paused.
    ''' </summary>
    Private Sub pauseChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_pause.Click
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
        btnPlay.Enabled = True
        RemoveToolStripMenuItem.Enabled = False
        mu_stop.Enabled = False
        mu_pause.Enabled = True
        mu_play.Enabled = True
    End Sub
    ''' <summary>
    ''' Also turns off timerPlayer, so auto-advance and repeat stop until something enables the
    ''' timer again.
    ''' </summary>
    Private Sub stopChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mu_stop.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        timerPlayer.Enabled = False
        RemoveToolStripMenuItem.Enabled = False
        mu_stop.Enabled = False
        mu_pause.Enabled = False
        mu_next.Enabled = False
        btnPlay.Enabled = False

    End Sub
    ''' <summary>
    ''' Same dialog and duplicate scan as AudioFileToolStripMenuItem_Click; both menu items use
    ''' OpenPlaylistDialog.
    ''' </summary>
    Private Sub VideoFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoFileToolStripMenuItem.Click
        OpenPlaylistDialog.ShowDialog()
        Try
            For c = 0 To lbPlaylist.Items.Count - 1
                Dim songName As String = lbPlaylist.Items(c)
                Try
                    For m = lbPlaylist.Items.Count - 1 To c + 1 Step -1
                        If lbPlaylist.Items(m) = songName Then
                            Dim alreadyAdded As String = "Already Added - " & lbPlaylist.Items(m)
                            lbPlaylist.Items.RemoveAt(m)
                            lbPaths.Items.RemoveAt(m)
                            MsgBox("The file: " & alreadyAdded & ", can only be added once!", MsgBoxStyle.Exclamation)
                        End If
                    Next
                Catch ex As Exception
                End Try
            Next
        Catch exx As Exception
        End Try
    End Sub
    ''' <summary>
    ''' On each TimerCounter tick, the video menu items are enabled only while the current media has
    ''' video.
    ''' </summary>
    Private Sub CheckMedia(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCounter.Tick
        If AxWindowsMediaPlayer1.Ctlcontrols.isAvailable("video") Then
            VViideosToolStripMenuItem.Enabled = True
            CloseToolStripMenuItem.Enabled = True
        Else
            VViideosToolStripMenuItem.Enabled = False
            CloseToolStripMenuItem.Enabled = False
        End If
        Try
            ' The tray icon shows the media name only while the player reports Playing. Any
            ' failure reading currentMedia is caught, and the text is left as it was.
            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                CPNotifyIcon.Text = "Now Playing: " + (AxWindowsMediaPlayer1.currentMedia.name)
            Else
                CPNotifyIcon.Text = "---- /----"
            End If
        Catch Err As Exception

        End Try
    End Sub
End Class
End Namespace
