Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Crash_Preview.MainForm
        End Sub

    End Class

End Namespace
