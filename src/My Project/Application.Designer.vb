Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._1WireRpupSizer.Main
        End Sub
    End Class
End Namespace
