' Helpers that let the tests drive the program's forms as a user would, under Mono's Windows Forms.
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

Friend Module UiHelper
    Friend Const AlarmKey As String = "HKEY_CURRENT_USER\Software\Telvelia.com\Alarm\"

    ''' <summary>
    ''' Runs the body on a fresh STA thread, as Windows Forms wants, with the program's registry
    ''' key emptied first. Each thread gets its own default form instances. A failure is thrown
    ''' again on the caller's thread.
    ''' </summary>
    Friend Sub OnUiThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         Registry.CurrentUser.DeleteSubKeyTree("Software\Telvelia.com", False)
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' The main form as the program starts it (My.MyApplication's main form is the default
    ''' instance), shown so that its Load runs.
    ''' </summary>
    Friend Function StartMain() As frmMain
        Dim form As frmMain = Global.Alarm.My.MyProject.Forms.frmMain
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Answers the next modal window (MsgBox, InputBox, a dialog) from inside its own loop and
    ''' returns nothing; answer gets the window and ends the modal call, by Close or a click.
    ''' </summary>
    Friend Sub WhenModal(ByVal answer As Action(Of Form))
        Dim tmrAnswer As New System.Windows.Forms.Timer With {.Interval = 50}
        Dim seen As Form = Nothing
        AddHandler tmrAnswer.Tick, Sub()
                                       ' The last one open is the innermost.
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(form) form.Modal AndAlso form.Visible)
                                       ' Mono may run a tick while it is still showing the window,
                                       ' before its modal loop, and an answer then is lost; so the
                                       ' answer waits for a second tick that sees the same window.
                                       If dialog Is Nothing OrElse dialog IsNot seen Then
                                           seen = dialog
                                           Return
                                       End If
                                       tmrAnswer.Stop()
                                       answer(dialog)
                                   End Sub
        tmrAnswer.Start()
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds or the seconds run out; returns the condition.
    ''' </summary>
    Friend Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim dteEnd As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > dteEnd
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Friend Sub SetSetting(ByVal strKey As String, ByVal strName As String, ByVal value As Object)
        My.Computer.Registry.SetValue(AlarmKey & strKey, strName, value)
    End Sub

    Friend Function GetSetting(ByVal strKey As String, ByVal strName As String) As Object
        Return My.Computer.Registry.GetValue(AlarmKey & strKey, strName, Nothing)
    End Function

    ''' <summary>
    ''' Writes a silent 8 kHz, 8-bit mono WAV file of the given length and returns its path.
    ''' </summary>
    Friend Function MakeWav(ByVal seconds As Integer) As String
        Dim strPath As String = TempFile(".wav")
        Dim data(8000 * seconds - 1) As Byte
        Using writer As New IO.BinaryWriter(IO.File.Create(strPath))
            writer.Write("RIFF".ToCharArray())
            writer.Write(36 + data.Length)
            writer.Write("WAVEfmt ".ToCharArray())
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(8000)
            writer.Write(8000)
            writer.Write(CShort(1))
            writer.Write(CShort(8))
            writer.Write("data".ToCharArray())
            writer.Write(data.Length)
            writer.Write(data)
        End Using
        Return strPath
    End Function

    Friend Function TempFile(ByVal strExtension As String, Optional ByVal strText As String = "") As String
        Dim strPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & strExtension)
        IO.File.WriteAllText(strPath, strText)
        Return strPath
    End Function

    ''' <summary>
    ''' Answers the next modal InputBox or file dialog: types the text into its box and confirms.
    ''' </summary>
    Friend Sub WhenAsked(ByVal strAnswer As String)
        WhenModal(Sub(dialog)
                      Dim box As Control = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                      If box Is Nothing Then box = dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                      box.Text = strAnswer
                      dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK" OrElse b.Text = "Open").PerformClick()
                  End Sub)
    End Sub

    ''' <summary>
    ''' A player program that stays running until it is killed.
    ''' </summary>
    Friend Function SleepingPlayer() As String
        Dim strPath As String = TempFile(".sh", "#!/bin/sh" & vbLf & "exec sleep 30" & vbLf)
        Process.Start("chmod", "+x " & strPath).WaitForExit()
        Return strPath
    End Function
End Module
