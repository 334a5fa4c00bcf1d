''' <summary>
''' Checks the Configure Get Up Now dialog and the song it schedules. ConfigureGetUpNow opens the
''' dialog from a newly started main form and hands it to the test to work. The tests then read back
''' the stored GetUpNow settings and the shared fields. The last test shows that once the first song
''' has played and the set minutes have passed, the next play starts the get-up song instead.
''' </summary>
Public Class GetUpNowTests

    ''' <summary>
    ''' Opens Control > Configure Get Up Now and lets answer work its dialog.
    ''' </summary>
    Private Shared Sub ConfigureGetUpNow(ByVal answer As Action(Of frmGetUpNow))
        ' The callback is registered before the menu click, because the dialog is worked while
        ' that click has not yet returned.
        WhenModal(Sub(dialog) answer(CType(dialog, frmGetUpNow)))
        StartMain().ConfigureGetUpNowToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub OkStoresTheSongTheMinutesClampedTo100AndSet()
        OnUiThread(Sub()
                       Dim strSong As String = MakeWav(1)
                       ConfigureGetUpNow(Sub(getUp)
                                             ' WhenAsked answers the file picker that the song
                                             ' button opens. The minutes answer of 500 is then
                                             ' stored as 100.
                                             WhenAsked(strSong)
                                             getUp.btnSelectOverrideSong.PerformClick()
                                             WhenAsked("500")
                                             getUp.btnSetOverrideTime.PerformClick()
                                             getUp.btnOk.PerformClick()
                                         End Sub)
                       Assert.Equal(strSong, GetSetting("GetUpNow", "Song"))
                       Assert.Equal("100", GetSetting("GetUpNow", "Time"))
                       Assert.Equal("True", GetSetting("GetUpNow", "Set"))
                       Assert.Equal(100, intOverrideTime)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ABlankSongTurnsGetUpNowOff()
        OnUiThread(Sub()
                       ConfigureGetUpNow(Sub(getUp)
                                             getUp.chkGetUpNowEnabled.Checked = True
                                             getUp.btnOk.PerformClick()
                                         End Sub)
                       Assert.False(blnOverrideSong)
                       Assert.Equal("False", GetSetting("GetUpNow", "Set"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub OnceTheFirstSongHasPlayedAndTheMinutesHavePassedTheGetUpSongPlays()
        OnUiThread(Sub()
                       Dim strFirst As String = MakeWav(1)
                       Dim strGetUp As String = MakeWav(1)
                       SetSetting("Music", "Player", "/bin/true")
                       SetSetting("Music", "Filename", strFirst)
                       SetSetting("GetUpNow", "Song", strGetUp)
                       ' Zero minutes, so the very next play after the first one is late enough.
                       SetSetting("GetUpNow", "Time", "0")
                       SetSetting("GetUpNow", "Set", "True")
                       Dim form As frmMain = StartMain()
                       form.btnPlay.PerformClick()
                       Assert.Equal(strFirst, form.lblMusic.Text)
                       form.btnPlay.PerformClick()
                       Assert.Equal(strGetUp, form.lblMusic.Text)
                       ' The player is given the get-up song's path inside double quotes.
                       Assert.Equal("""" & strGetUp & """", form.procMusicPlayer.StartInfo.Arguments)
                       form.Close()
                   End Sub)
    End Sub
End Class
