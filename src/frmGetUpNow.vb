''' <summary>
''' Lets the user choose an audio file and a delay in minutes, shows them in labels, and on OK
''' copies them back to the shared strOverrideSong, intOverrideTime and blnOverrideSong values and
''' writes them under the current user's registry. Load fills the labels from those shared values.
''' Choosing a song or a time ticks the enabled box once the other label has text. OK works out the
''' enabled flag from the checkbox and clears it when the song is empty.
''' </summary>
Public Class frmGetUpNow
    Dim strOverrideTime As String


    Private Sub btnSelectOverrideSong_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectOverrideSong.Click
        OpenFileDialog1.Title = "Select Audio File"
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyMusic
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Load always puts text in the time label, so after Load a chosen file always ticks the
        ' enabled box.
        lblOverrideSong.Text = OpenFileDialog1.FileName
        If lblOverrideTime.Text <> "" Then
            chkGetUpNowEnabled.Checked = True
        End If

    End Sub

    Private Sub frmGetUpNow_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblOverrideSong.Text = strOverrideSong
        lblOverrideTime.Text = intOverrideTime.ToString
        strOverrideTime = intOverrideTime.ToString
        ' Only values above 1 take the plural: 1 gives "1 minute", 0 gives "0 minute".
        If Val(strOverrideTime) > 1 Then
            lblOverrideTime.Text = strOverrideTime & " minutes"
        Else
            lblOverrideTime.Text = strOverrideTime & " minute"
        End If
        If blnOverrideSong Then
            chkGetUpNowEnabled.Checked = True
        End If
    End Sub

    Private Sub btnSetOverrideTime_Click(sender As System.Object, e As System.EventArgs) Handles btnSetOverrideTime.Click
        strOverrideTime = InputBox("Enter time in minutes", "Override Time", "10")
        ' This clamps the value to 1..100. For example, "250" becomes "100", and text that Val
        ' reads as 0 becomes "1", including the empty string from a cancelled InputBox.
        If Val(strOverrideTime) < 1 Then
            strOverrideTime = "1"
        End If
        If Val(strOverrideTime) > 100 Then
            strOverrideTime = "100"
        End If


        If Val(strOverrideTime) > 1 Then
            lblOverrideTime.Text = strOverrideTime & " minutes"
        Else
            lblOverrideTime.Text = strOverrideTime & " minute"
        End If

        If lblOverrideSong.Text <> "" Then
            chkGetUpNowEnabled.Checked = True
        End If

    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        strOverrideSong = lblOverrideSong.Text
        ' CInt rounds the Val result to even, so "2.5" is saved in intOverrideTime as 2, while the
        ' registry keeps the text "2.5".
        intOverrideTime = CInt(Val(strOverrideTime))
        If chkGetUpNowEnabled.Checked Then
            blnOverrideSong = True
        Else
            blnOverrideSong = False
        End If
        If strOverrideSong = "" Then
            blnOverrideSong = False
        End If
        If strOverrideTime = "" Then
            blnOverrideSong = False
        End If

        'Write Settings

        Try
            ' The values are stored as strings, and Set holds "True" or "False". Any registry
            ' error is caught, so the form closes either way.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Song", strOverrideSong)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Time", strOverrideTime)
            If blnOverrideSong Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Set", "True")
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\GetUpNow", "Set", "False")
            End If

        Catch exError As Exception
            'do nothing
        End Try
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Cancel leaves the shared values and the registry unchanged.
        Me.Close()
    End Sub
End Class
