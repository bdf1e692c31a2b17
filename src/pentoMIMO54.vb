''' <summary>
''' Shows one puzzle board whose behavior lives entirely in a pentointerface held in Pentomimo. The
''' Load handler creates that engine from the pentoMIMO54 resources, calls setValues with the canvas
''' Graphics and size, starts a board with "NEW", and shows the two pictures the engine exposes.
''' Each later event is forwarded as a fixed string: arrow keys, Enter and Delete become commands,
''' and canvas mouse events become mouse commands with pixel coordinates. Every handler assumes Load
''' has already run.
''' </summary>
Public Class pentoMIMO54
    Public Pentomimo As pentointerface
    Private Sub pentoMIMO54_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.pentoMIMO_title_for_all

        Me.pentoMIMO_symbol.Image = My.Resources.pentoMIMO54_symbol

        ' The board-specific arguments are the resources named pentoMIMO54, while the icon
        ' argument is the pentoMIMO11 resource.
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, Canvas.CreateGraphics, Me.inLibrary.CreateGraphics, My.Resources.pentoMIMO54_title, My.Resources.pentoMIMO54_col, My.Resources.pentoMIMO54_row, My.Resources.pentoMIMO54_map, My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO54_backimage, My.Resources.pentoMIMO54_notused)
        Me.Refresh()
        ' This needs the engine built above.
        Me.Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height, False)
        Call Pentomimo.acceptCommandEvents("NEW")
        Me.Canvas.Image = Pentomimo.canvasPicture
        Me.inLibrary.Image = Pentomimo.stripPicture
    End Sub

    ''' <summary>
    ''' Only six keys are mapped. Any other key is ignored, and e.Handled is never set, so the form
    ''' still processes every key normally.
    ''' </summary>
    Private Sub pentoMIMO54_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
            Pentomimo.acceptCommandEvents("UP")
        ElseIf e.KeyCode = Keys.Down Then
            Pentomimo.acceptCommandEvents("DOWN")
        ElseIf e.KeyCode = Keys.Left Then
            Pentomimo.acceptCommandEvents("LEFT")
        ElseIf e.KeyCode = Keys.Right Then
            Pentomimo.acceptCommandEvents("RIGHT")
        ElseIf e.KeyCode = Keys.Enter Then
            Pentomimo.acceptCommandEvents("ENTER")
        ElseIf e.KeyCode = Keys.Delete Then
            Pentomimo.acceptCommandEvents("DELETE")
        End If
    End Sub


    Private Sub Canvas_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseClick
        Call Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseDoubleClick
        Call Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseDown
        Call Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseMove
        Call Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Canvas.MouseUp
        Call Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Unlike the canvas handlers, only MouseDown is forwarded for the strip, so clicks, moves and
    ''' releases there never reach the engine.
    ''' </summary>
    Private Sub inLibrary_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles inLibrary.MouseDown
        Call Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub
End Class
