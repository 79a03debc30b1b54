Namespace Classic_Player
Public Class Search
    ''' <summary>
    ''' Selects the first playlist entry that contains the text, ignoring case.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        For i As Integer = 0 To Main.lbPlaylist.Items.Count - 1
            If InStr(Main.lbPlaylist.Items(i), txtSearch.Text, CompareMethod.Text) > 0 Then
                Main.lbPlaylist.SelectedIndex = i
                Me.Close()
                Exit Sub
            End If
        Next
        MsgBox("No playlist entry contains """ & txtSearch.Text & """.", MsgBoxStyle.Information, "Search")
    End Sub
End Class
End Namespace
