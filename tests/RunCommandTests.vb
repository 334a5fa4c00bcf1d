''' <summary>
''' Tests the Run Command dialog and what happens at the alarm when it is turned on. EnterRunCommand
''' opens the dialog from a main form, lets a test fill its fields and presses OK. The confirmed
''' values are checked by starting the main form again and reading the shared fields it loads. At
''' the alarm, the command runs in place of the music, the keys are sent after the delay, and the
''' get-up song follows.
''' </summary>
Public Class RunCommandTests

    ''' <summary>
    ''' Opens Control > Run Command, lets fill change its fields and confirms with OK.
    ''' </summary>
    Friend Shared Sub EnterRunCommand(ByVal form As frmMain, ByVal fill As Action(Of frmRunCommand))
        WhenModal(Sub(dialog)
                      fill(CType(dialog, frmRunCommand))
                      CType(dialog, frmRunCommand).btnOk.PerformClick()
                  End Sub)
        ' The dialog is filled and confirmed while this click is still under way, so the callback
        ' must be registered first.
        form.RunCommandWhenAlarmGoesOffToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ConfirmedSettingsComeBackAfterARestart()
        OnUiThread(Sub()
                       EnterRunCommand(StartMain(), Sub(dialog)
                                                        dialog.txtCommand.Text = "/bin/sleep"
                                                        dialog.txtCommandLineArguments.Text = "30"
                                                        dialog.txtSendKeys.Text = "abc"
                                                        dialog.txtDelay.Text = "5000"
                                                        dialog.chkStopOnExit.Checked = True
                                                        dialog.chkEnabled.Checked = True
                                                    End Sub)
                       ' The form is started and closed, then started again, so the values must
                       ' survive a restart through the stored settings.
                       StartMain().Close()
                       StartMain()
                       Assert.Equal("/bin/sleep", strRunCommandAtAlarm)
                       Assert.Equal("30", strRunCommandCmdLineArguments)
                       Assert.Equal("abc", strSendKeys)
                       ' A typed delay of 5000 comes back as 1000.
                       Assert.Equal(1000, intSendKeysDelay)
                       Assert.True(blnRunCommandStopAtExit)
                       Assert.True(blnRunCommandAtAlarm)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ABlankCommandUnticksEnabledAndANegativeDelayBecomesZero()
        OnUiThread(Sub()
                       EnterRunCommand(StartMain(), Sub(dialog)
                                                        dialog.txtCommand.Text = ""
                                                        dialog.txtDelay.Text = "-5"
                                                        dialog.chkEnabled.Checked = True
                                                    End Sub)
                       ' With a blank command, the enabled tick is dropped and RunCommand/Set is
                       ' stored as "False". A delay of -5 is raised to 0.
                       Assert.False(blnRunCommandAtAlarm)
                       Assert.Equal(0, intSendKeysDelay)
                       Assert.Equal("False", GetSetting("RunCommand", "Set"))
                   End Sub)
    End Sub

    <Fact>
    Public Sub AtTheAlarmTheCommandRunsInsteadOfTheMusicThenTheKeysAndTheGetUpSongAndExitStopsIt()
        OnUiThread(Sub()
                       SetSetting("Music", "Player", "/bin/true")
                       SetSetting("Music", "Filename", MakeWav(1))
                       SetSetting("GetUpNow", "Song", MakeWav(1))
                       SetSetting("GetUpNow", "Time", "0")
                       SetSetting("GetUpNow", "Set", "True")
                       EnterRunCommand(StartMain(), Sub(dialog)
                                                        dialog.txtCommand.Text = "/bin/sleep"
                                                        dialog.txtCommandLineArguments.Text = "30"
                                                        dialog.txtSendKeys.Text = "abc"
                                                        dialog.txtDelay.Text = "1"
                                                        dialog.chkStopOnExit.Checked = True
                                                        dialog.chkEnabled.Checked = True
                                                    End Sub)
                       Dim form As frmMain = StartMain()
                       ' The Get Up Now check runs each minute; a test can't wait that long.
                       form.tmrRunCommandWakeUpNow.Interval = 100
                       ' Setting the picker to now makes the alarm due as soon as it is armed.
                       form.DateTimePicker1.Value = Now
                       form.btnStartTimer.PerformClick()
                       Assert.True(PumpUntil(Function() form.tmrSendKeys.Enabled))
                       ' A typed delay of 1 gives the key timer an interval of 1000.
                       Assert.Equal(1000, form.tmrSendKeys.Interval)
                       Dim intCommand As Integer = form.procRunCommand.Id
                       Assert.False(form.procRunCommand.HasExited)
                       ' Nothing is logged yet, because the command has run instead of the music
                       ' player.
                       Assert.Equal("", strLog)
                       ' Once the key timer stops, the faster get-up check plays the song, and
                       ' that play is the first entry in the log.
                       Assert.True(PumpUntil(Function() Not form.tmrSendKeys.Enabled))
                       Assert.True(PumpUntil(Function() strLog <> ""))
                       Assert.Contains(strOverrideSong, strLog)
                       form.Close()
                       ' Stop On Exit was ticked, so closing the main form must end the command.
                       ' Its directory under /proc goes away once the process is gone.
                       Assert.True(PumpUntil(Function() Not IO.Directory.Exists("/proc/" & intCommand)))
                   End Sub)
    End Sub
End Class
