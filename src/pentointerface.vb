''' <summary>
''' The engine that every board window builds in Load. It holds the board and the twelve pentominoes,
''' takes the window's key and mouse input unchanged, and after each input draws the whole canvas and
''' the whole piece strip anew.
''' </summary>
Public Class pentointerface

    ''' <summary>
    ''' The pieces in strip order; each one's cells in its first orientation follow as column and row
    ''' digits, counted from the top left of its bounding box.
    ''' </summary>
    Private Const PieceLetters As String = "FILNPTUVWXYZ"
    Private Shared ReadOnly FirstCells As String() = {"1020011112", "0001020304", "0001020313", "1011021203",
        "0010011102", "0010201112", "0020011121", "0001021222", "0001111222", "1001112112", "1001111213", "0010111222"}
    Private Shared ReadOnly PieceColors As Color() = {Color.Red, Color.Orange, Color.Gold, Color.YellowGreen,
        Color.Green, Color.Teal, Color.DeepSkyBlue, Color.Blue, Color.SlateBlue, Color.Purple, Color.HotPink, Color.Brown}

    ''' <summary>
    ''' Each piece has a slot this many pixels wide in the strip, where its cells are drawn this small.
    ''' </summary>
    Private Const SlotWidth As Integer = 30
    Private Const StripCell As Integer = 5

    Private canvasGraphics, libraryGraphics As Graphics
    Private canvasWidth, canvasHeight, cellSize As Integer
    Private cols, rows As Integer
    Private boardCell(,) As Boolean
    Private title, notused As String
    Private icon, backimage As Image

    ''' <summary>
    ''' The canvas and the strip as last drawn; a window shows them as its controls' images, so that a
    ''' repaint keeps them.
    ''' </summary>
    Public canvasPicture, stripPicture As Bitmap

    ''' <summary>
    ''' For each piece: its cells in its present orientation, whether it is on the board, and there the
    ''' cell of the top-left corner of its bounding box.
    ''' </summary>
    Private shape(11)() As Point
    Private onBoard(11) As Boolean
    Private position(11) As Point

    ''' <summary>
    ''' The selected piece, or -1; a drag keeps the cell the mouse was pressed on and the piece's
    ''' position at that time.
    ''' </summary>
    Private selected As Integer = -1
    Private dragging As Boolean
    Private dragStart, dragFrom As Point

    ''' <summary>
    ''' Builds the board from col, row and map, a 1 for each board cell read row by row; draws nothing.
    ''' </summary>
    Public Sub New(canvasWidth As Integer, canvasHeight As Integer, canvasGraphics As Graphics, libraryGraphics As Graphics,
                   title As String, col As Integer, row As Integer, map As String, icon As Image, backimage As Image,
                   notused As String)
        Me.libraryGraphics = libraryGraphics
        Me.title = title
        Me.icon = icon
        Me.backimage = backimage
        Me.notused = notused
        cols = col
        rows = row
        ReDim boardCell(cols - 1, rows - 1)
        For j As Integer = 0 To rows - 1
            For i As Integer = 0 To cols - 1
                boardCell(i, j) = map(j * cols + i) = "1"c
            Next
        Next
        For p As Integer = 0 To 11
            shape(p) = New Point(4) {}
            For k As Integer = 0 To 4
                shape(p)(k) = New Point(Val(FirstCells(p)(2 * k)), Val(FirstCells(p)(2 * k + 1)))
            Next
        Next
        stripPicture = New Bitmap(PieceLetters.Length * SlotWidth, 50)
        setValues(canvasGraphics, canvasWidth, canvasHeight, False)
    End Sub

    ''' <summary>
    ''' From now on the board is drawn into this Graphics at this size; at once only when redraw is True.
    ''' </summary>
    Public Sub setValues(graphics As Graphics, width As Integer, height As Integer, redraw As Boolean)
        canvasGraphics = graphics
        canvasWidth = width
        canvasHeight = height
        cellSize = Math.Min(width \ cols, height \ rows)
        canvasPicture = New Bitmap(width, height)
        If redraw Then drawAll()
    End Sub

    Public Sub acceptCommandEvents(command As String)
        Select Case command
            Case "NEW"
                Array.Clear(onBoard, 0, onBoard.Length)
                selected = -1
            Case "DELETE"
                If selected >= 0 Then onBoard(selected) = False
                selected = -1
            Case "ENTER"
                If selected >= 0 Then
                    Dim turnedCells As Point() = turned(shape(selected), False)
                    If Not onBoard(selected) OrElse fits(selected, turnedCells, position(selected)) Then shape(selected) = turnedCells
                End If
            Case "UP"
                moveSelected(0, -1)
            Case "DOWN"
                moveSelected(0, 1)
            Case "LEFT"
                moveSelected(-1, 0)
            Case "RIGHT"
                moveSelected(1, 0)
        End Select
        drawAll()
    End Sub

    ''' <summary>
    ''' x and y are canvas pixels; a click places the selected piece while it is off the board.
    ''' </summary>
    Public Sub acceptMouseEvents(kind As String, x As Integer, y As Integer)
        Dim cell As New Point(x \ cellSize, y \ cellSize)
        Dim p As Integer = pieceAt(cell.X, cell.Y)
        Select Case kind
            Case "CLICK"
                If selected >= 0 AndAlso Not onBoard(selected) Then
                    If fits(selected, shape(selected), cell) Then
                        position(selected) = cell
                        onBoard(selected) = True
                    End If
                ElseIf p >= 0 Then
                    selected = p
                End If
            Case "DCLICK"
                If p >= 0 Then
                    Dim mirroredCells As Point() = turned(shape(p), True)
                    If fits(p, mirroredCells, position(p)) Then shape(p) = mirroredCells
                End If
            Case "DOWN"
                If p >= 0 Then
                    selected = p
                    dragging = True
                    dragStart = cell
                    dragFrom = position(p)
                End If
            Case "MOVE"
                If dragging AndAlso selected >= 0 AndAlso onBoard(selected) Then
                    Dim target As New Point(dragFrom.X + cell.X - dragStart.X, dragFrom.Y + cell.Y - dragStart.Y)
                    If fits(selected, shape(selected), target) Then position(selected) = target
                End If
            Case "UP"
                dragging = False
        End Select
        drawAll()
    End Sub

    ''' <summary>
    ''' x and y are strip pixels; a piece on the board or left out by the board cannot be picked.
    ''' </summary>
    Public Sub acceptMouseEventInLIb(x As Integer, y As Integer)
        Dim p As Integer = x \ SlotWidth
        If p < PieceLetters.Length AndAlso pickable(p) Then selected = p
        drawAll()
    End Sub

    Private Function pickable(p As Integer) As Boolean
        Return Not onBoard(p) AndAlso Not notused.Contains(PieceLetters(p))
    End Function

    Private Sub moveSelected(dx As Integer, dy As Integer)
        If selected < 0 OrElse Not onBoard(selected) Then Return
        Dim target As New Point(position(selected).X + dx, position(selected).Y + dy)
        If fits(selected, shape(selected), target) Then position(selected) = target
    End Sub

    ''' <summary>
    ''' The cells turned a quarter turn clockwise, or mirrored left to right, in the same bounding box corner.
    ''' </summary>
    Private Shared Function turned(cells As Point(), mirror As Boolean) As Point()
        Dim right, bottom As Integer
        For Each c As Point In cells
            right = Math.Max(right, c.X)
            bottom = Math.Max(bottom, c.Y)
        Next
        Return Array.ConvertAll(cells, Function(c) If(mirror, New Point(right - c.X, c.Y), New Point(bottom - c.Y, c.X)))
    End Function

    ''' <summary>
    ''' True where each of these cells of piece p, at this position, is a board cell no other piece covers.
    ''' </summary>
    Private Function fits(p As Integer, cells As Point(), at As Point) As Boolean
        For Each c As Point In cells
            Dim x As Integer = at.X + c.X, y As Integer = at.Y + c.Y
            If x < 0 OrElse y < 0 OrElse x >= cols OrElse y >= rows OrElse Not boardCell(x, y) Then Return False
            Dim other As Integer = pieceAt(x, y)
            If other >= 0 AndAlso other <> p Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The piece on the board that covers this cell, or -1.
    ''' </summary>
    Private Function pieceAt(x As Integer, y As Integer) As Integer
        For p As Integer = 0 To 11
            If onBoard(p) Then
                For Each c As Point In shape(p)
                    If position(p).X + c.X = x AndAlso position(p).Y + c.Y = y Then Return p
                Next
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Draws the canvas and the strip each into its picture, then copies it whole, so that nothing
    ''' flickers. When every board cell is covered, the icon and the title stand over the board.
    ''' </summary>
    Private Sub drawAll()
        Using g As Graphics = Graphics.FromImage(canvasPicture)
            g.DrawImage(backimage, 0, 0, canvasWidth, canvasHeight)
            Dim solved As Boolean = True
            For j As Integer = 0 To rows - 1
                For i As Integer = 0 To cols - 1
                    If boardCell(i, j) Then
                        Dim p As Integer = pieceAt(i, j)
                        solved = solved AndAlso p >= 0
                        Using brush As New SolidBrush(If(p >= 0, PieceColors(p), Color.Beige))
                            g.FillRectangle(brush, i * cellSize, j * cellSize, cellSize, cellSize)
                        End Using
                        g.DrawRectangle(Pens.Gray, i * cellSize, j * cellSize, cellSize, cellSize)
                        If p >= 0 AndAlso p = selected Then
                            g.DrawRectangle(Pens.White, i * cellSize + 3, j * cellSize + 3, cellSize - 6, cellSize - 6)
                        End If
                    End If
                Next
            Next
            If solved Then
                Dim middleX As Integer = cols * cellSize \ 2, middleY As Integer = rows * cellSize \ 2
                g.DrawImage(icon, middleX - icon.Width \ 2, middleY - icon.Height, icon.Width, icon.Height)
                Using font As New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold)
                    Dim textSize As SizeF = g.MeasureString(title, font)
                    g.FillRectangle(Brushes.White, middleX - textSize.Width / 2, middleY, textSize.Width, textSize.Height)
                    g.DrawString(title, font, Brushes.Black, middleX - textSize.Width / 2, middleY)
                End Using
            End If
            canvasGraphics.DrawImage(canvasPicture, 0, 0, canvasWidth, canvasHeight)
        End Using
        Using g As Graphics = Graphics.FromImage(stripPicture)
            g.Clear(Color.White)
            For p As Integer = 0 To 11
                Using brush As New SolidBrush(If(pickable(p), PieceColors(p), Color.Silver))
                    For Each c As Point In shape(p)
                        g.FillRectangle(brush, p * SlotWidth + 3 + c.X * StripCell, 13 + c.Y * StripCell, StripCell - 1, StripCell - 1)
                    Next
                End Using
                If p = selected Then g.DrawRectangle(Pens.Black, p * SlotWidth, 0, SlotWidth - 1, 49)
            Next
            libraryGraphics.DrawImage(stripPicture, 0, 0, stripPicture.Width, stripPicture.Height)
        End Using
    End Sub
End Class
