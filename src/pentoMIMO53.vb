''' <summary>
''' Hosts one puzzle board and hands all work to a pentointerface built on load from this board's
''' resources. Load creates the engine with the canvas size and drawing surfaces, sets its values,
''' and issues "NEW". It then binds the engine's canvasPicture and stripPicture to the Canvas and
''' inLibrary controls. Later keyboard and mouse handlers translate each event into a command
''' string, plus coordinates where relevant, for that single Pentomimo field. No handler can run
''' safely before Load has assigned it.
''' </summary>
Public Class pentoMIMO53
    Public Pentomimo As pentointerface
    Private Sub pentoMIMO53_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.pentoMIMO_title_for_all

        Me.pentoMIMO_symbol.Image = My.Resources.pentoMIMO53_symbol

        ' All the data for this board comes from resources with the pentoMIMO53 name, except the
        ' icon, which is the pentoMIMO11 one.
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, Canvas.CreateGraphics, Me.inLibrary.CreateGraphics, My.Resources.pentoMIMO53_title, My.Resources.pentoMIMO53_col, My.Resources.pentoMIMO53_row, My.Resources.pentoMIMO53_map, My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO53_backimage, My.Resources.pentoMIMO53_notused)
        Me.Refresh()
        ' This runs after the constructor.
        Me.Pentomimo.setValues(Canvas.CreateGraphics(), Canvas.Width, Canvas.Height, False)
        ' "NEW" goes out only after setValues, so the engine has its drawing surface and size
        ' before the board is started.
        Call Pentomimo.acceptCommandEvents("NEW")
        Me.Canvas.Image = Pentomimo.canvasPicture
        Me.inLibrary.Image = Pentomimo.stripPicture
    End Sub

    Private Sub pentoMIMO53_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Presses on the inLibrary strip pass only the coordinates, with no event name, and go to a
    ''' separate engine method from the canvas events.
    ''' </summary>
    Private Sub inLibrary_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles inLibrary.MouseDown
        Call Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub
End Class
