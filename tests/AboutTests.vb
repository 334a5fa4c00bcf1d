Imports System.Reflection

Public Class AboutTests

    <Fact>
    Public Sub AboutShowsTheProgramsTitleVersionCopyrightAndDescription()
        OnUiThread(Sub()
                       ' The expected values come from the assembly that holds frmMain, which is
                       ' where AboutBox1's Load handler reads them through My.Application.Info.
                       Dim program As Assembly = GetType(frmMain).Assembly
                       Dim strTitle As String = Nothing
                       Dim strVersion As String = Nothing
                       Dim strCopyright As String = Nothing
                       Dim strDescription As String = Nothing
                       ' The callback is set up before the menu click that opens the dialog. It
                       ' copies the four texts and presses OK so the dialog closes. The asserts
                       ' after the click read what the callback captured.
                       WhenModal(Sub(dialog)
                                     Dim about As AboutBox1 = CType(dialog, AboutBox1)
                                     strTitle = about.lblTitle.Text
                                     strVersion = about.lblVersion.Text
                                     strCopyright = about.lblCopyright.Text
                                     strDescription = about.txtDescription.Text
                                     about.btnOK.PerformClick()
                                 End Sub)
                       StartMain().AboutToolStripMenuItem.PerformClick()
                       Assert.Equal(program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, strTitle)
                       ' The label must be "Version " followed by the full assembly version, which
                       ' is the prefix AboutBox1 adds.
                       Assert.Equal("Version " & program.GetName().Version.ToString(), strVersion)
                       Assert.Equal(program.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright, strCopyright)
                       Assert.Equal(program.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description, strDescription)
                   End Sub)
    End Sub
End Class
