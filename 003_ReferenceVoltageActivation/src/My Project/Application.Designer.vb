Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ReferenceVoltageActivation.ReferenceVoltageActivation
        End Sub
    End Class
End Namespace
