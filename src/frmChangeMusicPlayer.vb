''' <summary>
''' Lets the user choose the program used as the music player, either by browsing for a file or by
''' restoring a fixed Windows Media Player path. Each choice is shown in the label, copied to
''' strSavedMusicPlayer (which Load reads back when the form opens) and written as the Player value
''' under the current user's registry Music key.
''' </summary>
Public Class frmChangeMusicPlayer

    Private Sub btnSelectMusicPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectMusicPlayer.Click
        ' Browsing starts in Program Files, and clearing FileName stops an earlier pick from being
        ' preselected.
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only when the dialog is confirmed, so cancelling leaves the label, the variable and the
    ''' registry unchanged.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        If OpenFileDialog1.FileName <> "" Then


            lblMusicPlayer.Text = OpenFileDialog1.FileName
            strSavedMusicPlayer = lblMusicPlayer.Text
            If lblMusicPlayer.Text <> "" Then

                Try
                    ' Registry errors are swallowed, so the new player still takes effect through
                    ' strSavedMusicPlayer for this run but may not be stored.
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Player", lblMusicPlayer.Text)
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

    Private Sub btnSetDefaultValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDefaultValue.Click
        ' The path is fixed, and nothing checks that the file exists.
        lblMusicPlayer.Text = "C:\Program Files\Windows Media Player\wmplayer.exe"
        strSavedMusicPlayer = lblMusicPlayer.Text
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Music", "Player", lblMusicPlayer.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmChangeMusicPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMusicPlayer.Text = strSavedMusicPlayer
    End Sub
End Class
