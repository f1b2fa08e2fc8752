''' <summary>
''' Builds the input, registration, search and output forms without showing them, then checks the
''' image count of each toolbar image list and the header groupings of the output and search grids.
''' </summary>
Public Class ResourceTests

    <Fact>
    Public Sub EachFormLoadsItsToolbarImagesAndGridHeaders()
        TestEnv.NewWorkFolder(True)
        ' These three are kept in variables because their grids are checked as well as their image
        ' lists.
        Dim output As New ShogaiHyoka.HyokaOutputf01, self1 As New ShogaiHyoka.KanjaSelf01, self2 As New ShogaiHyoka.KanjaSelf02
        Dim toolbars As New List(Of Tuple(Of ImageList, Integer)) From {
            Tuple.Create(New ShogaiHyoka.HyokaInputf01().mglMenu, 7), Tuple.Create(New ShogaiHyoka.HyokaInputf02().mglMenu, 7),
            Tuple.Create(New ShogaiHyoka.HyokaInputf03().mglMenu, 7), Tuple.Create(New ShogaiHyoka.KanjaHoshuf01().mglMenu, 7),
            Tuple.Create(self1.mglMenu, 6), Tuple.Create(self2.mglMenu, 6), Tuple.Create(output.mglMenu, 9)}
        For Each t In toolbars
            Assert.Equal(t.Item2, t.Item1.Images.Count)
        Next

        Assert.Equal({0, 0, 0, 0, 0, 3, 0, 0, 6, 0, 0, 0, 0, 0, 6, 0, 0, 0, 0, 0}, output.DetailGrid.ucUnionHeaderCell)
        Assert.Equal(5, self1.dgvMeisai.ucUnionHeaderCell.Count)
        Assert.Equal(8, self2.dgvMeisai.ucUnionHeaderCell.Count)
    End Sub

End Class
