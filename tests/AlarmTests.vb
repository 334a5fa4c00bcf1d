''' <summary>
''' Drives frmMain's alarm through its buttons and Control menu: arming with Start Timer, the tick
''' that plays at the set time, and turning the timer off, skipping and stopping. Each test stores
''' its settings before StartMain, because the form picks them up as it starts. The player from
''' SleepingPlayer is still running after a play, so the skip and stop paths can be checked on a
''' live process.
''' </summary>
Public Class AlarmTests

    <Fact>
    Public Sub StartTimerWithNoFileNeedsARandomPlaylistMode()
        OnUiThread(Sub()
                       ' The playlist has two entries and no music filename is stored. With random
                       ' mode off, Start Timer has nothing to play, so it must show a box titled
                       ' "Start Timer" and leave the timer off.
                       SetSetting("Playlist", "File1", "a.wav")
                       SetSetting("Playlist", "File2", "b.wav")
                       Dim strTitle As String = Nothing
                       WhenModal(Sub(box)
                                     strTitle = box.Text
                                     box.Close()
                                 End Sub)
                       Dim form As frmMain = StartMain()
                       form.btnStartTimer.PerformClick()
                       Assert.Equal("Start Timer", strTitle)
                       Assert.False(form.tmrAlarm.Enabled)
                       Assert.Equal("Start Timer", form.btnStartTimer.Text)
                       ' Ticking random mode with two entries, and setting a time an hour ahead,
                       ' lets the same click arm the timer.
                       form.chkPlayRandomFromPlaylist.Checked = True
                       form.DateTimePicker1.Value = Now.AddHours(1)
                       form.btnStartTimer.PerformClick()
                       Assert.True(form.tmrAlarm.Enabled)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartTimerArmsAndAtTheSetTimePlaysTheFileAndFreesTheControls()
        OnUiThread(Sub()
                       SetSetting("Music", "Player", "/bin/true")
                       SetSetting("Music", "Filename", MakeWav(1))
                       Dim form As frmMain = StartMain()
                       ' The alarm is set one second ahead so it fires soon after arming.
                       ' Something appearing in strLog marks the play at the alarm.
                       form.DateTimePicker1.Value = Now.AddSeconds(1)
                       form.btnStartTimer.PerformClick()
                       Assert.True(form.tmrAlarm.Enabled)
                       Assert.Equal("Started", form.btnStartTimer.Text)
                       ' While the alarm is armed, all four controls that could change it are
                       ' disabled.
                       Assert.False(form.btnStartTimer.Enabled OrElse form.btnAdd.Enabled OrElse form.btnReset.Enabled OrElse form.DateTimePicker1.Enabled)
                       Assert.True(PumpUntil(Function() strLog <> ""))
                       Assert.False(form.tmrAlarm.Enabled)
                       Assert.Equal("", form.lblAlarmTime.Text)
                       Assert.True(form.btnStartTimer.Enabled AndAlso form.btnAdd.Enabled AndAlso form.btnReset.Enabled AndAlso form.DateTimePicker1.Enabled)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ControlMenuTimerOffDisarmsSkipPlaysAgainAndStopKillsAndDisarms()
        OnUiThread(Sub()
                       SetSetting("Music", "Player", SleepingPlayer())
                       SetSetting("Music", "Filename", MakeWav(1))
                       Dim form As frmMain = StartMain()
                       form.DateTimePicker1.Value = Now.AddHours(1)
                       form.btnStartTimer.PerformClick()
                       form.OffToolStripMenuItem.PerformClick()
                       Assert.False(form.tmrAlarm.Enabled)
                       Assert.True(form.btnStartTimer.Enabled)

                       form.btnPlay.PerformClick()
                       ' The first player is kept as its own Process so the test can still wait on
                       ' it after the skip has put a new player in procMusicPlayer.
                       Dim first As Process = Process.GetProcessById(form.procMusicPlayer.Id)
                       form.SkipToNextSongToolStripMenuItem.PerformClick()
                       Assert.True(first.WaitForExit(5000))
                       Assert.False(form.procMusicPlayer.HasExited)
                       ' Two plays have happened so far. Each log entry ends in CrLf, so splitting
                       ' gives three pieces, and the last one is empty.
                       Assert.Equal(3, Split(strLog, vbCrLf).Length)

                       form.btnStartTimer.PerformClick()
                       form.btnPlay.PerformClick()
                       ' Stop must end the running player and also disarm the timer that was armed
                       ' just before.
                       form.StopToolStripMenuItem.PerformClick()
                       Assert.True(form.procMusicPlayer.WaitForExit(5000))
                       Assert.False(form.tmrAlarm.Enabled)
                       Assert.True(form.btnStartTimer.Enabled)
                       form.Close()
                   End Sub)
    End Sub
End Class
