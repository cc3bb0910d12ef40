Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DigIOReadWrite.DigIOReadWrite
        End Sub
    End Class
End Namespace
