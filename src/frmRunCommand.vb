''' <summary>
''' Edits the settings for a command run at alarm time: program path, arguments, keys to send after
''' a delay, and two flags. On load it copies the shared settings into the controls and puts the
''' caret at the end of each text box. OK copies the edited text and delay back to the shared
''' variables, then writes everything to a key under the current user's registry hive. The two flags
''' are set inside the same Try as the registry writes, so a failed write can leave them unchanged.
''' Cancel closes without saving anything.
''' </summary>
Public Class frmRunCommand
    Private Sub frmRunCommand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCommand.Text = strRunCommandAtAlarm
        txtCommand.SelectionStart = txtCommand.TextLength
        txtCommand.SelectionLength = 0
        txtCommandLineArguments.Text = strRunCommandCmdLineArguments
        txtCommandLineArguments.SelectionStart = txtCommandLineArguments.TextLength
        txtCommandLineArguments.SelectionLength = 0
        txtSendKeys.Text = strSendKeys
        txtSendKeys.SelectionStart = txtSendKeys.TextLength
        txtSendKeys.SelectionLength = 0
        txtDelay.Text = intSendKeysDelay.ToString
        txtDelay.SelectionStart = txtDelay.TextLength
        txtDelay.SelectionLength = 0
        If blnRunCommandStopAtExit Then
            chkStopOnExit.Checked = True
        Else
            chkStopOnExit.Checked = False
        End If
        If blnRunCommandAtAlarm Then
            chkEnabled.Checked = True
        Else
            chkEnabled.Checked = False
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' If txtCommand.Text isblank then chkEnabled.Checked = False
        If txtCommand.Text = "" Then chkEnabled.Checked = False
        strRunCommandAtAlarm = txtCommand.Text
        strRunCommandCmdLineArguments = txtCommandLineArguments.Text
        strSendKeys = txtSendKeys.Text
        ' Val reads only the leading number, so "250ms" gives 250 and text with no leading digits
        ' gives 0. The next two lines then keep the delay between 0 and 1000, so "5000" is stored
        ' as 1000.
        intSendKeysDelay = Val(txtDelay.Text)
        If intSendKeysDelay < 0 Then intSendKeysDelay = 0
        If intSendKeysDelay > 1000 Then intSendKeysDelay = 1000
        Try
            ' All writes share one Try with an empty Catch. If a write fails, the values after it
            ' are neither saved nor applied in memory, and the form still closes.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Command", txtCommand.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "CmdLineArguments", txtCommandLineArguments.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Send Keys", txtSendKeys.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Send Keys Delay", intSendKeysDelay)
            If chkStopOnExit.Checked Then
                blnRunCommandStopAtExit = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "StopIt", True)
            Else
                blnRunCommandStopAtExit = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "StopIt", False)
            End If

            ' This is always unchecked when the command box is empty, so a blank command is saved
            ' as disabled.
            If chkEnabled.Checked Then
                blnRunCommandAtAlarm = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Set", True)
            Else
                blnRunCommandAtAlarm = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\RunCommand", "Set", False)
            End If
        Catch ex As Exception
        End Try
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub lblCommandLineArguments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCommandLineArguments.Click

    End Sub

    Private Sub txtCommandLineArguments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommandLineArguments.TextChanged

    End Sub
End Class
