''' <summary>
''' Works the log window opened from Show Log. Turning logging off and on stores "Off" and "On"
''' under Log/Set. Refresh reloads the window's text from strLog, and Copy puts that text on the
''' clipboard.
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub LogOffAndOnStoreTheChoiceRefreshShowsNewEntriesAndCopyTakesTheText()
        OnUiThread(Sub()
                       Dim strOff, strOn, strBefore, strAfter, strCopied As String
                       strOff = Nothing : strOn = Nothing : strBefore = Nothing : strAfter = Nothing : strCopied = Nothing
                       WhenModal(Sub(dialog)
                                     Dim log As frmLog = CType(dialog, frmLog)
                                     log.LogOffToolStripMenuItem.PerformClick()
                                     strOff = GetSetting("Log", "Set")
                                     log.LogOnToolStripMenuItem.PerformClick()
                                     strOn = GetSetting("Log", "Set")
                                     ' The entry is added to strLog only after the window has
                                     ' opened, so the text box shows it after Refresh and not
                                     ' before.
                                     strLog &= "entry" & vbCrLf
                                     strBefore = log.TextBox1.Text
                                     log.RefreshLogToolStripMenuItem.PerformClick()
                                     strAfter = log.TextBox1.Text
                                     log.CopyToolStripMenuItem.PerformClick()
                                     strCopied = Clipboard.GetText()
                                     log.Close()
                                 End Sub)
                       StartMain().ShowLogToolStripMenuItem.PerformClick()
                       Assert.Equal("Off", strOff)
                       Assert.Equal("On", strOn)
                       ' Ending with Log On also leaves the shared flag on.
                       Assert.True(blnLogOn)
                       Assert.Equal("", strBefore)
                       Assert.Equal("entry" & vbCrLf, strAfter)
                       ' Copy must take exactly the refreshed text.
                       Assert.Equal(strAfter, strCopied)
                   End Sub)
    End Sub
End Class
