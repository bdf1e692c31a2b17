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
End Class
