''' <summary>
''' Shows the shared strLog text in a text box and lets the user switch the shared blnLogOn flag on
''' or off. The two check-marked menu items mirror that flag, and each change is saved as "On" or
''' "Off" under a registry key. The box only takes up new log text on load or when Refresh is
''' chosen.
''' </summary>
Public Class frmLog

    Private Sub frmLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = strLog
        ' Places the caret after the last character with nothing selected; Refresh repeats these
        ' same three steps.
        TextBox1.SelectionStart = TextBox1.TextLength
        TextBox1.SelectionLength = 0
        'update to the saved log state
        If blnLogOn Then
            LogOnToolStripMenuItem.Checked = True
            LogOffToolStripMenuItem.Checked = False
        Else : LogOffToolStripMenuItem.Checked = True
            LogOnToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub frmLog_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps fixed margins as the form is resized, so a 600 by 400 form gives a 493 by 254 text
        ' box.
        TextBox1.Width = Me.Width - 107
        TextBox1.Height = Me.Height - 146
    End Sub

    Private Sub LogOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOnToolStripMenuItem.Click
        blnLogOn = True
        LogOnToolStripMenuItem.Checked = True
        LogOffToolStripMenuItem.Checked = False
        'Save key to the registry
        Try
            ' Registry errors are swallowed, so logging still turns on for this session even if
            ' the save fails.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Log", "Set", "On")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click
        blnLogOn = False
        LogOffToolStripMenuItem.Checked = True
        LogOnToolStripMenuItem.Checked = False
        'Save key to the registry
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Log", "Set", "Off")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RefreshLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshLogToolStripMenuItem.Click
        TextBox1.Text = strLog
        TextBox1.SelectionStart = TextBox1.TextLength
        TextBox1.SelectionLength = 0
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' An empty box is skipped because Clipboard.SetText rejects an empty string.
        If TextBox1.Text <> "" Then Clipboard.SetText(TextBox1.Text)
    End Sub
End Class
