''' <summary>
''' Runs one pentomino puzzle by building a pentointerface engine from this puzzle's resources and
''' passing user input to it as short command strings. Load creates the engine, refreshes the form,
''' gives the engine canvas size and a drawing surface, starts a game with "NEW", then shows the
''' engine's canvas and strip pictures. Keys and canvas mouse events reach the engine by name; the
''' inLibrary strip reports presses only. Every handler uses the Pentomimo field, so none can work
''' before Load has set it.
''' </summary>
Public Class pentoMIMO11

    Public Pentomimo As pentointerface

    Private Sub pentoMIMO11_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.pentoMIMO_title_for_all
        pentoMIMO_symbol.Image = My.Resources.pentoMIMO11A_symbol
        ' Drawing through a Graphics from CreateGraphics is not kept; the next repaint of the
        ' control paints over it with its image, which the end of Load sets to the engine's picture.
        Pentomimo = New pentointerface(Canvas.Width, Canvas.Height, Canvas.CreateGraphics, inLibrary.CreateGraphics, My.Resources.pentoMIMO11_title,
           My.Resources.pentoMIMO11_col, My.Resources.pentoMIMO11_row, My.Resources.pentoMIMO11_map,
           My.Resources.pentoMIMO11_icon, My.Resources.PentoMIMO11_backimage, My.Resources.pentoMIMO11_notused)
        ' Refresh paints the form at once, so that paint is finished before the engine draws
        ' through the Graphics passed on the next line.
        Me.Refresh()
        Pentomimo.setValues(Canvas.CreateGraphics, Canvas.Width, Canvas.Height, False)
        Pentomimo.acceptCommandEvents("NEW")
        Canvas.Image = Pentomimo.canvasPicture
        inLibrary.Image = Pentomimo.stripPicture
    End Sub

    ''' <summary>
    ''' Only the arrow keys, Enter and Delete become commands; any other key is dropped without
    ''' reaching the engine.
    ''' </summary>
    Private Sub pentoMIMO11_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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

    'mouse events accepted
    Private Sub Canvas_MouseClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseClick
        ' X and Y are Canvas client pixels. A double click raises this single click first, so the
        ' engine gets CLICK before DCLICK.
        Pentomimo.acceptMouseEvents("CLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDoubleClick
        Pentomimo.acceptMouseEvents("DCLICK", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseDown(sender As Object, e As MouseEventArgs) Handles Canvas.MouseDown
        Pentomimo.acceptMouseEvents("DOWN", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseMove(sender As Object, e As MouseEventArgs) Handles Canvas.MouseMove
        Pentomimo.acceptMouseEvents("MOVE", e.X, e.Y)
    End Sub

    Private Sub Canvas_MouseUp(sender As Object, e As MouseEventArgs) Handles Canvas.MouseUp
        Pentomimo.acceptMouseEvents("UP", e.X, e.Y)
    End Sub

    Private Sub inLibrary_MouseDown(sender As Object, e As MouseEventArgs) Handles inLibrary.MouseDown
        Pentomimo.acceptMouseEventInLIb(e.X, e.Y)
    End Sub
End Class
