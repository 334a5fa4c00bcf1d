Public Class PlaylistTests

    Private Shared Function ShownPlaylist(ByVal form As frmMain) As String
        Dim strShown As String = Nothing
        WhenModal(Sub(dialog)
                      strShown = CType(dialog, frmShowPlaylist).txtPlaylist.Text
                      CType(dialog, frmShowPlaylist).btnExit.PerformClick()
                  End Sub)
        form.ShowToolStripMenuItem.PerformClick()
        Return strShown
    End Function

    <Fact>
    Public Sub ShowListsTheAddedFilesNumberedInOrder()
        OnUiThread(Sub()
                       Dim form As frmMain = StartMain()
                       Assert.Equal("", ShownPlaylist(form))
                       For Each strFile As String In {"/music/a.mp3", "/music/b.mp3"}
                           form.lblMusic.Text = strFile
                           WhenModal(Sub(box) box.Close())
                           form.AddToolStripMenuItem.PerformClick()
                       Next
                       Assert.Equal("  1)   /music/a.mp3" & vbNewLine & "  2)   /music/b.mp3" & vbNewLine, ShownPlaylist(form))
                       form.Close()
                   End Sub)
    End Sub
End Class
