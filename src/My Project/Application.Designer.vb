Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TimeCalculator.Calculator
        End Sub
    End Class
End Namespace
