<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.lblMusic = New System.Windows.Forms.Label()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.procMusicPlayer = New System.Diagnostics.Process()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.tmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.lblSetTime = New System.Windows.Forms.Label()
        Me.btnStartTimer = New System.Windows.Forms.Button()
        Me.lblAlarmTime = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkipToNextSongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureGetUpNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunCommandWhenAlarmGoesOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusicPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.lstBoxAdd = New System.Windows.Forms.ListBox()
        Me.chkPlayRandomFromPlaylist = New System.Windows.Forms.CheckBox()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.chkPlayAllFilesRandomly = New System.Windows.Forms.CheckBox()
        Me.procRunCommand = New System.Diagnostics.Process()
        Me.tmrSendKeys = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRunCommandWakeUpNow = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnOpen
        '
        Me.btnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Location = New System.Drawing.Point(54, 63)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(242, 33)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "Select Music / Sound / Video"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'lblMusic
        '
        Me.lblMusic.Location = New System.Drawing.Point(60, 129)
        Me.lblMusic.Name = "lblMusic"
        Me.lblMusic.Size = New System.Drawing.Size(548, 30)
        Me.lblMusic.TabIndex = 1
        '
        'btnPlay
        '
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Location = New System.Drawing.Point(54, 184)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(116, 33)
        Me.btnPlay.TabIndex = 2
        Me.btnPlay.Text = "Test"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'procMusicPlayer
        '
        Me.procMusicPlayer.StartInfo.Domain = ""
        Me.procMusicPlayer.StartInfo.LoadUserProfile = False
        Me.procMusicPlayer.StartInfo.Password = Nothing
        Me.procMusicPlayer.StartInfo.StandardErrorEncoding = Nothing
        Me.procMusicPlayer.StartInfo.StandardOutputEncoding = Nothing
        Me.procMusicPlayer.StartInfo.UserName = ""
        Me.procMusicPlayer.SynchronizingObject = Me
        '
        'btnStop
        '
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(262, 184)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(116, 33)
        Me.btnStop.TabIndex = 3
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(148, 369)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(148, 26)
        Me.DateTimePicker1.TabIndex = 4
        '
        'tmrAlarm
        '
        Me.tmrAlarm.Interval = 1000
        '
        'lblSetTime
        '
        Me.lblSetTime.AutoSize = True
        Me.lblSetTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetTime.Location = New System.Drawing.Point(52, 369)
        Me.lblSetTime.Name = "lblSetTime"
        Me.lblSetTime.Size = New System.Drawing.Size(72, 20)
        Me.lblSetTime.TabIndex = 5
        Me.lblSetTime.Text = "Set Time"
        '
        'btnStartTimer
        '
        Me.btnStartTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartTimer.Location = New System.Drawing.Point(405, 369)
        Me.btnStartTimer.Name = "btnStartTimer"
        Me.btnStartTimer.Size = New System.Drawing.Size(116, 33)
        Me.btnStartTimer.TabIndex = 6
        Me.btnStartTimer.Text = "Start Timer"
        Me.btnStartTimer.UseVisualStyleBackColor = True
        '
        'lblAlarmTime
        '
        Me.lblAlarmTime.AutoSize = True
        Me.lblAlarmTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarmTime.Location = New System.Drawing.Point(341, 433)
        Me.lblAlarmTime.Name = "lblAlarmTime"
        Me.lblAlarmTime.Size = New System.Drawing.Size(0, 20)
        Me.lblAlarmTime.TabIndex = 7
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TimerToolStripMenuItem, Me.PlaylistToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 8
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OffToolStripMenuItem, Me.StopToolStripMenuItem, Me.SkipToNextSongToolStripMenuItem, Me.ConfigureGetUpNowToolStripMenuItem, Me.RunCommandWhenAlarmGoesOffToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.TimerToolStripMenuItem.Text = "&Control"
        '
        'OffToolStripMenuItem
        '
        Me.OffToolStripMenuItem.Name = "OffToolStripMenuItem"
        Me.OffToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.OffToolStripMenuItem.Text = "Timer Off"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'SkipToNextSongToolStripMenuItem
        '
        Me.SkipToNextSongToolStripMenuItem.Name = "SkipToNextSongToolStripMenuItem"
        Me.SkipToNextSongToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.SkipToNextSongToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.SkipToNextSongToolStripMenuItem.Text = "Skip to next song"
        '
        'ConfigureGetUpNowToolStripMenuItem
        '
        Me.ConfigureGetUpNowToolStripMenuItem.Name = "ConfigureGetUpNowToolStripMenuItem"
        Me.ConfigureGetUpNowToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ConfigureGetUpNowToolStripMenuItem.Text = "Configure Get Up Now!"
        '
        'RunCommandWhenAlarmGoesOffToolStripMenuItem
        '
        Me.RunCommandWhenAlarmGoesOffToolStripMenuItem.Name = "RunCommandWhenAlarmGoesOffToolStripMenuItem"
        Me.RunCommandWhenAlarmGoesOffToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.RunCommandWhenAlarmGoesOffToolStripMenuItem.Text = "Run command when alarm goes off"
        '
        'PlaylistToolStripMenuItem
        '
        Me.PlaylistToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ShowToolStripMenuItem})
        Me.PlaylistToolStripMenuItem.Name = "PlaylistToolStripMenuItem"
        Me.PlaylistToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.PlaylistToolStripMenuItem.Text = "&Playlist"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ShowToolStripMenuItem.Text = "Show / Manage"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MusicPlayerToolStripMenuItem, Me.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'MusicPlayerToolStripMenuItem
        '
        Me.MusicPlayerToolStripMenuItem.Name = "MusicPlayerToolStripMenuItem"
        Me.MusicPlayerToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.MusicPlayerToolStripMenuItem.Text = "Music / Sound / Video Player"
        '
        'ModifyFilenameaddCommandLineArgumentsToolStripMenuItem
        '
        Me.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.Name = "ModifyFilenameaddCommandLineArgumentsToolStripMenuItem"
        Me.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.ModifyFilenameaddCommandLineArgumentsToolStripMenuItem.Text = "Modify filename (add command line arguments)"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ShowLogToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ShowLogToolStripMenuItem
        '
        Me.ShowLogToolStripMenuItem.Name = "ShowLogToolStripMenuItem"
        Me.ShowLogToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ShowLogToolStripMenuItem.Text = "Show Log"
        '
        'lblMinutes
        '
        Me.lblMinutes.AutoSize = True
        Me.lblMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.Location = New System.Drawing.Point(59, 309)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(65, 20)
        Me.lblMinutes.TabIndex = 10
        Me.lblMinutes.Text = "Minutes"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(262, 303)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(116, 33)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(405, 303)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(116, 33)
        Me.btnReset.TabIndex = 12
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'lstBoxAdd
        '
        Me.lstBoxAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBoxAdd.FormattingEnabled = True
        Me.lstBoxAdd.ItemHeight = 20
        Me.lstBoxAdd.Location = New System.Drawing.Point(148, 307)
        Me.lstBoxAdd.Name = "lstBoxAdd"
        Me.lstBoxAdd.Size = New System.Drawing.Size(81, 24)
        Me.lstBoxAdd.TabIndex = 13
        '
        'chkPlayRandomFromPlaylist
        '
        Me.chkPlayRandomFromPlaylist.AutoSize = True
        Me.chkPlayRandomFromPlaylist.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlayRandomFromPlaylist.Location = New System.Drawing.Point(54, 248)
        Me.chkPlayRandomFromPlaylist.Name = "chkPlayRandomFromPlaylist"
        Me.chkPlayRandomFromPlaylist.Size = New System.Drawing.Size(257, 24)
        Me.chkPlayRandomFromPlaylist.TabIndex = 14
        Me.chkPlayRandomFromPlaylist.Text = "Play one random file from playlist"
        Me.chkPlayRandomFromPlaylist.UseVisualStyleBackColor = True
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'chkPlayAllFilesRandomly
        '
        Me.chkPlayAllFilesRandomly.AutoSize = True
        Me.chkPlayAllFilesRandomly.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPlayAllFilesRandomly.Location = New System.Drawing.Point(329, 248)
        Me.chkPlayAllFilesRandomly.Name = "chkPlayAllFilesRandomly"
        Me.chkPlayAllFilesRandomly.Size = New System.Drawing.Size(263, 24)
        Me.chkPlayAllFilesRandomly.TabIndex = 15
        Me.chkPlayAllFilesRandomly.Text = "Play all files from playlist (random)"
        Me.chkPlayAllFilesRandomly.UseVisualStyleBackColor = True
        '
        'procRunCommand
        '
        Me.procRunCommand.StartInfo.Domain = ""
        Me.procRunCommand.StartInfo.LoadUserProfile = False
        Me.procRunCommand.StartInfo.Password = Nothing
        Me.procRunCommand.StartInfo.StandardErrorEncoding = Nothing
        Me.procRunCommand.StartInfo.StandardOutputEncoding = Nothing
        Me.procRunCommand.StartInfo.UserName = ""
        Me.procRunCommand.SynchronizingObject = Me
        '
        'tmrSendKeys
        '
        Me.tmrSendKeys.Interval = 15000
        '
        'tmrRunCommandWakeUpNow
        '
        Me.tmrRunCommandWakeUpNow.Interval = 60000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 495)
        Me.Controls.Add(Me.chkPlayAllFilesRandomly)
        Me.Controls.Add(Me.chkPlayRandomFromPlaylist)
        Me.Controls.Add(Me.lstBoxAdd)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblMinutes)
        Me.Controls.Add(Me.lblAlarmTime)
        Me.Controls.Add(Me.btnStartTimer)
        Me.Controls.Add(Me.lblSetTime)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lblMusic)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alarm"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents lblMusic As System.Windows.Forms.Label
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents procMusicPlayer As System.Diagnostics.Process
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnStartTimer As System.Windows.Forms.Button
    Friend WithEvents lblSetTime As System.Windows.Forms.Label
    Friend WithEvents tmrAlarm As System.Windows.Forms.Timer
    Friend WithEvents lblAlarmTime As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusicPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents lstBoxAdd As System.Windows.Forms.ListBox
    Friend WithEvents ModifyFilenameaddCommandLineArgumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkPlayRandomFromPlaylist As System.Windows.Forms.CheckBox
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents chkPlayAllFilesRandomly As System.Windows.Forms.CheckBox
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkipToNextSongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureGetUpNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RunCommandWhenAlarmGoesOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents procRunCommand As System.Diagnostics.Process
    Friend WithEvents tmrSendKeys As System.Windows.Forms.Timer
    Friend WithEvents tmrRunCommandWakeUpNow As System.Windows.Forms.Timer

End Class
