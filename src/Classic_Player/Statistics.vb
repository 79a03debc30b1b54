Namespace Classic_Player
Public Class Statistics
    Private Sub Statistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This counts list items, so duplicate entries each count once.
        lblTracks.Text = "Tracks in playlist: " & Main.lbPlaylist.Items.Count
        ' The Nothing check comes first because reading name or durationString through a missing
        ' media object would throw a NullReferenceException.
        If Main.AxWindowsMediaPlayer1.currentMedia Is Nothing Then
            lblCurrent.Text = "Current track: none"
        Else
            lblCurrent.Text = "Current track: " & Main.AxWindowsMediaPlayer1.currentMedia.name & " (" & Main.AxWindowsMediaPlayer1.currentMedia.durationString & ")"
        End If
    End Sub
End Class
End Namespace
