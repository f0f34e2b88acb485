''' <summary>
''' Control resized by dragging its borders. While no button is down, mouse moves pick a border
''' zone. While a button is down, they resize from that zone.
''' </summary>
Public Class SizeableDraggable

    'This variable is used to define the area where the user can trigger the resizing event
    Private MouseResizeBorderWidth As Integer = 8
    'This variable is used to identify with area has been triggered, passing by the border
    Private MouseResizePosition As Integer
    'These are used to determine to position of the mouse when clicking on the control
    Private MouseResizeStartingPos As Point

    'This is used to know when the user has clicked on the control
    Private MouseResizeClicked As Boolean

#Region "Functions to handle events"

    ' This function will handle the resizing of the control
    Private Sub BorderMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Showing the information on the Labels
        Label1.Text = "PosIndex: " + Me.MouseResizePosition.ToString
        ' These show values from the previous move, because the zone is updated below.
        Label2.Text = "MouseBtn: " + Me.MouseResizeClicked.ToString
        ' The mouse position in the parent, which stays put when the control moves during a drag.
        Dim MouseResizeCurrentPos As Point = e.Location + New Size(Me.Location)

        ' Checking if the user is clicking on the control
        If MouseResizeClicked = False Then

            ' ===========================================================
            ' SOUTHEAST CORNER
            ' ===========================================================
            If (e.Location.X >= Me.Width - MouseResizeBorderWidth And e.Location.Y >= Me.Height - MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanSE
                ' Zone codes 1 to 8 must match the Case numbers in the resize branch. 0 means no
                ' border.
                MouseResizePosition = 1

                ' ===========================================================
                ' NORTHWEST CORNER
                ' ===========================================================
            ElseIf (e.Location.X <= MouseResizeBorderWidth And e.Location.Y <= MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanNW
                MouseResizePosition = 2

                ' ===========================================================
                ' SOUTH BOTTOM
                ' ===========================================================
            ElseIf (e.Location.X >= MouseResizeBorderWidth And e.Location.Y >= Me.Height - MouseResizeBorderWidth) Then
                ' Order matters: this catches bottom points with X at or past the border width, so
                ' the southwest branch only gets points left of it.
                Cursor.Current = Cursors.PanSouth
                MouseResizePosition = 3

                ' ===========================================================
                ' NORTHEAST CORNER
                ' ===========================================================
            ElseIf (e.Location.X >= Me.Width - MouseResizeBorderWidth And e.Location.Y <= MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanNE
                MouseResizePosition = 4

                ' ===========================================================
                ' SOUTHWEST CORNER
                ' ===========================================================
            ElseIf (e.Location.Y >= Me.Height - MouseResizeBorderWidth) Then
                ' Only bottom points near the left edge reach here.
                Cursor.Current = Cursors.PanSW
                MouseResizePosition = 5
                ' ===========================================================
                ' EAST RIGHT
                ' ===========================================================
            ElseIf (e.Location.X >= Me.Width - MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanEast
                MouseResizePosition = 6
                ' ===========================================================
                ' WEST LEFT
                ' ===========================================================
            ElseIf (e.Location.X <= MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanWest
                MouseResizePosition = 7
                ' ===========================================================
                ' NORTH TOP
                ' ===========================================================
            ElseIf (e.Location.Y <= MouseResizeBorderWidth) Then
                Cursor.Current = Cursors.PanNorth
                MouseResizePosition = 8
                ' ===========================================================
                ' NORMAL CURSOR
                ' ===========================================================
            Else
                Cursor.Current = Cursors.Arrow
                MouseResizePosition = 0
            End If

            ' Keep Updating the current mouse position
            MouseResizeStartingPos = MouseResizeCurrentPos
        Else
            'Resizing code comes here
            ' Previous point minus current point, so dragging right or down gives negative values.
            ' The start point is reset after every move, so this is a per-event step. Example:
            ' (10,10) to (14,13) gives (-4,-3), and the southeast case adds 4 to the width and 3
            ' to the height.
            Dim MouseResizeChangeRate As Point = MouseResizeStartingPos - MouseResizeCurrentPos
            ' Updated before resizing, so a move handled inside DoEvents starts from this point.
            MouseResizeStartingPos = MouseResizeCurrentPos
            ' The zone picked before the button went down is kept for the whole drag, even if the
            ' mouse leaves that border.
            Select Case MouseResizePosition
                Case 1
                    ' ===========================================================
                    ' SOUTHEAST CORNER
                    ' ===========================================================
                    Cursor.Current = Cursors.PanSE
                    Me.Width = Me.Width - MouseResizeChangeRate.X
                    Me.Height = Me.Height - MouseResizeChangeRate.Y

                Case 2
                    ' ===========================================================
                    ' NORTHWEST CORNER
                    ' ===========================================================
                    Cursor.Current = Cursors.PanNW
                    ' Width and height grow by exactly what left and top move back, so the right
                    ' and bottom edges stay fixed.
                    Me.Width = Me.Width + MouseResizeChangeRate.X
                    Me.Height = Me.Height + MouseResizeChangeRate.Y
                    Me.Top = Me.Top - MouseResizeChangeRate.Y
                    Me.Left = Me.Left - MouseResizeChangeRate.X
                    ' Lets pending messages, such as repaints, run before the next step.
                    Application.DoEvents()

                Case 3
                    ' ===========================================================
                    ' SOUTH BOTTOM
                    ' ===========================================================
                    Cursor.Current = Cursors.PanSouth
                    Me.Height = Me.Height - MouseResizeChangeRate.Y

                Case 4
                    ' ===========================================================
                    ' NORTHEAST CORNER
                    ' ===========================================================
                    Cursor.Current = Cursors.PanNE
                    Me.Width = Me.Width - MouseResizeChangeRate.X
                    ' Top and height change by opposite amounts, so the bottom edge stays put.
                    Me.Height = Me.Height + MouseResizeChangeRate.Y
                    Me.Top = Me.Top - MouseResizeChangeRate.Y

                Case 5
                    ' ===========================================================
                    ' SOUTHWEST CORNER
                    ' ===========================================================
                    Cursor.Current = Cursors.PanSW
                    ' Width grows as far as the left edge moves left, keeping the right edge
                    ' fixed.
                    Me.Width = Me.Width + MouseResizeChangeRate.X
                    Me.Height = Me.Height - MouseResizeChangeRate.Y
                    Me.Left = Me.Left - MouseResizeChangeRate.X

                Case 6
                    ' ===========================================================
                    ' EAST RIGHT
                    ' ===========================================================
                    Cursor.Current = Cursors.PanEast
                    Me.Width = Me.Width - MouseResizeChangeRate.X

                Case 7
                    ' ===========================================================
                    ' WEST LEFT
                    ' ===========================================================
                    Cursor.Current = Cursors.PanWest
                    Me.Width = Me.Width + MouseResizeChangeRate.X
                    Me.Left = Me.Left - MouseResizeChangeRate.X
                    Application.DoEvents()

                Case 8
                    ' ===========================================================
                    ' NORTH TOP
                    ' ===========================================================
                    Cursor.Current = Cursors.PanNorth
                    Me.Height = Me.Height + MouseResizeChangeRate.Y
                    Me.Top = Me.Top - MouseResizeChangeRate.Y
                    Application.DoEvents()
            End Select
            ' Each resize step blocks the UI thread for 50 ms, capping steps at about 20 per
            ' second.
            Threading.Thread.Sleep(50)
        End If
    End Sub
    ' BorderMouseMove

    ' This function will register we pressed the mouse button
    Private Sub BorderMousePress(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        ' While this is True, moves resize the control instead of picking a zone.
        MouseResizeClicked = True
        ' Showing the information on the Label
        Label2.Text = "MouseBtn: " + Me.MouseResizeClicked.ToString
    End Sub

    ' This function will register we released the mouse button
    Private Sub BorderMouseRelease(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        ' Clearing the flag returns moves to zone detection.
        MouseResizeClicked = False
        ' Showing the information on the Label
        Label2.Text = "MouseBtn: " + Me.MouseResizeClicked.ToString
    End Sub

    ''' <summary>
    ''' Centres the inner panel, then keeps it at least the border width from the left and top
    ''' edges.
    ''' </summary>
    Private Sub RepositionOfThePanel(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The / result is a Double that is rounded when stored. Example: a 124x120 control and a
        ' 90x32 panel give Left 17 and Top 44.
        Panel1.Left = Me.Width / 2 - Panel1.Width / 2
        Panel1.Top = Me.Height / 2 - Panel1.Height / 2

        ' A control narrower than the panel gives a negative Left here. For example, a width of 60
        ' gives 30 - 45 = -15.
        If (Panel1.Left < Me.MouseResizeBorderWidth) Then
            Panel1.Left = Me.MouseResizeBorderWidth
        End If
        If (Panel1.Top < Me.MouseResizeBorderWidth) Then
            Panel1.Top = Me.MouseResizeBorderWidth
        End If
    End Sub
#End Region

End Class
