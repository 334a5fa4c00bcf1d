Imports System.Reflection

Public Class AboutTests

    <Fact>
    Public Sub AboutShowsTheProgramsTitleAndVersion()
        OnUiThread(Sub()
                       Dim program As Assembly = GetType(frmMain).Assembly
                       Dim strTitle As String = Nothing
                       Dim strVersion As String = Nothing
                       WhenModal(Sub(dialog)
                                     Dim about As AboutBox1 = CType(dialog, AboutBox1)
                                     strTitle = about.lblTitle.Text
                                     strVersion = about.lblVersion.Text
                                     about.btnOK.PerformClick()
                                 End Sub)
                       StartMain().AboutToolStripMenuItem.PerformClick()
                       Assert.Equal(program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, strTitle)
                       Assert.Equal("Version " & program.GetName().Version.ToString(), strVersion)
                   End Sub)
    End Sub
End Class
