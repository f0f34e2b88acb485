Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' Uses Form1's default instance, so the startup form is the project-wide shared Form1.
            Me.MainForm = Global.FrameworkTest.Form1
        End Sub

    End Class

End Namespace
