Namespace Classic_Player
Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem83 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem84 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem85 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem86 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem76 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem77 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem78 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem79 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem67 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem68 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pctrbx_album As System.Windows.Forms.PictureBox
    Friend WithEvents menu_powerby_icons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuItem81 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntmenu_skins As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
