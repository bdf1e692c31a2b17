''' <summary>
''' A board window shown as the program shows it, so that its Load builds the engine from the real
''' resources; the engine then draws into a bitmap of 20-pixel cells, and input goes to it as the
''' window's handlers pass it on.
''' </summary>
Friend Class OpenBoard
    Implements IDisposable

    Public Const Cell As Integer = 20
    Public ReadOnly Window As Form
    Public ReadOnly Engine As pentointerface
    Public ReadOnly Picture As Bitmap
    Private ReadOnly cols, rows As Integer
    Private ReadOnly emptyColours As New HashSet(Of Integer)

    Public Sub New(window As Form, cols As Integer, rows As Integer, Optional redraw As Boolean = True)
        Me.Window = window
        Me.cols = cols
        Me.rows = rows
        window.Show()
        Engine = CObj(window).Pentomimo
        Picture = New Bitmap(cols * Cell, rows * Cell)
        Engine.setValues(Graphics.FromImage(Picture), Picture.Width, Picture.Height, redraw)
        For j As Integer = 0 To rows - 1
            For i As Integer = 0 To cols - 1
                emptyColours.Add(Colour(i, j).ToArgb())
            Next
        Next
    End Sub

    Public Function Colour(i As Integer, j As Integer) As Color
        Return Picture.GetPixel(i * Cell + Cell \ 2, j * Cell + Cell \ 2)
    End Function

    ''' <summary>
    ''' The cells drawn in another colour than any cell had when the board opened, row by row.
    ''' </summary>
    Public Function Covered() As String
        Dim cells As New List(Of String)
        For j As Integer = 0 To rows - 1
            For i As Integer = 0 To cols - 1
                If Not emptyColours.Contains(Colour(i, j).ToArgb()) Then cells.Add(i & "," & j)
            Next
        Next
        Return String.Join(" ", cells)
    End Function

    ''' <summary>
    ''' Whether any pixel of the picture has this colour.
    ''' </summary>
    Public Shared Function Shows(picture As Bitmap, colour As Color) As Boolean
        For y As Integer = 0 To picture.Height - 1
            For x As Integer = 0 To picture.Width - 1
                If picture.GetPixel(x, y).ToArgb() = colour.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    Public Sub Pick(slot As Integer)
        Engine.acceptMouseEventInLIb(slot * 30 + 5, 25)
    End Sub

    ''' <summary>
    ''' A press on cell (i, j) sends DOWN, CLICK and UP; a second press makes it a double-click.
    ''' </summary>
    Public Sub Click(i As Integer, j As Integer, Optional twice As Boolean = False)
        For Each kind As String In If(twice, {"DOWN", "CLICK", "UP", "DOWN", "DCLICK", "UP"}, {"DOWN", "CLICK", "UP"})
            Engine.acceptMouseEvents(kind, i * Cell + 5, j * Cell + 5)
        Next
    End Sub

    ''' <summary>
    ''' A press on cell (i, j), moves through these cells and a release on the last, as a drag sends them.
    ''' </summary>
    Public Sub Drag(i As Integer, j As Integer, ParamArray throughCells As Point())
        Engine.acceptMouseEvents("DOWN", i * Cell + 5, j * Cell + 5)
        For Each c As Point In throughCells
            Engine.acceptMouseEvents("MOVE", c.X * Cell + 5, c.Y * Cell + 5)
        Next
        For Each kind As String In {"CLICK", "UP"}
            Engine.acceptMouseEvents(kind, throughCells.Last().X * Cell + 5, throughCells.Last().Y * Cell + 5)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Close()
        Window.Dispose()
    End Sub
End Class
