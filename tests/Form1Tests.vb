Public Class Form1Tests

    ' Opens the start form the way the program's own My.Application does.
    Private Class StartedApplication
        Inherits Global.FrameworkTest.My.MyApplication

        Public Function CreateMainForm() As Form1
            OnCreateMainForm()
            Return DirectCast(MainForm, Form1)
        End Function
    End Class

    <Fact>
    Public Sub MainWindowShowsCompassAndControlInGrid()
        Using form As Form1 = New StartedApplication().CreateMainForm()
            Assert.NotNull(form.Panel1.BackgroundImage)
            Assert.Contains(form.SizeableDraggable1, form.Panel1.Controls.Cast(Of Control)())
            Assert.Same(form.SizeableDraggable1, form.PropertyGrid1.SelectedObject)
        End Using
    End Sub

End Class
