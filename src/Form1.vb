''' <summary>
''' Shows SizeableDraggable1 in the property grid, reselecting it on load and after each move or
''' resize.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, SizeableDraggable1.LocationChanged, SizeableDraggable1.Resize
        PropertyGrid1.SelectedObject = SizeableDraggable1
    End Sub

End Class
