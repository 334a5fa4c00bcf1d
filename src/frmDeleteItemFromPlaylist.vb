''' <summary>
''' Lets the user remove one playlist entry by its number and closes the gap so the remaining
''' entries stay contiguous from slot 1. It reads and rewrites the shared strPlayList array and
''' intPlaylistCount, and NumberedPlaylist shows them in the text box on load and after each
''' deletion. If anything was deleted, closing the form writes all fifteen slots to the registry and
''' blanks the slots past the count.
''' </summary>
Public Class frmDeleteItemFromPlaylist
    ''' <summary>
    ''' Any accepted deletion sets this, so the close handler knows it must rewrite the registry.
    ''' </summary>
    Dim blnDeletion As Boolean

    Private Sub frmDeleteItemFromPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        blnDeletion = False
        If intPlaylistCount > 0 Then
            txtPlaylist.Text = NumberedPlaylist()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim intIndex As Integer
        Dim intCount As Integer
        Dim strArray(16) As String
        Dim k As Integer

        ' Val gives 0 for non-numeric text, and the range check below rejects 0, so bad input
        ' deletes nothing.
        intIndex = CInt(Val(txtNumber.Text))
        If intIndex < 1 Or intIndex > intPlaylistCount Then
            Exit Sub
        End If
        blnDeletion = True
        ' A blank slot means empty, and the next loop copies only non-blank slots. Deleting 2 of 4
        ' entries moves entries 3 and 4 into slots 2 and 3.
        strPlayList(intIndex) = ""
        k = 0
        'Rearrange the playlist
        For intCount = 1 To 15
            If strPlayList(intCount) <> "" Then
                k += 1
                strArray(k) = strPlayList(intCount)
            End If
        Next

        For intCount = 1 To 15
            strPlayList(intCount) = ""
        Next
        intPlaylistCount = 0

        For intCount = 1 To 15
            If strArray(intCount) <> "" Then
                strPlayList(intCount) = strArray(intCount)
                ' Ends as the highest filled slot, which after compaction is the number of
                ' entries.
                intPlaylistCount = intCount
            End If
        Next
        txtPlaylist.Text = NumberedPlaylist()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmDeleteItemFromPlaylist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim intCount As Integer

        If blnDeletion Then
            Try
                For intCount = 1 To 15
                    If intCount <= intPlaylistCount Then
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "File" & intCount.ToString, strPlayList(intCount))
                    Else
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\Playlist", "File" & intCount.ToString, "")
                    End If

                Next
            Catch ex As Exception
            End Try

        End If
    End Sub
End Class
