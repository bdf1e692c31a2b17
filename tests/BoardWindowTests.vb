<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class BoardWindowTests

    <Fact>
    Public Sub EachBoardWindowLoadsItsResourcesAndBuildsItsEngine()
        For Each window As Form In {New pentoMIMO11, New pentoMIMO12, New pentoMIMO51, New pentoMIMO52, New pentoMIMO53, New pentoMIMO54}
            window.Show()
            Assert.Equal("pentoMIMO", window.Text)
            Assert.NotNull(CObj(window).Pentomimo)
            window.Close()
        Next
    End Sub

    ''' <summary>
    ''' A window covered and uncovered repaints its canvas and strip: they show the board's empty
    ''' cells (beige) and the F piece (red), not the blank images they were designed with.
    ''' </summary>
    <Fact>
    Public Sub EachBoardWindowShowsItsBoardAndStripAgainWhenRepainted()
        For Each window As Form In {New pentoMIMO11, New pentoMIMO12, New pentoMIMO51, New pentoMIMO52, New pentoMIMO53, New pentoMIMO54}
            window.Show()
            Assert.True(Shows(window.Controls("Canvas"), Color.Beige))
            Assert.True(Shows(window.Controls("inLibrary"), Color.Red))
            window.Close()
        Next
    End Sub

    Private Shared Function Shows(control As Control, colour As Color) As Boolean
        Using repainted As New Bitmap(control.Width, control.Height)
            control.DrawToBitmap(repainted, New Rectangle(Point.Empty, repainted.Size))
            Return OpenBoard.Shows(repainted, colour)
        End Using
    End Function
End Class
