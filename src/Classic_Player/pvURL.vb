' A small dialog takes an address typed into TextBox1, gives it to the media player on the Main
' form and starts playback. Button2 closes the dialog without playing anything.
Namespace Classic_Player
Public Class pvURL
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' On success the Main playback menu items are enabled and the dialog closes. If any
            ' exception is thrown, its message is shown and the dialog stays open.
            Main.AxWindowsMediaPlayer1.URL = (TextBox1.Text)
            Main.AxWindowsMediaPlayer1.Ctlcontrols.play()
            Main.mu_pause.Enabled = True
            Main.mu_stop.Enabled = True
            Main.mu_play.Enabled = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Only an empty box disables Button1, so text made only of spaces still enables it.
        If TextBox1.Text = "" Then Button1.Enabled = False Else Button1.Enabled = True
    End Sub
End Class
End Namespace
