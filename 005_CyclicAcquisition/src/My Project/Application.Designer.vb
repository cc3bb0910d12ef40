Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CyclicAcquisition.CyclicAcquisition
        End Sub
    End Class
End Namespace
