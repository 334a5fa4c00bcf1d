Namespace My

    ' The compiler supplies the rest of MyApplication (MyType WindowsForms); this half names
    ' the form that the program starts with.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Alarm.frmMain
        End Sub
    End Class
End Namespace
