Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Startup runs the default frmMain instance, the same one Driver.Run starts.
            Me.MainForm = Global.PasswordBook.frmMain
        End Sub
    End Class
End Namespace
