''' <summary>
''' Checks the main form two ways. One test gets the form through the same startup override the
''' program uses, then checks the panel image, the hosted control and the grid's selection. The
''' other builds the form directly, sets the control's bounds and reads Location and Size back from
''' the property grid. GridValue finds those values by label.
''' </summary>
Public Class Form1Tests

    ' Opens the start form the way the program's own My.Application does.
    Private Class StartedApplication
        Inherits Global.FrameworkTest.My.MyApplication

        Public Function CreateMainForm() As Form1
            ' Runs the startup override, which sets MainForm before it is cast back.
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

    <Fact>
    Public Sub GridFollowsTheControl()
        Using form As New Form1()
            form.SizeableDraggable1.Bounds = New Rectangle(20, 30, 200, 150)
            Assert.Equal(New Point(20, 30), GridValue(form.PropertyGrid1, "Location"))
            Assert.Equal(New Size(200, 150), GridValue(form.PropertyGrid1, "Size"))
        End Using
    End Sub

    Private Shared Function GridValue(grid As PropertyGrid, label As String) As Object
        Dim root As GridItem = grid.SelectedGridItem
        While root.Parent IsNot Nothing
            root = root.Parent
        End While
        ' Properties sit one level below the root's categories, so both levels are flattened;
        ' First throws when no item has the label.
        Return root.GridItems.Cast(Of GridItem)().SelectMany(Function(category) category.GridItems.Cast(Of GridItem)()).
            First(Function(item) item.Label = label).Value
    End Function

End Class
