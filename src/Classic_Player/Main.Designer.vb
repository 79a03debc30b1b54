Namespace Classic_Player
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.lbPlaylist = New System.Windows.Forms.ListBox
        Me.ItemsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AudioFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerCounter = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mu_File = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_fo = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_ope_pl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_au = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_vi = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_Las = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.pls_fm = New System.Windows.Forms.ToolStripMenuItem
        Me.pls_au = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.pls_v = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.pls_li = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_Exi = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_Vie = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_onTop = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_mini = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_window = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_confirm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_md = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_tr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_rep = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_sh = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_pvd = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_Pla = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_play = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_pause = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_stop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_next = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_prev = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_skipBack = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_skipForward = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_sh_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_ra_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_speed = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_speedUp = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_speedDown = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_pp = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.mu_pb = New System.Windows.Forms.ToolStripMenuItem
        Me.mu_Tools = New System.Windows.Forms.ToolStripMenuItem
        Me.openFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.saveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenPlaylistDialog = New System.Windows.Forms.OpenFileDialog
        Me.rbTrack = New System.Windows.Forms.RadioButton
        Me.rbPlaylist = New System.Windows.Forms.RadioButton
        Me.lbPaths = New System.Windows.Forms.ListBox
        Me.lblFreeSpace = New System.Windows.Forms.Label
        Me.btnEject = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPlay = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.lblVolume = New System.Windows.Forms.Label
        Me.volumeBar = New System.Windows.Forms.TrackBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPause = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnForward = New System.Windows.Forms.Button
        Me.btnRewind = New System.Windows.Forms.Button
        Me.timerUsb = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioWithoutStreamInfo = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblTimeCount = New System.Windows.Forms.Label
        Me.lblSonginfo = New System.Windows.Forms.Label
        Me.sSeekBar = New System.Windows.Forms.TrackBar
        Me.timerSeekBar = New System.Windows.Forms.Timer(Me.components)
        Me.savePlaylistDialog = New System.Windows.Forms.SaveFileDialog
        Me.pictureBox = New System.Windows.Forms.PictureBox
        Me.CPNotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.timerPlayer = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.MiniMode = New System.Windows.Forms.Label
        Me.VolUp = New System.Windows.Forms.ToolStripMenuItem
        Me.VolDown = New System.Windows.Forms.ToolStripMenuItem
        Me.MuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VViideosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViideosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShuffleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RepeatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FullscreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitFullscreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InformationExtractorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PreviousPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SkipBackwardsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowDialogs5ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HideWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeArtworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenContainingLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarkAsPlayedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToBeginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMetadataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayItemNextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MergeWithNextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFilePathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoveUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoveDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetPlaybackTimesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListTagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JumpToArtistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShuffleFromHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemsMenu.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.volumeBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.sSeekBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbPlaylist
        '
        Me.lbPlaylist.AllowDrop = True
        Me.lbPlaylist.BackColor = System.Drawing.SystemColors.Control
        Me.lbPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPlaylist.FormattingEnabled = True
        Me.lbPlaylist.HorizontalScrollbar = True
        Me.lbPlaylist.ItemHeight = 14
        Me.lbPlaylist.Location = New System.Drawing.Point(12, 34)
        Me.lbPlaylist.ContextMenuStrip = Me.ItemsMenu
        Me.lbPlaylist.Name = "lbPlaylist"
        Me.lbPlaylist.Size = New System.Drawing.Size(237, 116)
        Me.lbPlaylist.TabIndex = 1
        '
        'ItemsMenu
        '
        Me.ItemsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioFileToolStripMenuItem, Me.VideoFileToolStripMenuItem, Me.PlaylistToolStripMenuItem, Me.ToolStripSeparator2, Me.ClearToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.ItemsMenu.Name = "fileMenu"
        Me.ItemsMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ItemsMenu.Size = New System.Drawing.Size(145, 120)
        '
        'AudioFileToolStripMenuItem
        '
        Me.AudioFileToolStripMenuItem.Name = "mu_fiToolStripMenuItem1"
        Me.AudioFileToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.AudioFileToolStripMenuItem.Text = "Audio File"
        '
        'VideoFileToolStripMenuItem
        '
        Me.VideoFileToolStripMenuItem.Name = "mu_viToolStripMenuItem1"
        Me.VideoFileToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.VideoFileToolStripMenuItem.Text = "Video File"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.Name = "mu_plToolStripMenuItem1"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.PlaylistToolStripMenuItem.Text = "Playlist"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(141, 6)
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "mu_caToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.ClearToolStripMenuItem.Text = "Clear Playlist"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "removeToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove File"
        '
        'TimerCounter
        '
        Me.TimerCounter.Enabled = True
        Me.TimerCounter.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mu_File, Me.mu_Vie, Me.mu_Pla, Me.mu_Tools})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(260, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "Menu"
        '
        'mu_File
        '
        Me.mu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mu_fo, Me.mu_ope_pl, Me.ToolStripSeparator6, Me.mu_au, Me.mu_vi, Me.ToolStripSeparator12, Me.mu_Las, Me.ToolStripSeparator3, Me.pls_fm, Me.pls_au, Me.ToolStripSeparator8, Me.pls_v, Me.ToolStripSeparator7, Me.pls_li, Me.ToolStripSeparator4, Me.mu_Exi})
        Me.mu_File.Name = "mu_fileToolStripMenuItem"
        Me.mu_File.Size = New System.Drawing.Size(37, 20)
        Me.mu_File.Text = "File"
        '
        'mu_fo
        '
        Me.mu_fo.Name = "mu_foToolStripMenuItem"
        Me.mu_fo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mu_fo.Size = New System.Drawing.Size(241, 22)
        Me.mu_fo.Text = "Add File(s)"
        '
        'mu_ope_pl
        '
        Me.mu_ope_pl.Name = "mu_fiToolStripMenuItem"
        Me.mu_ope_pl.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mu_ope_pl.Size = New System.Drawing.Size(241, 22)
        Me.mu_ope_pl.Text = "Open Playlist ..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(238, 6)
        '
        'mu_au
        '
        Me.mu_au.Enabled = False
        Me.mu_au.Name = "mu_auToolStripMenuItem"
        Me.mu_au.Size = New System.Drawing.Size(241, 22)
        Me.mu_au.Text = "Play audio CD"
        '
        'mu_vi
        '
        Me.mu_vi.Enabled = False
        Me.mu_vi.Name = "mu_viToolStripMenuItem"
        Me.mu_vi.Size = New System.Drawing.Size(241, 22)
        Me.mu_vi.Text = "Play video DVD"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(238, 6)
        '
        'mu_Las
        '
        Me.mu_Las.Enabled = False
        Me.mu_Las.Name = "mu_plToolStripMenuItem"
        Me.mu_Las.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mu_Las.Size = New System.Drawing.Size(241, 22)
        Me.mu_Las.Text = "Last Played Song(s)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(238, 6)
        '
        'pls_fm
        '
        Me.pls_fm.Name = "pls_fmToolStripMenuItem"
        Me.pls_fm.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.pls_fm.Size = New System.Drawing.Size(241, 22)
        Me.pls_fm.Text = "Load Playlist [file]"
        '
        'pls_au
        '
        Me.pls_au.Enabled = False
        Me.pls_au.Name = "mu_fmToolStripMenuItem"
        Me.pls_au.Size = New System.Drawing.Size(241, 22)
        Me.pls_au.Text = "Load Playlist [audio cd]"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(238, 6)
        '
        'pls_v
        '
        Me.pls_v.Enabled = False
        Me.pls_v.Name = "pls_vToolStripMenuItem"
        Me.pls_v.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.pls_v.Size = New System.Drawing.Size(241, 22)
        Me.pls_v.Text = "Load Playlist [video dvd]"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(238, 6)
        '
        'pls_li
        '
        Me.pls_li.Name = "pls_liToolStripMenuItem"
        Me.pls_li.Size = New System.Drawing.Size(241, 22)
        Me.pls_li.Text = "Load Playlist [last played]"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(238, 6)
        '
        'mu_Exi
        '
        Me.mu_Exi.Name = "mu_stToolStripMenuItem"
        Me.mu_Exi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mu_Exi.Size = New System.Drawing.Size(241, 22)
        Me.mu_Exi.Text = "Exit"
        '
        'mu_Vie
        '
        Me.mu_Vie.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mu_onTop, Me.mu_mini, Me.mu_window, Me.mu_confirm, Me.ToolStripSeparator11, Me.mu_md, Me.mu_tr, Me.ToolStripSeparator17, Me.mu_rep, Me.mu_sh, Me.ToolStripSeparator18, Me.mu_pvd})
        Me.mu_Vie.Name = "mu_VieToolStripMenuItem"
        Me.mu_Vie.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mu_Vie.Size = New System.Drawing.Size(44, 20)
        Me.mu_Vie.Text = "View"
        '
        'mu_onTop
        '
        Me.mu_onTop.CheckOnClick = True
        Me.mu_onTop.Name = "mu_raToolStripMenuItem"
        Me.mu_onTop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mu_onTop.Size = New System.Drawing.Size(202, 22)
        Me.mu_onTop.Text = "Always on top"
        '
        'mu_mini
        '
        Me.mu_mini.CheckOnClick = True
        Me.mu_mini.Name = "mu_maToolStripMenuItem"
        Me.mu_mini.Size = New System.Drawing.Size(202, 22)
        Me.mu_mini.Text = "Main (Mini) Window"
        '
        'mu_window
        '
        Me.mu_window.Checked = True
        Me.mu_window.CheckOnClick = True
        Me.mu_window.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mu_window.Name = "mu_windowToolStripMenuItem"
        Me.mu_window.Size = New System.Drawing.Size(202, 22)
        Me.mu_window.Text = "Playlist Window"
        '
        'mu_confirm
        '
        Me.mu_confirm.CheckOnClick = True
        Me.mu_confirm.Name = "mu_waToolStripMenuItem"
        Me.mu_confirm.Size = New System.Drawing.Size(202, 22)
        Me.mu_confirm.Text = "Dialogue window"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(199, 6)
        '
        'mu_md
        '
        Me.mu_md.CheckOnClick = True
        Me.mu_md.Name = "mu_mdToolStripMenuItem"
        Me.mu_md.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.mu_md.Size = New System.Drawing.Size(202, 22)
        Me.mu_md.Text = "Loop mode"
        '
        'mu_tr
        '
        Me.mu_tr.Name = "mu_trToolStripMenuItem"
        Me.mu_tr.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mu_tr.Size = New System.Drawing.Size(202, 22)
        Me.mu_tr.Text = "Repeat Track"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(199, 6)
        '
        'mu_rep
        '
        Me.mu_rep.Name = "mu_repToolStripMenuItem"
        Me.mu_rep.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mu_rep.Size = New System.Drawing.Size(202, 22)
        Me.mu_rep.Text = "Repeat Playlist"
        '
        'mu_sh
        '
        Me.mu_sh.Name = "mu_shToolStripMenuItem"
        Me.mu_sh.Size = New System.Drawing.Size(202, 22)
        Me.mu_sh.Text = "Playlist Shuffle"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(199, 6)
        '
        'mu_pvd
        '
        Me.mu_pvd.CheckOnClick = True
        Me.mu_pvd.Name = "mu_pvdToolStripMenuItem"
        Me.mu_pvd.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mu_pvd.Size = New System.Drawing.Size(202, 22)
        Me.mu_pvd.Text = "Playlist View"
        '
        'mu_Pla
        '
        Me.mu_Pla.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mu_play, Me.mu_pause, Me.mu_stop, Me.ToolStripSeparator13, Me.mu_next, Me.mu_prev, Me.ToolStripSeparator14, Me.mu_skipBack, Me.mu_skipForward, Me.ToolStripSeparator15, Me.mu_sh_2, Me.mu_ra_2, Me.ToolStripSeparator16, Me.mu_speed, Me.ToolStripSeparator19, Me.mu_pb, Me.VolUp, Me.VolDown, Me.MuteToolStripMenuItem})
        Me.mu_Pla.Name = "mu_PlaToolStripMenuItem"
        Me.mu_Pla.Size = New System.Drawing.Size(41, 20)
        Me.mu_Pla.Text = "Playback"
        '
        'mu_play
        '
        Me.mu_play.Enabled = False
        Me.mu_play.Name = "mu_kbToolStripMenuItem"
        Me.mu_play.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mu_play.Size = New System.Drawing.Size(213, 22)
        Me.mu_play.Text = "Play"
        '
        'mu_pause
        '
        Me.mu_pause.Enabled = False
        Me.mu_pause.Name = "mu_pause"
        Me.mu_pause.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mu_pause.Size = New System.Drawing.Size(213, 22)
        Me.mu_pause.Text = "Pause"
        '
        'mu_stop
        '
        Me.mu_stop.Enabled = False
        Me.mu_stop.Name = "mu_useToolStripMenuItem"
        Me.mu_stop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mu_stop.Size = New System.Drawing.Size(213, 22)
        Me.mu_stop.Text = "Stop"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(210, 6)
        '
        'mu_next
        '
        Me.mu_next.Enabled = False
        Me.mu_next.Name = "mu_nextToolStripMenuItem"
        Me.mu_next.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mu_next.Size = New System.Drawing.Size(213, 22)
        Me.mu_next.Text = "Next Track"
        '
        'mu_prev
        '
        Me.mu_prev.Name = "mu_kcToolStripMenuItem"
        Me.mu_prev.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mu_prev.Size = New System.Drawing.Size(213, 22)
        Me.mu_prev.Text = "Previous Track"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(210, 6)
        '
        'mu_skipBack
        '
        Me.mu_skipBack.Name = "mu_kpToolStripMenuItem"
        Me.mu_skipBack.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mu_skipBack.Size = New System.Drawing.Size(213, 22)
        Me.mu_skipBack.Text = "Skip Backward"
        '
        'mu_skipForward
        '
        Me.mu_skipForward.Name = "mu_jpToolStripMenuItem"
        Me.mu_skipForward.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mu_skipForward.Size = New System.Drawing.Size(213, 22)
        Me.mu_skipForward.Text = "Skip Forward"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(210, 6)
        '
        'mu_sh_2
        '
        Me.mu_sh_2.Enabled = False
        Me.mu_sh_2.Name = "mu_sh_2ToolStripMenuItem"
        Me.mu_sh_2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mu_sh_2.Size = New System.Drawing.Size(213, 22)
        Me.mu_sh_2.Text = "Shuffle"
        '
        'mu_ra_2
        '
        Me.mu_ra_2.CheckOnClick = True
        Me.mu_ra_2.Name = "mu_ra_2ToolStripMenuItem"
        Me.mu_ra_2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                        Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mu_ra_2.Size = New System.Drawing.Size(213, 22)
        Me.mu_ra_2.Text = "Repeat All"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(210, 6)
        '
        'mu_speed
        '
        Me.mu_speed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mu_speedUp, Me.mu_speedDown, Me.mu_pp})
        Me.mu_speed.Name = "mu_speedToolStripMenuItem"
        Me.mu_speed.Size = New System.Drawing.Size(213, 22)
        Me.mu_speed.Text = "Speed"
        '
        'mu_speedUp
        '
        Me.mu_speedUp.Name = "mu_speedUpToolStripMenuItem"
        Me.mu_speedUp.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mu_speedUp.Size = New System.Drawing.Size(124, 22)
        Me.mu_speedUp.Text = "Increase speed"
        '
        'mu_speedDown
        '
        Me.mu_speedDown.Name = "mu_speedDownToolStripMenuItem"
        Me.mu_speedDown.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mu_speedDown.Size = New System.Drawing.Size(124, 22)
        Me.mu_speedDown.Text = "Decrease speed"
        '
        'mu_pp
        '
        Me.mu_pp.CheckOnClick = True
        Me.mu_pp.Name = "mu_ppToolStripMenuItem"
        Me.mu_pp.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mu_pp.Size = New System.Drawing.Size(124, 22)
        Me.mu_pp.Text = "Normal perform"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(210, 6)
        '
        'mu_pb
        '
        Me.mu_pb.Name = "mu_pbToolStripMenuItem"
        Me.mu_pb.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.mu_pb.Size = New System.Drawing.Size(213, 22)
        Me.mu_pb.Text = "Playback Button"
        '
        'mu_Tools
        '
        Me.mu_Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openFileToolStripMenuItem, Me.saveFileToolStripMenuItem, Me.SearchToolStripMenuItem, Me.StatsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ReadMeToolStripMenuItem})
        Me.mu_Tools.Name = "mu_ToolsToolStripMenuItem"
        Me.mu_Tools.Size = New System.Drawing.Size(44, 20)
        Me.mu_Tools.Text = "Tools"
        '
        'openFileToolStripMenuItem
        '
        Me.openFileToolStripMenuItem.Name = "openFileToolStripMenuItem"
        Me.openFileToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.openFileToolStripMenuItem.Text = "Open File"
        '
        'saveFileToolStripMenuItem
        '
        Me.saveFileToolStripMenuItem.Name = "saveFileToolStripMenuItem"
        Me.saveFileToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.saveFileToolStripMenuItem.Text = "Save File"
        '
        'OpenPlaylistDialog
        '
        Me.OpenPlaylistDialog.FileName = "openFileDialog1"
        Me.OpenPlaylistDialog.Filter = "Audio file (*.mp3;*.wav;*.ogg;*.wma)|*.mp3;*.wav;*.ogg;*.wma|All files(*.*)|*.*|A" & _
            "ll video files(*.mpeg;*.avi)|*.mpeg;*.avi|Video CD files (*.mpg)|*.mpg"
        Me.OpenPlaylistDialog.Multiselect = True
        Me.OpenPlaylistDialog.RestoreDirectory = True
        '
        'rbTrack
        '
        Me.rbTrack.AutoSize = True
        Me.rbTrack.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbTrack.Location = New System.Drawing.Point(8, 15)
        Me.rbTrack.Name = "rbTrack"
        Me.rbTrack.Size = New System.Drawing.Size(94, 18)
        Me.rbTrack.TabIndex = 6
        Me.rbTrack.Text = "Repeat Track"
        Me.rbTrack.UseVisualStyleBackColor = True
        '
        'rbPlaylist
        '
        Me.rbPlaylist.AutoSize = True
        Me.rbPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbPlaylist.Location = New System.Drawing.Point(8, 37)
        Me.rbPlaylist.Name = "rbPlaylist"
        Me.rbPlaylist.Size = New System.Drawing.Size(101, 18)
        Me.rbPlaylist.TabIndex = 7
        Me.rbPlaylist.Text = "Repeat Playlist"
        Me.rbPlaylist.UseVisualStyleBackColor = True
        '
        'lbPaths
        '
        Me.lbPaths.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPaths.FormattingEnabled = True
        Me.lbPaths.ItemHeight = 15
        Me.lbPaths.Location = New System.Drawing.Point(239, 425)
        Me.lbPaths.Name = "lbPaths"
        Me.lbPaths.Size = New System.Drawing.Size(10, 4)
        Me.lbPaths.TabIndex = 13
        Me.lbPaths.Visible = False
        '
        'lblFreeSpace
        '
        Me.lblFreeSpace.AutoSize = True
        Me.lblFreeSpace.Location = New System.Drawing.Point(529, 427)
        Me.lblFreeSpace.Name = "lblFreeSpace"
        Me.lblFreeSpace.Size = New System.Drawing.Size(138, 13)
        Me.lblFreeSpace.TabIndex = 14
        Me.lblFreeSpace.Text = "0MB free / 0MB total space"
        '
        'btnEject
        '
        Me.btnEject.Enabled = False
        Me.btnEject.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEject.Image = CType(resources.GetObject("btnEject.Image"), System.Drawing.Image)
        Me.btnEject.Location = New System.Drawing.Point(115, 185)
        Me.btnEject.Name = "btnEject"
        Me.btnEject.Size = New System.Drawing.Size(30, 23)
        Me.btnEject.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnEject, "eject audio CD")
        Me.btnEject.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(12, 185)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(62, 23)
        Me.btnNext.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnNext, "next track")
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Enabled = False
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPlay.Image = CType(resources.GetObject("btnPlay.Image"), System.Drawing.Image)
        Me.btnPlay.Location = New System.Drawing.Point(186, 185)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(62, 23)
        Me.btnPlay.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.btnPlay, "play")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrevious.Image = CType(resources.GetObject("btnPrevious.Image"), System.Drawing.Image)
        Me.btnPrevious.Location = New System.Drawing.Point(80, 156)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(100, 23)
        Me.btnPrevious.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnPrevious, "previous track")
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'lblVolume
        '
        Me.lblVolume.AutoSize = True
        Me.lblVolume.BackColor = System.Drawing.Color.Transparent
        Me.lblVolume.Location = New System.Drawing.Point(12, 17)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.Size = New System.Drawing.Size(33, 13)
        Me.lblVolume.TabIndex = 21
        Me.lblVolume.Text = "100%"
        '
        'volumeBar
        '
        Me.volumeBar.AutoSize = False
        Me.volumeBar.Location = New System.Drawing.Point(8, 32)
        Me.volumeBar.Maximum = 100
        Me.volumeBar.Name = "volumeBar"
        Me.volumeBar.Size = New System.Drawing.Size(221, 23)
        Me.volumeBar.TabIndex = 19
        Me.volumeBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.volumeBar.Value = 100
        '
        'btnPause
        '
        Me.btnPause.Enabled = False
        Me.btnPause.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPause.Image = CType(resources.GetObject("btnPause.Image"), System.Drawing.Image)
        Me.btnPause.Location = New System.Drawing.Point(150, 185)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(30, 23)
        Me.btnPause.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.btnPause, "pause")
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.Location = New System.Drawing.Point(80, 185)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(30, 23)
        Me.btnStop.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btnStop, "stop")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnForward
        '
        Me.btnForward.Enabled = False
        Me.btnForward.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnForward.Image = CType(resources.GetObject("btnForward.Image"), System.Drawing.Image)
        Me.btnForward.Location = New System.Drawing.Point(186, 156)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(62, 23)
        Me.btnForward.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnForward, "fast forward")
        Me.btnForward.UseVisualStyleBackColor = True
        '
        'btnRewind
        '
        Me.btnRewind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRewind.Image = CType(resources.GetObject("btnRewind.Image"), System.Drawing.Image)
        Me.btnRewind.Location = New System.Drawing.Point(12, 156)
        Me.btnRewind.Name = "btnRewind"
        Me.btnRewind.Size = New System.Drawing.Size(62, 23)
        Me.btnRewind.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.btnRewind, "fast rewind")
        Me.btnRewind.UseVisualStyleBackColor = True
        '
        'timerUsb
        '
        Me.timerUsb.Enabled = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioWithoutStreamInfo)
        Me.GroupBox3.Controls.Add(Me.rbTrack)
        Me.GroupBox3.Controls.Add(Me.rbPlaylist)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(12, 357)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(237, 62)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode"
        '
        'RadioWithoutStreamInfo
        '
        Me.RadioWithoutStreamInfo.AutoSize = True
        Me.RadioWithoutStreamInfo.BackColor = System.Drawing.Color.Transparent
        Me.RadioWithoutStreamInfo.Checked = True
        Me.RadioWithoutStreamInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioWithoutStreamInfo.Location = New System.Drawing.Point(146, 15)
        Me.RadioWithoutStreamInfo.Name = "RadioWithoutStreamInfo"
        Me.RadioWithoutStreamInfo.Size = New System.Drawing.Size(83, 18)
        Me.RadioWithoutStreamInfo.TabIndex = 8
        Me.RadioWithoutStreamInfo.TabStop = True
        Me.RadioWithoutStreamInfo.Text = "No stream"
        Me.RadioWithoutStreamInfo.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblVolume)
        Me.GroupBox2.Controls.Add(Me.volumeBar)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(12, 221)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 62)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Volume"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTimeCount)
        Me.GroupBox1.Controls.Add(Me.lblSonginfo)
        Me.GroupBox1.Controls.Add(Me.sSeekBar)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(12, 289)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 62)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Timer"
        '
        'lblTimeCount
        '
        Me.lblTimeCount.AutoSize = True
        Me.lblTimeCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeCount.Location = New System.Drawing.Point(195, 17)
        Me.lblTimeCount.Name = "lblTimeCount"
        Me.lblTimeCount.Size = New System.Drawing.Size(34, 13)
        Me.lblTimeCount.TabIndex = 28
        Me.lblTimeCount.Text = "00:00"
        '
        'lblSonginfo
        '
        Me.lblSonginfo.AutoSize = True
        Me.lblSonginfo.Location = New System.Drawing.Point(12, 17)
        Me.lblSonginfo.Name = "lblSonginfo"
        Me.lblSonginfo.Size = New System.Drawing.Size(34, 13)
        Me.lblSonginfo.TabIndex = 20
        Me.lblSonginfo.Text = "00:00"
        '
        'sSeekBar
        '
        Me.sSeekBar.AutoSize = False
        Me.sSeekBar.Enabled = False
        Me.sSeekBar.Location = New System.Drawing.Point(8, 32)
        Me.sSeekBar.Maximum = 100
        Me.sSeekBar.Name = "sSeekBar"
        Me.sSeekBar.Size = New System.Drawing.Size(221, 23)
        Me.sSeekBar.TabIndex = 19
        Me.sSeekBar.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'pictureBox
        '
        Me.pictureBox.BackgroundImage = CType(resources.GetObject("pictureBox.BackgroundImage"), System.Drawing.Image)
        Me.pictureBox.Image = CType(resources.GetObject("pictureBox.Image"), System.Drawing.Image)
        Me.pictureBox.Location = New System.Drawing.Point(12, 34)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.Size = New System.Drawing.Size(237, 116)
        Me.pictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pictureBox.TabIndex = 31
        Me.pictureBox.TabStop = False
        Me.pictureBox.Visible = False
        '
        'CPNotifyIcon
        '
        Me.CPNotifyIcon.Icon = CType(resources.GetObject("CPNotifyIcon.Icon"), System.Drawing.Icon)
        Me.CPNotifyIcon.Text = "Classic Player"
        '
        'timerPlayer
        '
        Me.timerPlayer.Enabled = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 217)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(260, 22)
        Me.StatusStrip1.TabIndex = 32
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel2.Text = "Idle"
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(239, 495)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(10, 10)
        Me.AxWindowsMediaPlayer1.TabIndex = 0
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'VolUp
        '
        Me.VolUp.Name = "VolUp"
        Me.VolUp.Text = "Volume Up"
        '
        'VolDown
        '
        Me.VolDown.Name = "VolDown"
        Me.VolDown.Text = "Volume Down"
        '
        'MuteToolStripMenuItem
        '
        Me.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem"
        Me.MuteToolStripMenuItem.Text = "Mute"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Text = "Search..."
        '
        'StatsToolStripMenuItem
        '
        Me.StatsToolStripMenuItem.Name = "StatsToolStripMenuItem"
        Me.StatsToolStripMenuItem.Text = "Statistics"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ReadMeToolStripMenuItem
        '
        Me.ReadMeToolStripMenuItem.Name = "ReadMeToolStripMenuItem"
        Me.ReadMeToolStripMenuItem.Text = "ReadMe"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        '
        'MiniMode
        '
        Me.MiniMode.Name = "MiniMode"
        Me.MiniMode.Text = "True"
        Me.MiniMode.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(260, 239)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnRewind)
        Me.Controls.Add(Me.btnForward)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.pictureBox)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.lblFreeSpace)
        Me.Controls.Add(Me.lbPlaylist)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnEject)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lbPaths)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.MiniMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Classic Player v1.5"
        Me.ItemsMenu.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.volumeBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.sSeekBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents lbPlaylist As System.Windows.Forms.ListBox
    Friend WithEvents timerPlayer As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mu_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_Exi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_Tools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_mini As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_window As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_fo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPlaylistDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rbTrack As System.Windows.Forms.RadioButton
    Friend WithEvents RadioWithoutStreamInfo As System.Windows.Forms.RadioButton
    Friend WithEvents ItemsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AudioFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbPaths As System.Windows.Forms.ListBox
    Friend WithEvents lblSonginfo As System.Windows.Forms.Label
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents volumeBar As System.Windows.Forms.TrackBar
    Friend WithEvents mu_Vie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_onTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerCounter As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_next As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_md As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_pvd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPlaylist As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents sSeekBar As System.Windows.Forms.TrackBar
    Friend WithEvents timerSeekBar As System.Windows.Forms.Timer
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnEject As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_ra_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFreeSpace As System.Windows.Forms.Label
    Friend WithEvents lblTimeCount As System.Windows.Forms.Label
    Friend WithEvents mu_confirm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_speed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_sh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnForward As System.Windows.Forms.Button
    Friend WithEvents btnRewind As System.Windows.Forms.Button
    Friend WithEvents mu_tr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_rep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_pp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_Las As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_Pla As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_play As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_pause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_stop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_prev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_skipBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_skipForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_sh_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_speedUp As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents savePlaylistDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mu_speedDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_pb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_ope_pl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mu_au As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mu_vi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents openFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CPNotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents saveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pls_fm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pls_au As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pls_v As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pls_li As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timerUsb As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MiniMode As System.Windows.Forms.Label
    Friend WithEvents VolUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VViideosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViideosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuffleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReverseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullscreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitFullscreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationExtractorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviousPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkipBackwardsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowDialogs5ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideWindowToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeArtworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenContainingLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsPlayedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToBeginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMetadataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayItemNextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MergeWithNextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyFilePathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetPlaybackTimesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListTagsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JumpToArtistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShuffleFromHereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
