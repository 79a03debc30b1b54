Namespace Classic_Player
Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MediaPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents PlaylistBox As System.Windows.Forms.ListBox
    Friend WithEvents PlaybackTimer As System.Windows.Forms.Timer
    Friend WithEvents MainMenuBar As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMediaDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RepeatOnRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RepeatOffRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PlaylistContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PlayContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryListBox As System.Windows.Forms.ListBox
    Friend WithEvents NowPlayingLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents PauseButton As System.Windows.Forms.Button
    Friend WithEvents StopButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents VolumeTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysOnTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
End Class
End Namespace
