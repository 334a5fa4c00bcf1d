' An alarm clock form: when the picker's time arrives it starts an external music player on a
' chosen file or a playlist entry, or runs a configured command instead. Load reads all settings
' from the HKCU registry into fields and into shared values such as strPlayList, intPlaylistCount
' and strSavedMusicPlayer, and the handlers write changes back. tmrAlarm polls the picker, resets
' the controls and calls either procRunCommand or PlayMusic. PlayMusic picks the file, swaps in
' the override song once enough minutes have passed since the first song, and in play-all mode
' re-arms tmrAlarm for the end of the song. Load disables power saving and FormClosing kills both
' processes and enables it again.
Imports System.IO
Public Class frmMain

    Private blnPlayerStarted As Boolean 'Music player started
    Private blnFirstSong As Boolean 'First song played?
    Private blnRunCommandAtAlarmAlreadyStarted As Boolean 'Run command at alarm already started
    ''' <summary>
    ''' Set when the first song of an armed alarm starts, or when the run command starts with an
    ''' override song. PlayMusic and tmrRunCommandWakeUpNow_Tick measure intOverrideTime minutes
    ''' from it.
    ''' </summary>
    Private dteFirstSong As Date 'Start time of first song
    Private strSavedMusicFilename As String 'Saved music filename
    ''' <summary>
    ''' Files already played in play-all mode, in slots 1 to 15. Slots 0 and 16 are not used.
    ''' </summary>
    Private strPlayMemory(16) As String 'Music played.
    ''' <summary>
    ''' The list index read at Load. It is kept as text and compared with Val at close, so an
    ''' unchanged index is not written again.
    ''' </summary>
    Private strSavedSelectedIndex As String 'Saved SelectedIndex
    Private strLastFolder As String 'Last used folder
    ''' <summary>
    ''' One Random instance is reused for every draw, so successive picks come from one sequence
    ''' instead of reseeding on each call.
    ''' </summary>
    Dim generator As New Random
    Dim randomValue As Integer 'Random number for playlist
    ''' <summary>
    ''' Number of filled strPlayMemory slots. It is reset to 0 after reaching 15.
    ''' </summary>
    Dim intPlayMemoryCounter As Integer 'Count 15 played music files

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Falls back to the Music folder when the remembered folder no longer exists.
        If My.Computer.FileSystem.DirectoryExists(strLastFolder) Then
            OpenFileDialog1.InitialDirectory = strLastFolder
        Else
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyMusic
        End If
        ' Cleared so the dialog does not preselect the previous file.
        OpenFileDialog1.FileName = ""
        ' The dialog result is not checked here. A confirmed choice is handled in
        ' OpenFileDialog1_FileOk, which is raised only when the user accepts a file.
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        lblMusic.Text = OpenFileDialog1.FileName
        If lblMusic.Text <> "" Then
            ' Remembered only in memory. Load resets strLastFolder to the Music folder on every
            ' start.
            strLastFolder = My.Computer.FileSystem.GetFileInfo(lblMusic.Text).DirectoryName
            ' A failed registry write is ignored. The selection still holds for this session.
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Filename", lblMusic.Text)
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Chooses what to play, starts procMusicPlayer on it, logs it and, in play-all mode, schedules
    ''' the next song. The steps run in order, so a later rule overrides an earlier one: a one-off
    ''' random pick, then a play-all pick, then the override song. tmrAlarm_Tick, btnPlay_Click, the
    ''' skip menu and tmrRunCommandWakeUpNow_Tick all call it.
    ''' </summary>
    Private Sub PlayMusic()
        Dim strParse As String
        Dim strDuration As String = ""
        Dim intDuration As Integer = 0

        'Select random alarm song from playlist
        If chkPlayRandomFromPlaylist.Checked = True Then
            ' Next(1, count + 1) returns 1 to count inclusive, which matches the 1-based playlist
            ' slots. With 3 entries it yields 1, 2 or 3.
            randomValue = generator.Next(1, intPlaylistCount + 1) 'Random number playlist.
            lblMusic.Text = strPlayList(randomValue)
        End If

        ' When both boxes are checked, this pick replaces the one made just above.
        If chkPlayAllFilesRandomly.Checked = True Then
            ' Once 15 files are remembered the memory is cleared, so any file may be drawn again.
            If intPlayMemoryCounter = 15 Then 'If 15 songs are played all songs can be played again.
                For i = 1 To 15
                    strPlayMemory(i) = ""
                Next
                intPlayMemoryCounter = 0
            End If

            Dim blnInPlayMemory As Boolean
            Dim x As Integer
            Dim intDraws As Integer = 0
            ' Draws again while the drawn file is already in strPlayMemory.
            Do
                blnInPlayMemory = False

                randomValue = generator.Next(1, intPlaylistCount + 1) 'Random number playlist.
                intDraws += 1

                For x = 1 To 15
                    If strPlayList(randomValue) = strPlayMemory(x) Then
                        blnInPlayMemory = True
                        Exit For
                    End If
                Next

                If x >= 15 Then blnInPlayMemory = False
                ' Caps the search. With 3 entries, all of them already remembered, the loop stops
                ' after 101 draws and accepts a repeat instead of spinning forever.
                If intDraws > 100 Then blnInPlayMemory = False
            Loop Until blnInPlayMemory = False
            ' Incremented before storing, so the memory fills slots 1 to 15.
            intPlayMemoryCounter += 1
            strPlayMemory(intPlayMemoryCounter) = strPlayList(randomValue)
            lblMusic.Text = strPlayList(randomValue)
        End If

        ' Applies only after the first song of this alarm run. For example, an override time of 10
        ' with the first song at 07:00 switches to the override song on any call from 07:10 on.
        If blnFirstSong = False And blnOverrideSong = True Then
            If DateDiff(DateInterval.Minute, dteFirstSong, Now) >= intOverrideTime Then
                lblMusic.Text = strOverrideSong
                strParse = lblMusic.Text
            End If
        End If

        ' A path to an existing file is quoted so spaces stay inside one argument, and only such a
        ' file gets a duration. Any other text goes through unquoted, so the label can hold a path
        ' followed by extra player arguments. In that case intDuration stays 0 and play-all does
        ' not re-arm.
        If My.Computer.FileSystem.FileExists(lblMusic.Text) = True Then
            strParse = """" & lblMusic.Text & """"
            strDuration = GetMusicDuration(lblMusic.Text)
            intDuration = ConvertDurationToMilliseconds(strDuration)
        Else
            strParse = lblMusic.Text
        End If
        ' An empty label starts nothing, for example after a random pick from an empty slot.
        If lblMusic.Text <> "" Then
            Try
                procMusicPlayer.StartInfo.FileName = strSavedMusicPlayer
                procMusicPlayer.StartInfo.Arguments = strParse 'Default file player Windows Media Player = C:\Program Files\Windows Media Player\Wmplayer.exe
                ' With shell execute off, strSavedMusicPlayer must be an executable path, and
                ' strParse becomes its command line.
                procMusicPlayer.StartInfo.UseShellExecute = False
                procMusicPlayer.Start()
                If blnLogOn = True Then
                    ' The log is kept in memory in strLog, one timestamped line per start.
                    strLog &= Now() & "  " & strParse & vbCrLf
                End If
                ' Only the first start after arming records dteFirstSong. btnStartTimer_Click sets
                ' blnFirstSong back to True.
                If blnFirstSong = True Then
                    dteFirstSong = Now()
                    blnFirstSong = False
                End If
                ' Lets Stop, Skip, Play and closing kill this process later.
                blnPlayerStarted = True
                ' In play-all mode the alarm re-arms itself for the end of this song, so the next
                ' tmrAlarm tick starts another song. A duration of "00:03:30" gives 210000 + 1000 =
                ' 211000 ms from now. A zero duration ends the chain.
                If chkPlayAllFilesRandomly.Checked And intDuration > 0 Then 'For playing all files from a playlist start new timer.
                    intDuration = intDuration + 1000
                    DateTimePicker1.Value = System.DateTime.Now.AddMilliseconds(intDuration)
                    lblAlarmTime.Text = "Alarm time is " & DateTimePicker1.Value
                    btnStartTimer.Text = "Started"
                    btnStartTimer.Enabled = False
                    btnAdd.Enabled = False
                    btnReset.Enabled = False
                    DateTimePicker1.Enabled = False
                    tmrAlarm.Enabled = True
                End If
            Catch ex As Exception
                ' On failure the message is shown and no next song is scheduled.
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Play Music")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Reads detail column 27 of the file through the Shell.Application COM object's folder view
    ''' and returns its text, which ConvertDurationToMilliseconds reads as hh:mm:ss. Any exception
    ''' returns "", which converts to 0 and ends the play-all chain.
    ''' </summary>
    Private Function GetMusicDuration(ByVal strMusicFile As String) As String
        Dim strDuration As String = ""
        Try
            Dim fileInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(strMusicFile)
            Dim strFiledirectory As String = fileInfo.DirectoryName
            Dim strFilename As String = fileInfo.Name
            Dim objShell As Shell32.Shell = CreateObject("Shell.Application")
            Dim objFolder As Shell32.Folder
            objFolder = objShell.NameSpace(strFiledirectory)
            Dim objFolderItem As Shell32.FolderItem
            objFolderItem = objFolder.ParseName(strFilename)
            strDuration = objFolder.GetDetailsOf(objFolderItem, 27)
            ' A zero reading is replaced by a fixed 00:04:04 (244000 ms), so the play-all chain
            ' still advances.
            If strDuration = "00:00:00" Then
                strDuration = "00:04:04"
            End If
        Catch ex As Exception

        End Try

        Return strDuration
    End Function

    ''' <summary>
    ''' The parameter has no type, so it is an Object. InStr and Mid treat it as text, and Val turns
    ''' any non-digits into 0. The largest two-digit fields, 99:99:99, give 356400000 + 5940000 +
    ''' 99000 ms, which still fits in an Integer.
    ''' </summary>
    Private Function ConvertDurationToMilliseconds(ByVal strDuration) As Integer
        Dim intDurationHours, intDurationMinutes, intDurationSeconds As Integer
        Dim intDurationMilliseconds As Integer = 0 'Return 0 if there is no duration.

        If InStr(strDuration, ":") > 0 Then
            ' Reads fixed positions of an "hh:mm:ss" string: hours at 1-2, minutes at 4-5 and
            ' seconds at 7-8, so "01:02:03" gives 3600000 + 2*60000 + 3*1000 = 3723000. Text with
            ' no colon returns 0.
            intDurationHours = CInt(Val(Mid(strDuration, 1, 2))) * 60 * 60 * 1000
            intDurationMinutes = CInt(Val(Mid(strDuration, 4, 2))) * 60 * 1000
            intDurationSeconds = CInt(Val(Mid(strDuration, 7, 2))) * 1000
            intDurationMilliseconds = intDurationHours + intDurationMinutes + intDurationSeconds
        End If

        Return intDurationMilliseconds
    End Function

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' The running player is killed first so only one player is tracked at a time.
        If blnPlayerStarted Then
            Try
                procMusicPlayer.Kill()
                blnPlayerStarted = False
            Catch ex As Exception
            End Try
        End If
        ' With an empty playlist a random draw would be Next(1, 1) = 1 and would set the label to
        ' the empty slot 1, so both random modes are switched off and the chosen file plays.
        If intPlaylistCount = 0 Then
            chkPlayRandomFromPlaylist.Checked = False
            chkPlayAllFilesRandomly.Checked = False
        End If
        PlayMusic()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The timer is stopped first so no tick starts a song during shutdown.
        tmrAlarm.Enabled = False
        If blnPlayerStarted Then
            Try 'Stop player
                procMusicPlayer.Kill()
            Catch ex As Exception
            End Try
        End If

        ' The command process is killed only when stopping it at exit is configured. Kill errors,
        ' such as a process that already ended, are ignored.
        If blnRunCommandAtAlarm = True And blnRunCommandStopAtExit = True Then
            Try 'Stop the command
                procRunCommand.Kill()
            Catch ex As Exception
            End Try
        End If


        ' Releases the resources held by both Process components.
        procMusicPlayer.Close()
        procRunCommand.Close()


        Try
            ' Str adds a leading space for positive numbers (Str(19) = " 19"), which Val ignores
            ' when the value is read back at Load.
            If Me.lstBoxAdd.SelectedIndex <> -1 AndAlso Me.lstBoxAdd.SelectedIndex <> Val(strSavedSelectedIndex) Then
                'Save SelectedIndex
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Time", "SelectedIndex", Str(Me.lstBoxAdd.SelectedIndex))
            End If
        Catch ex As Exception

        End Try
        ' Enable power saving settings
        PowerManagement.EnablePowerSaving()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Power saving stays off while the form is open, until FormClosing enables it again.
        PowerManagement.DisablePowerSaving() 'Call the function to disable power saving settings
        blnPlayerStarted = False
        blnFirstSong = True
        blnRunCommandAtAlarm = False
        blnRunCommandAtAlarmAlreadyStarted = False
        blnRunCommandStopAtExit = False
        intSendKeysDelay = 15

        intPlaylistCount = 0
        intPlayMemoryCounter = 0
        Dim i As Integer
        Dim strEnabled As String = "False"
        Dim strPlayAllFiles As String = "False"
        strSavedMusicFilename = ""
        strLastFolder = My.Computer.FileSystem.SpecialDirectories.MyMusic
        strLog = ""
        Dim strOverrideSongTime As String
        Dim strOverrideSongSet As String
        Dim strLogSet As String = "On"

        strRunCommandAtAlarm = ""
        strRunCommandCmdLineArguments = ""
        strSendKeys = ""

        strOverrideSongTime = ""
        strOverrideSongSet = ""

        ' Slot 0 of both arrays is never used.
        For i = 1 To 15
            strPlayList(i) = ""
            strPlayMemory(i) = ""
        Next

        ' All reads share one Try, so an exception on any read leaves that value and all later
        ' ones at the defaults set above.
        Try
            strSavedMusicFilename = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Filename", "") ' Read from registry
            strSavedMusicPlayer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Player", "C:\Program Files\Windows Media Player\wmplayer.exe") ' Read from registry
            strSavedSelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Time", "SelectedIndex", "19") ' Read from registry 19 = 20 minutes
            For i = 1 To 15
                strPlayList(i) = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "File" & i.ToString, "") ' Read from registry
            Next
            strEnabled = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Enabled", "False") ' Read from registry
            strPlayAllFiles = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Play All", "False") ' Read from registry
            strOverrideSong = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Song", "") ' Read from registry
            strOverrideSongTime = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Time", "") ' Read from registry
            strOverrideSongSet = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Set", "") ' Read from registry
            strLogSet = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Log", "Set", "On") ' Read from registry

            ' The stored value is converted implicitly to Boolean, so the stored texts "True" and
            ' "False" both work.
            blnRunCommandAtAlarm = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Set", False) ' Read from registry
            blnRunCommandStopAtExit = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "StopIt", False) ' Read from registry
            strRunCommandAtAlarm = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Command", "") ' Read from registry
            strRunCommandCmdLineArguments = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "CmdLineArguments", "") ' Read from registry
            strSendKeys = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Send Keys", "") ' Read from registry
            ' Seconds. tmrAlarm_Tick multiplies this by 1000 for tmrSendKeys.
            intSendKeysDelay = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Send Keys Delay", 15) ' Read from registry
        Catch ex As Exception

        End Try

        If strOverrideSongTime = "" Then
            intOverrideTime = 0 'No override song
        Else
            ' Val of non-numeric text is 0, which plays the override song on the first call after
            ' the first song.
            intOverrideTime = Val(strOverrideSongTime)
        End If

        If strOverrideSongSet = "True" Then
            blnOverrideSong = True
        Else
            blnOverrideSong = False
        End If

        ' With no override song path, the override stays off whatever Set holds.
        If strOverrideSong = "" Then blnOverrideSong = False

        ' Logging is on unless the stored value is something other than On or empty.
        If strLogSet = "On" Or strLogSet = "" Then
            blnLogOn = True
        Else
            blnLogOn = False
        End If

        If strSavedMusicPlayer = "" Then strSavedMusicPlayer = "C:\Program Files\Windows Media Player\wmplayer.exe"


        If strSavedMusicFilename <> "" Then lblMusic.Text = strSavedMusicFilename

        If strSavedSelectedIndex = "" Then strSavedSelectedIndex = "19" '19 = 20 minutes
        ' Counts non-empty slots anywhere in 1 to 15. AddToolStripMenuItem_Click writes to slot
        ' count + 1, which relies on entries being contiguous from slot 1.
        For i = 1 To 15
            If strPlayList(i) <> "" Then
                intPlaylistCount += 1
            End If
        Next

        ' A random mode is restored only with at least 2 entries, the same rule the CheckedChanged
        ' handlers enforce. Setting Checked here raises those handlers, which write the same value
        ' back to the registry.
        If strEnabled = "True" And intPlaylistCount > 1 Then
            chkPlayRandomFromPlaylist.Checked = True
        End If

        If strPlayAllFiles = "True" And intPlaylistCount > 1 Then
            chkPlayAllFilesRandomly.Checked = True
        End If
        'Set time add minutes (Max 1000 minutes)
        For i = 1 To 1000
            lstBoxAdd.Items.Add(i)
        Next
        ' Items run from 1 to 1000, so index i holds i + 1 minutes; index 19 holds 20.
        lstBoxAdd.SelectedIndex = Val(strSavedSelectedIndex)
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StopThePlayer()
    End Sub

    ''' <summary>
    ''' blnPlayerStarted is cleared only when Kill succeeds.
    ''' </summary>
    Private Sub StopThePlayer()
        If blnPlayerStarted = True Then
            Try
                procMusicPlayer.Kill()
                blnPlayerStarted = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub btnStartTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartTimer.Click
        ' Each arming starts fresh: the override clock restarts at the next first song and the run
        ' command may run again.
        blnFirstSong = True
        blnRunCommandAtAlarmAlreadyStarted = False
        If blnPlayerStarted = True Then
            Try
                procMusicPlayer.Kill()
                blnPlayerStarted = False
            Catch ex As Exception
            End Try
        End If
        If intPlaylistCount = 0 Then
            chkPlayRandomFromPlaylist.Checked = False
            chkPlayAllFilesRandomly.Checked = False
        End If
        ' Without a chosen file the alarm starts only when a random playlist mode picks one.
        If lblMusic.Text <> "" Or chkPlayRandomFromPlaylist.Checked Or chkPlayAllFilesRandomly.Checked Then
            lblAlarmTime.Text = "Alarm time is " & DateTimePicker1.Value
            btnStartTimer.Text = "Started"
            btnStartTimer.Enabled = False
            btnAdd.Enabled = False
            btnReset.Enabled = False
            DateTimePicker1.Enabled = False
            tmrAlarm.Enabled = True
        Else
            MsgBox("No music/sound file selected!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Start Timer")
        End If
    End Sub

    Private Sub tmrAlarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAlarm.Tick
        ' tmrAlarm ticks every 1000 ms. The picker shows only the time, but its full date is
        ' compared, so a time already past fires on the next tick.
        If Now() >= DateTimePicker1.Value Then
            ' A song still playing from a play-all chain is killed before the next one starts.
            If blnPlayerStarted = True Then
                Try
                    procMusicPlayer.Kill()
                    blnPlayerStarted = False
                Catch ex As Exception
                End Try
            End If
            tmrAlarm.Enabled = False
            lblAlarmTime.Text = ""
            btnStartTimer.Text = "Start Timer"
            btnStartTimer.Enabled = True
            btnAdd.Enabled = True
            btnReset.Enabled = True
            DateTimePicker1.Enabled = True
            If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal

            ' The command replaces the music only on the first firing after arming. Later firings,
            ' such as a play-all re-arm started by the wake-up timer, reach PlayMusic.
            If blnRunCommandAtAlarm = True And blnRunCommandAtAlarmAlreadyStarted = False Then
                'Run command
                Try
                    ' The flag is set before Start, so a command that fails to start is not
                    ' retried on a later firing.
                    blnRunCommandAtAlarmAlreadyStarted = True
                    procRunCommand.StartInfo.FileName = strRunCommandAtAlarm

                    ' Left unchanged when empty, so the component keeps any earlier Arguments.
                    If strRunCommandCmdLineArguments <> "" Then
                        procRunCommand.StartInfo.Arguments = strRunCommandCmdLineArguments
                    End If
                    procRunCommand.Start()
                    If strSendKeys <> "" Then
                        ' For example, a delay of 15 gives an interval of 15000 ms.
                        tmrSendKeys.Interval = intSendKeysDelay * 1000
                        tmrSendKeys.Enabled = True
                    End If
                    ' The command's start counts as the first song, so tmrRunCommandWakeUpNow
                    ' calls PlayMusic once intOverrideTime minutes have passed. At that point
                    ' PlayMusic picks the override song.
                    If blnOverrideSong = True Then
                        dteFirstSong = Now()
                        blnFirstSong = False
                        tmrRunCommandWakeUpNow.Enabled = True
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Run Command")
                End Try
            Else
                PlayMusic()
            End If

        End If
    End Sub

    Private Sub tmrSendKeys_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSendKeys.Tick
        ' Disabled first so the keys are sent once. They go to whichever window has focus at that
        ' moment.
        tmrSendKeys.Enabled = False
        My.Computer.Keyboard.SendKeys(strSendKeys)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing raises frmMain_FormClosing, which does the cleanup.
        Me.Close()
    End Sub

    Private Sub MusicPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicPlayerToolStripMenuItem.Click
        frmChangeMusicPlayer.ShowDialog()
    End Sub

    Private Sub OffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffToolStripMenuItem.Click
        ' Disarms the alarm but, unlike the Stop menu item, leaves any playing music running.
        tmrAlarm.Enabled = False
        lblAlarmTime.Text = ""
        btnStartTimer.Text = "Start Timer"
        btnStartTimer.Enabled = True
        btnAdd.Enabled = True
        btnReset.Enabled = True
        DateTimePicker1.Enabled = True
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Adds the selected minutes to the picker's current value, not to the current time. A
        ' picker at 07:00 with item 20 selected becomes 07:20.
        DateTimePicker1.Value = DateAdd(DateInterval.Minute, Val(lstBoxAdd.SelectedItem.ToString), DateTimePicker1.Value)
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Resets the alarm time to the current time, which fires on the next tick if the timer is
        ' started.
        DateTimePicker1.Value = Now()
    End Sub

    Private Sub ModifyFilenameaddCommandLineArgumentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.Click
        Dim strFiledummy As String
        Dim strFilename As String = lblMusic.Text

        ' InputBox returns "" on Cancel, so the label then keeps its old text. Text that is not an
        ' existing file is passed to the player unquoted, which is how arguments added here reach
        ' it.
        strFiledummy = InputBox("Modify filename", "Modify filename (add command line arguments)", lblMusic.Text)

        If strFiledummy <> "" Then lblMusic.Text = strFiledummy

        ' Saved only when the text actually changed.
        If lblMusic.Text <> "" And lblMusic.Text <> strFilename Then
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Filename", lblMusic.Text)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        ' The limit of 15 matches the registry values File1 to File15 and the array slots read at
        ' Load.
        If intPlaylistCount < 15 Then
            If lblMusic.Text <> "" Then
                ' Incremented before storing, so entries fill slots 1 upward and the new registry
                ' value name uses the same number.
                intPlaylistCount += 1
                strPlayList(intPlaylistCount) = lblMusic.Text
                MsgBox("File: " & strPlayList(intPlaylistCount) & " added to playlist.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Add to Playlist")
                Try
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "File" & intPlaylistCount.ToString, strPlayList(intPlaylistCount))
                Catch ex As Exception
                End Try
            End If
        Else
            MsgBox("Only 15 files can be saved to the Playlist.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Add to Playlist")
        End If
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        frmShowPlaylist.ShowDialog()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' The dialog opens only when the playlist has entries.
        If intPlaylistCount > 0 Then frmDeleteItemFromPlaylist.ShowDialog()
    End Sub

    Private Sub chkPlayRandomFromPlaylist_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayRandomFromPlaylist.CheckedChanged
        If chkPlayRandomFromPlaylist.Checked = True Then 'Play one random playlist file
            If intPlaylistCount < 2 Then
                MsgBox("You need at least 2 files in playlist.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Check Play Random File From Playlist")
                ' Unchecking here raises this handler again through the Else branch, which stores
                ' False.
                chkPlayRandomFromPlaylist.Checked = False
                Exit Sub
            End If
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Enabled", "True")
            Catch ex As Exception
            End Try
        Else
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Enabled", "False")

            Catch ex As Exception
            End Try

        End If

    End Sub

    Private Sub chkPlayAllFilesRandomly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlayAllFilesRandomly.CheckedChanged
        If chkPlayAllFilesRandomly.Checked = True Then 'Play all files
            If intPlaylistCount < 2 Then
                MsgBox("You need at least 2 files in playlist.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Check Play All Files From Playlist")
                ' Unchecking here raises this handler again through the Else branch, which stores
                ' False.
                chkPlayAllFilesRandomly.Checked = False
                Exit Sub
            End If
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Play All", "True")
            Catch ex As Exception
            End Try
        Else
            Try
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "Play All", "False")

            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        ' Stops the music and disarms the alarm, which also ends a play-all chain.
        If blnPlayerStarted = True Then
            Try
                procMusicPlayer.Kill()
                blnPlayerStarted = False
            Catch ex As Exception
            End Try
        End If
        tmrAlarm.Enabled = False
        lblAlarmTime.Text = ""
        btnStartTimer.Text = "Start Timer"
        btnStartTimer.Enabled = True
        btnAdd.Enabled = True
        btnReset.Enabled = True
        DateTimePicker1.Enabled = True
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Kills the current song and disarms the alarm, then PlayMusic starts another one. In play-all
    ''' mode this re-arms the alarm for the end of the new song.
    ''' </summary>
    Private Sub SkipToNextSongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkipToNextSongToolStripMenuItem.Click
        If blnPlayerStarted = True Then
            Try
                procMusicPlayer.Kill()
                blnPlayerStarted = False
            Catch ex As Exception
            End Try
        End If

        tmrAlarm.Enabled = False
        lblAlarmTime.Text = ""
        btnStartTimer.Text = "Start Timer"
        btnStartTimer.Enabled = True
        btnAdd.Enabled = True
        btnReset.Enabled = True
        DateTimePicker1.Enabled = True
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        PlayMusic()
    End Sub

    Private Sub ShowLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLogToolStripMenuItem.Click
        frmLog.ShowDialog()
    End Sub

    Private Sub ConfigureGetUpNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureGetUpNowToolStripMenuItem.Click
        frmGetUpNow.ShowDialog()
    End Sub

    Private Sub RunCommandWhenAlarmGoesOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunCommandWhenAlarmGoesOffToolStripMenuItem.Click
        frmRunCommand.ShowDialog()
    End Sub

    Private Sub tmrRunCommandWakeUpNow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRunCommandWakeUpNow.Tick
        ' Polls until intOverrideTime minutes have passed since the command started, then stops
        ' itself and plays once, which gives the override song because blnFirstSong is already
        ' False.
        If DateDiff(DateInterval.Minute, dteFirstSong, Now()) >= intOverrideTime Then
            tmrRunCommandWakeUpNow.Enabled = False
            PlayMusic()
        End If
    End Sub

End Class
