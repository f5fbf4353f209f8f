Namespace My
    Partial Friend Class MyApplication
        ' The main window is the default instance, which Dialog1 refreshes as Form1.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.スーパー単語カード.Form1
        End Sub
    End Class
End Namespace
