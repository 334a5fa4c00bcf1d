''' <summary>
''' Checks Play All mode, where each play re-arms the alarm for the end of the song so that the
''' alarm's tick starts the next song. StartWithPlayAll stores /bin/true as the player, puts the
''' same file in both playlist slots and turns Play All on before starting the main form.
''' </summary>
Public Class PlayAllTests

    Private Shared Function StartWithPlayAll(ByVal strFile As String) As frmMain
        SetSetting("Music", "Player", "/bin/true")
        SetSetting("Playlist", "File1", strFile)
        SetSetting("Playlist", "File2", strFile)
        SetSetting("Playlist", "Play All", "True")
        Return StartMain()
    End Function

    <Fact>
    Public Sub TestReArmsTheAlarmForTheEndOfTheSongAndItsTickPlaysTheNext()
        OnUiThread(Sub()
                       Dim form As frmMain = StartWithPlayAll(MakeWav(3))
                       Dim dteClicked As Date = Now
                       form.btnPlay.PerformClick()
                       ' 3 s of song and 1 s more.
                       Assert.True(form.tmrAlarm.Enabled)
                       ' Example: clicked at 07:00:00 with a 3 s song, the picker must fall
                       ' between 07:00:03.9 and just over four seconds after the click returned.
                       Assert.InRange(form.DateTimePicker1.Value, dteClicked.AddSeconds(3.9), Now.AddSeconds(4.1))
                       Assert.Equal("Alarm time is " & form.DateTimePicker1.Value, form.lblAlarmTime.Text)
                       ' Three log pieces mean two plays: the one that was clicked and the one the
                       ' re-armed alarm started.
                       Assert.True(PumpUntil(Function() Split(strLog, vbCrLf).Length = 3, 8), strLog)
                       Assert.True(form.tmrAlarm.Enabled)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ASongOverAnHourReArmsTheAlarmForItsWholeLength()
        OnUiThread(Sub()
                       Dim strWav As String = MakeWav(3602)
                       Dim form As frmMain = StartWithPlayAll(strWav)
                       Dim dteClicked As Date = Now
                       form.btnPlay.PerformClick()
                       ' A length of one hour and two seconds must count as 3602 s, plus the extra
                       ' second.
                       Assert.InRange(form.DateTimePicker1.Value, dteClicked.AddSeconds(3602.9), Now.AddSeconds(3603.1))
                       form.Close()
                       ' The hour-long WAV is about 29 MB; other temp files are small and stay.
                       IO.File.Delete(strWav)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AFileWhoseLengthCannotBeReadEndsTheChain()
        OnUiThread(Sub()
                       Dim form As frmMain = StartWithPlayAll(TempFile(".wav", "not a sound"))
                       form.btnPlay.PerformClick()
                       ' The length of this text file cannot be read as sound, so nothing is
                       ' re-armed and the alarm label stays empty.
                       Assert.False(form.tmrAlarm.Enabled)
                       Assert.Equal("", form.lblAlarmTime.Text)
                       form.Close()
                   End Sub)
    End Sub
End Class
