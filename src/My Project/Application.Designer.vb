Namespace My
    ' The start: the default instance of form1 is the main window.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RDAQ.form1
        End Sub
    End Class
End Namespace
