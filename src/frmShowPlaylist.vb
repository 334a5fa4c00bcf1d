Public Class frmShowPlaylist

    Private Sub frmShowPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        Dim strTemp As String = ""

        ' Numbered and padded as in frmDeleteItemFromPlaylist, so the numbers match there.
        For i = 1 To intPlaylistCount
            If i < 10 Then
                strTemp &= "  "
            End If
            strTemp &= i.ToString & ")   " & strPlayList(i) & vbNewLine
        Next
        txtPlaylist.Text = strTemp
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
