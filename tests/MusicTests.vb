''' <summary>
''' Covers choosing and playing the music file: the open dialog, Test and Stop on the player
''' process, logging of plays, a player that cannot start, editing the filename by hand and choosing
''' the music player. Each test stores its settings before StartMain, then clicks through frmMain
''' and checks the form, the stored settings and strLog. A logged play ends in two spaces, the
''' quoted file and a line break.
''' </summary>
Public Class MusicTests

    <Fact>
    Public Sub SelectMusicFileShowsAndStoresItAndRemembersItsFolder()
        OnUiThread(Sub()
                       ' A folder of its own: closing Mono's file dialog while it still makes
                       ' thumbnails of the images in the shared temp folder can deadlock.
                       Dim strFile As String = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "song.wav")
                       ' The file is moved into the new folder as song.wav, which gives a known
                       ' path to check below.
                       IO.File.Move(MakeWav(1), strFile)
                       Dim form As frmMain = StartMain()
                       WhenAsked(strFile)
                       form.btnOpen.PerformClick()
                       Assert.Equal(strFile, form.lblMusic.Text)
                       Assert.Equal(strFile, GetSetting("Music", "Filename"))
                       Dim strFolder As String = Nothing
                       ' The second open is cancelled by closing the dialog. Only its starting
                       ' folder matters here, and it must be the folder of the file chosen first.
                       WhenModal(Sub(dialog)
                                     strFolder = form.OpenFileDialog1.InitialDirectory
                                     dialog.Close()
                                 End Sub)
                       form.btnOpen.PerformClick()
                       Assert.Equal(IO.Path.GetDirectoryName(strFile), strFolder)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub TestStartsThePlayerWithTheFileQuotedAndLogsItAndStopKillsIt()
        OnUiThread(Sub()
                       Dim strFile As String = MakeWav(1)
                       SetSetting("Music", "Player", SleepingPlayer())
                       SetSetting("Music", "Filename", strFile)
                       Dim form As frmMain = StartMain()
                       form.btnPlay.PerformClick()
                       ' Quoting the path keeps a path that contains spaces as a single argument
                       ' for the player.
                       Assert.Equal("""" & strFile & """", form.procMusicPlayer.StartInfo.Arguments)
                       Assert.False(form.procMusicPlayer.HasExited)
                       Assert.EndsWith("  """ & strFile & """" & vbCrLf, strLog)
                       form.btnStop.PerformClick()
                       ' Stop must end the player within five seconds.
                       Assert.True(form.procMusicPlayer.WaitForExit(5000))
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub WithTheLogOffAPlayIsNotLogged()
        OnUiThread(Sub()
                       SetSetting("Log", "Set", "Off")
                       SetSetting("Music", "Player", "/bin/true")
                       SetSetting("Music", "Filename", MakeWav(1))
                       Dim form As frmMain = StartMain()
                       form.btnPlay.PerformClick()
                       ' The test waits for the player to exit, so the play has finished before
                       ' strLog is checked.
                       Assert.True(form.procMusicPlayer.WaitForExit(5000))
                       Assert.Equal("", strLog)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub APlayerThatDoesNotExistShowsTheErrorAndLogsNothing()
        OnUiThread(Sub()
                       SetSetting("Music", "Player", "/nonexistent/player")
                       SetSetting("Music", "Filename", MakeWav(1))
                       Dim strTitle As String = Nothing
                       WhenModal(Sub(box)
                                     strTitle = box.Text
                                     box.Close()
                                 End Sub)
                       ' Starting a player that does not exist fails. The form shows a box titled
                       ' "Play Music" and logs nothing, so a play is logged only after a
                       ' successful start.
                       StartMain().btnPlay.PerformClick()
                       Assert.Equal("Play Music", strTitle)
                       Assert.Equal("", strLog)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ModifyFilenameStoresAnEditedNameAndABlankAnswerKeepsTheOld()
        OnUiThread(Sub()
                       Dim form As frmMain = StartMain()
                       ' An answer with arguments after the path is stored exactly as typed.
                       WhenAsked("/music/a.mp3 /fullscreen")
                       form.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.PerformClick()
                       Assert.Equal("/music/a.mp3 /fullscreen", GetSetting("Music", "Filename"))
                       ' A blank answer keeps the old filename, so the label still shows the
                       ' earlier text.
                       WhenAsked("")
                       form.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.PerformClick()
                       Assert.Equal("/music/a.mp3 /fullscreen", form.lblMusic.Text)
                       form.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub APlayerChosenInSettingsOrSetToTheDefaultIsStored()
        OnUiThread(Sub()
                       Dim strChosen As String = Nothing
                       ' The player is read back between the two buttons, before Set Default
                       ' replaces it.
                       WhenModal(Sub(dialog)
                                     Dim settings As frmChangeMusicPlayer = CType(dialog, frmChangeMusicPlayer)
                                     WhenAsked("/bin/true")
                                     settings.btnSelectMusicPlayer.PerformClick()
                                     strChosen = GetSetting("Music", "Player")
                                     ' Set Default must overwrite the chosen player both in the
                                     ' stored setting and in strSavedMusicPlayer.
                                     settings.btnSetDefaultValue.PerformClick()
                                     settings.btnExit.PerformClick()
                                 End Sub)
                       StartMain().MusicPlayerToolStripMenuItem.PerformClick()
                       Assert.Equal("/bin/true", strChosen)
                       Assert.Equal("C:\Program Files\Windows Media Player\wmplayer.exe", GetSetting("Music", "Player"))
                       Assert.Equal("C:\Program Files\Windows Media Player\wmplayer.exe", strSavedMusicPlayer)
                   End Sub)
    End Sub
End Class
