Public Class frmShowPlaylist

    Private Sub frmShowPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Numbered as in frmDeleteItemFromPlaylist, so the numbers match there.
        txtPlaylist.Text = NumberedPlaylist()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
