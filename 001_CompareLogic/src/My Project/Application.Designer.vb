Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CompareLogic.CompareLogic
        End Sub
    End Class
End Namespace
