' Starts the program with MainForm as its main window.
Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Judging.MainForm
        End Sub
    End Class
End Namespace
