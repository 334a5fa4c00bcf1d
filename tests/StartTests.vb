''' <summary>
''' Checks what the main form shows when it starts and what it keeps when it closes: the stored
''' filename, the playlist count, random mode and the minutes choice, plus the Add and Reset buttons
''' acting on the date picker.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsStoredSettingsAndExitStoresMinutes()
        OnUiThread(Sub()
                       SetSetting("Music", "Filename", "/music/song.mp3")
                       SetSetting("Playlist", "File1", "/music/a.mp3")
                       SetSetting("Playlist", "File2", "/music/b.mp3")
                       SetSetting("Playlist", "Enabled", "True")
                       ' The stored index selects an entry in the minutes list. A changed index is
                       ' stored on close and comes back on the next start.
                       SetSetting("Time", "SelectedIndex", "4")
                       Dim form As frmMain = StartMain()
                       Assert.Equal("/music/song.mp3", form.lblMusic.Text)
                       Assert.Equal(2, intPlaylistCount)
                       Assert.True(form.chkPlayRandomFromPlaylist.Checked)
                       Assert.Equal(4, form.lstBoxAdd.SelectedIndex)

                       form.lstBoxAdd.SelectedIndex = 9
                       form.Close()
                       Assert.Equal(9, StartMain().lstBoxAdd.SelectedIndex)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFreshStartOffers20MinutesWhichAddPutsOnThePickerAndResetSetsNow()
        OnUiThread(Sub()
                       Dim form As frmMain = StartMain()
                       ' With nothing stored, the minutes list selects 20, so Add moves 07:00 to
                       ' 07:20.
                       Assert.Equal(20, form.lstBoxAdd.SelectedItem)
                       Dim dteSet As New Date(2026, 12, 15, 7, 0, 0)
                       form.DateTimePicker1.Value = dteSet
                       form.btnAdd.PerformClick()
                       Assert.Equal(dteSet.AddMinutes(20), form.DateTimePicker1.Value)
                       Dim dteReset As Date = Now
                       form.btnReset.PerformClick()
                       ' Reset sets the picker to the current time, somewhere between just before
                       ' and just after the click.
                       Assert.InRange(form.DateTimePicker1.Value, dteReset, Now)
                       form.Close()
                   End Sub)
    End Sub
End Class
