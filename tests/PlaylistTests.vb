''' <summary>
''' Tests the playlist menu: adding the shown file, showing and deleting entries, playing a random
''' entry, and the rule that random mode needs two entries. ShownPlaylist opens Show and returns the
''' numbered text it displays. The playlist is stored as File1 to File15 and counted in
''' intPlaylistCount. Each entry is shown as two spaces, its number, a parenthesis, three spaces and
''' the path.
''' </summary>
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
                           ' Each Add raises a message box, and closing it lets the click return.
                           WhenModal(Sub(box) box.Close())
                           form.AddToolStripMenuItem.PerformClick()
                       Next
                       Assert.Equal("  1)   /music/a.mp3" & vbNewLine & "  2)   /music/b.mp3" & vbNewLine, ShownPlaylist(form))
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AddStoresUpToFifteenFilesAndRefusesTheSixteenth()
        OnUiThread(Sub()
                       Dim form As frmMain = StartMain()
                       ' Sixteen adds. The last one must be refused, leaving 15 entries.
                       For i As Integer = 1 To 16
                           form.lblMusic.Text = "/music/" & i & ".mp3"
                           WhenModal(Sub(box) box.Close())
                           form.AddToolStripMenuItem.PerformClick()
                       Next
                       Assert.Equal(15, intPlaylistCount)
                       Assert.Equal("/music/15.mp3", GetSetting("Playlist", "File15"))
                       ' Slot 16 was never written, so reading it gives Nothing.
                       Assert.Null(GetSetting("Playlist", "File16"))
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub DeleteIgnoresANumberOutOfRangeRenumbersAndClosingStoresAllFifteenSlots()
        OnUiThread(Sub()
                       For i As Integer = 1 To 5
                           SetSetting("Playlist", "File" & i, "/music/" & i & ".mp3")
                       Next
                       Dim intCountAfterSix As Integer
                       Dim strShown As String = Nothing
                       WhenModal(Sub(dialog)
                                     Dim delete As frmDeleteItemFromPlaylist = CType(dialog, frmDeleteItemFromPlaylist)
                                     ' Number 6 is past the five entries, so it is ignored and the
                                     ' count stays at 5.
                                     delete.txtNumber.Text = "6"
                                     delete.btnDelete.PerformClick()
                                     intCountAfterSix = intPlaylistCount
                                     ' Deleting number 3 moves the later entries up: 4.mp3 becomes
                                     ' number 3 and 5.mp3 becomes number 4.
                                     delete.txtNumber.Text = "3"
                                     delete.btnDelete.PerformClick()
                                     strShown = delete.txtPlaylist.Text
                                     delete.btnExit.PerformClick()
                                 End Sub)
                       StartMain().DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal(5, intCountAfterSix)
                       Assert.Equal("  1)   /music/1.mp3" & vbNewLine & "  2)   /music/2.mp3" & vbNewLine &
                                    "  3)   /music/4.mp3" & vbNewLine & "  4)   /music/5.mp3" & vbNewLine, strShown)
                       Assert.Equal("/music/4.mp3", GetSetting("Playlist", "File3"))
                       ' After Exit all fifteen slots are written, with the emptied ones as empty
                       ' strings, so File5 and File15 read back blank rather than Nothing.
                       Assert.Equal("", GetSetting("Playlist", "File5"))
                       Assert.Equal("", GetSetting("Playlist", "File15"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PlayOneRandomFilePlaysAFileOfThePlaylist()
        OnUiThread(Sub()
                       SetSetting("Music", "Player", "/bin/true")
                       SetSetting("Playlist", "File1", "/music/a.mp3")
                       SetSetting("Playlist", "File2", "/music/b.mp3")
                       ' Playlist/Enabled turns random mode on, so Test plays one of the two
                       ' entries instead of a music filename.
                       SetSetting("Playlist", "Enabled", "True")
                       Dim form As frmMain = StartMain()
                       form.btnPlay.PerformClick()
                       Assert.Contains(form.lblMusic.Text, {"/music/a.mp3", "/music/b.mp3"})
                       ' A random entry is passed to the player as it stands, without quotes.
                       Assert.Equal(form.lblMusic.Text, form.procMusicPlayer.StartInfo.Arguments)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ARandomModeWithFewerThanTwoFilesIsUnticked()
        OnUiThread(Sub()
                       SetSetting("Playlist", "File1", "/music/a.mp3")
                       Dim form As frmMain = StartMain()
                       WhenModal(Sub(box) box.Close())
                       ' With only one entry, ticking the box raises a message, clears the tick
                       ' again and stores "False".
                       form.chkPlayRandomFromPlaylist.Checked = True
                       Assert.False(form.chkPlayRandomFromPlaylist.Checked)
                       Assert.Equal("False", GetSetting("Playlist", "Enabled"))
                       form.Close()
                   End Sub)
    End Sub
End Class
