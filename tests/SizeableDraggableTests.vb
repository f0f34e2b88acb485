Public Class SizeableDraggableTests

    ' Raises the control's own mouse events, as Windows Forms does for the real mouse.
    Private Class MouseDriven
        Inherits SizeableDraggable

        Public Sub MoveTo(x As Integer, y As Integer)
            OnMouseMove(New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
        End Sub

        Public Sub Press(x As Integer, y As Integer)
            OnMouseDown(New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        End Sub

        Public Sub Release(x As Integer, y As Integer)
            OnMouseUp(New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        End Sub
    End Class

    <Theory>
    <InlineData(120, 116, 1)>
    <InlineData(2, 2, 2)>
    <InlineData(60, 116, 3)>
    <InlineData(120, 2, 4)>
    <InlineData(2, 116, 5)>
    <InlineData(120, 60, 6)>
    <InlineData(2, 60, 7)>
    <InlineData(60, 2, 8)>
    <InlineData(60, 30, 0)>
    Public Sub HoverPicksBorderZone(x As Integer, y As Integer, zone As Integer)
        Dim control As New MouseDriven With {.Size = New Size(124, 120)}
        ' The labels show the zone of the previous move, so the point is visited twice.
        control.MoveTo(x, y)
        control.MoveTo(x, y)
        Assert.Equal("PosIndex: " & zone, control.Label1.Text)
        Assert.Equal("MouseBtn: False", control.Label2.Text)
    End Sub

    <Fact>
    Public Sub DraggingCornersResizes()
        Dim control As New MouseDriven With {.Bounds = New Rectangle(131, 147, 124, 120)}
        ' South-east corner: width and height grow by the drag.
        control.MoveTo(120, 116)
        control.Press(120, 116)
        control.MoveTo(130, 126)
        control.Release(130, 126)
        Assert.Equal(New Rectangle(131, 147, 134, 130), control.Bounds)

        ' North-west corner: left and top follow the mouse, right and bottom stay.
        control.MoveTo(2, 2)
        control.Press(2, 2)
        control.MoveTo(-8, -8)
        ' The control has moved under the mouse, so the same client point is 10 pixels further.
        control.MoveTo(-8, -8)
        control.Release(-8, -8)
        Assert.Equal(New Rectangle(111, 127, 154, 150), control.Bounds)

        ' Released: moves pick zones again and resize nothing.
        control.MoveTo(60, 60)
        control.MoveTo(60, 60)
        Assert.Equal("PosIndex: 0", control.Label1.Text)
        Assert.Equal("MouseBtn: False", control.Label2.Text)
        Assert.Equal(New Rectangle(111, 127, 154, 150), control.Bounds)
    End Sub

    <Fact>
    Public Sub MoveQueuedDuringDragIsAppliedOnce()
        Dim control As New MouseDriven With {.Bounds = New Rectangle(100, 100, 124, 120)}
        control.CreateControl()
        control.MoveTo(2, 60)
        control.Press(2, 60)
        ' The next move waits in the queue and is handled inside the west step's DoEvents.
        control.BeginInvoke(Sub() control.MoveTo(-8, 60))
        control.MoveTo(-8, 60)
        Assert.Equal(New Rectangle(80, 100, 144, 120), control.Bounds)
    End Sub

    <Fact>
    Public Sub InnerPanelStaysCentred()
        Dim control As New SizeableDraggable With {.Size = New Size(124, 120)}
        ' Mono scales the panel to its font, so the margins are compared rather than fixed numbers.
        Assert.InRange(control.Width - control.Panel1.Right - control.Panel1.Left, -1, 1)
        Assert.InRange(control.Height - control.Panel1.Bottom - control.Panel1.Top, -1, 1)

        ' Smaller than the panel: it stays the border width from the left and top edges.
        control.Size = New Size(60, 20)
        Assert.Equal(New Point(8, 8), control.Panel1.Location)
    End Sub

End Class
