''' <summary>
''' Each job of the engine, through a board window as the program opens it. The F piece (slot 0) is
''' .XX / XX. / .X. and the I piece (slot 1) stands upright, five cells high, in the strip.
''' </summary>
Public Class EngineTests

    ''' <summary>
    ''' The slots index the engine's strip order FILNPTUVWXYZ, so X is slot 9.
    ''' </summary>
    Private Const F As Integer = 0, I As Integer = 1, X As Integer = 9
    ''' <summary>
    ''' F's first cells (1,0) (2,0) (0,1) (1,1) (1,2), shifted by the click at (3,2) and listed row
    ''' by row.
    ''' </summary>
    Private Const PlacedF As String = "4,2 5,2 3,3 4,3 4,4"

    Private Shared Function BoardWithF() As OpenBoard
        ' Click sends DOWN first, but (3,2) holds no piece, so only CLICK acts: it places F with
        ' its box corner there, and F stays selected for later keys.
        Dim board As New OpenBoard(New pentoMIMO11, 10, 6)
        board.Pick(F)
        board.Click(3, 2)
        Return board
    End Function

    <Fact>
    Public Sub NewDrawsTheBoardCellsAndNotTheCellsOutside()
        Using board As New OpenBoard(New pentoMIMO52, 8, 8, redraw:=False)
            ' With redraw off nothing is drawn yet, so the picture is still transparent (alpha 0);
            ' NEW clears the board and makes the first draw.
            Assert.Equal(0, board.Colour(1, 0).A)
            board.Engine.acceptCommandEvents("NEW")
            Assert.Equal(Color.White.ToArgb(), board.Colour(0, 0).ToArgb())
            Assert.Equal(Color.White.ToArgb(), board.Colour(7, 7).ToArgb())
            Assert.NotEqual(Color.White.ToArgb(), board.Colour(1, 0).ToArgb())
            Assert.Equal(board.Colour(1, 0), board.Colour(0, 1))
        End Using
    End Sub

    <Fact>
    Public Sub APiecePickedAndClickedCoversItsFiveCells()
        Using board As OpenBoard = BoardWithF()
            Assert.Equal(PlacedF, board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub ADragMovesThePieceByTheCellsTheMouseMoved()
        Using board As OpenBoard = BoardWithF()
            ' The target is always dragFrom (3,2) plus the offset from the pressed cell (4,3):
            ' (5,3) gives (4,2), then (6,4) gives (5,3).
            board.Drag(4, 3, New Point(5, 3), New Point(6, 4))
            Assert.Equal("6,3 7,3 5,4 6,4 6,5", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub AnArrowKeyMovesTheSelectedPieceOneCell()
        Using board As OpenBoard = BoardWithF()
            board.Engine.acceptCommandEvents("UP")
            Assert.Equal("4,1 5,1 3,2 4,2 4,3", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub EnterTurnsTheSelectedPieceClockwise()
        Using board As OpenBoard = BoardWithF()
            ' With right = bottom = 2, each cell (x,y) becomes (2-y, x): (1,0) goes to (2,1),
            ' (1,2) to (0,1), then each is shifted by (3,2).
            board.Engine.acceptCommandEvents("ENTER")
            Assert.Equal("4,2 3,3 4,3 5,3 5,4", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub ADoubleClickMirrorsThePiece()
        Using board As OpenBoard = BoardWithF()
            ' Mirroring maps (x,y) to (2-x, y), so (2,0) goes to (0,0) and (0,1) to (2,1).
            board.Click(4, 3, twice:=True)
            Assert.Equal("3,2 4,2 4,3 5,3 4,4", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteTakesThePieceOffAndItCanBePickedAgain()
        Using board As OpenBoard = BoardWithF()
            ' DELETE also clears the selection, so F must be picked again; it comes back in its
            ' first orientation.
            board.Engine.acceptCommandEvents("DELETE")
            Assert.Equal("", board.Covered())
            board.Pick(F)
            board.Click(0, 0)
            Assert.Equal("1,0 2,0 0,1 1,1 1,2", board.Covered())
        End Using
    End Sub

    ''' <summary>
    ''' A solution of the 6 x 10 board, a piece a row: slot, quarter turns before placing, column and
    ''' row. A press on a placed piece selects it, so each piece comes before any that covers its corner.
    ''' </summary>
    <Fact>
    Public Sub CoveringEveryCellShowsTheTitle()
        Dim solution(,) As Integer = {{5, 1, 4, 0}, {1, 1, 1, 0}, {8, 3, 1, 1}, {0, 3, 0, 0}, {9, 0, 7, 1}, {6, 2, 7, 0},
            {2, 0, 0, 2}, {11, 0, 3, 3}, {7, 3, 7, 3}, {3, 1, 4, 2}, {4, 1, 1, 4}, {10, 3, 5, 4}}
        Using board As New OpenBoard(New pentoMIMO11, 10, 6)
            For n As Integer = 0 To 11
                ' drawAll writes the title in black only once no board cell is empty, so no black
                ' may show before the last piece.
                Assert.False(OpenBoard.Shows(board.Picture, Color.Black))
                board.Pick(solution(n, 0))
                For turn As Integer = 1 To solution(n, 1)
                    board.Engine.acceptCommandEvents("ENTER")
                Next
                board.Click(solution(n, 2), solution(n, 3))
            Next
            Assert.True(OpenBoard.Shows(board.Picture, Color.Black))
        End Using
    End Sub

    <Fact>
    Public Sub APlacementOverAnotherPieceOrOffTheBoardIsRefused()
        Using board As New OpenBoard(New pentoMIMO52, 8, 8)
            board.Pick(F)
            board.Click(2, 2)
            board.Pick(I)
            board.Click(3, 0)
            ' Refused: (0,0) is not a board cell.
            board.Click(0, 0)
            ' Refused: rows 4 to 8 run past the last row, 7.
            board.Click(7, 4)
            Assert.Equal("3,2 4,2 2,3 3,3 3,4", board.Covered())
            board.Click(0, 1)
            Assert.Equal("0,1 0,2 3,2 4,2 0,3 2,3 3,3 0,4 3,4 0,5", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub ThePieceTheBoardLeavesOutCannotBePicked()
        Using board As New OpenBoard(New pentoMIMO53, 11, 5)
            ' The board leaves X out, so the pick is ignored, no piece is selected, and the click
            ' places nothing.
            board.Pick(X)
            board.Click(1, 1)
            Assert.Equal("", board.Covered())
        End Using
    End Sub

    <Fact>
    Public Sub AMoveOrTurnThatWouldLeaveTheBoardIsRefused()
        Using board As New OpenBoard(New pentoMIMO11, 10, 6)
            board.Pick(I)
            board.Click(9, 0)
            Dim upright As String = "9,0 9,1 9,2 9,3 9,4"
            ' At (9,0), RIGHT needs column 10, UP needs row -1, and the quarter turn lies flat
            ' across columns 9 to 13.
            For Each command As String In {"RIGHT", "UP", "ENTER"}
                board.Engine.acceptCommandEvents(command)
                Assert.Equal(upright, board.Covered())
            Next
            ' The move to (9,3) would reach row 7 and is refused, but the next target is again
            ' taken from the press, so (8,1) still succeeds.
            board.Drag(9, 0, New Point(9, 3), New Point(8, 1))
            Assert.Equal("8,1 8,2 8,3 8,4 8,5", board.Covered())
        End Using
    End Sub
End Class
