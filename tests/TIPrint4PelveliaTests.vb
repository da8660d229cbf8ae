Imports System.Linq
Imports Xunit

Public Class TIPrint4PelveliaTests

    <Fact>
    Public Sub BandsHaveTheirDesignedHeights()
        Using report As New TIPrint4Pelvelia
            Dim heights = report.Bands.ToDictionary(Function(b) b.Name, Function(b) b.Height)
            Assert.Equal(5, heights.Count)
            Assert.Equal(167, heights("ReportHeader"))
            Assert.Equal(0, heights("PageHeader"))
            Assert.Equal(33, heights("GroupHeader1"))
            Assert.Equal(25, heights("Detail"))
            Assert.Equal(169, heights("ReportFooter"))
        End Using
    End Sub

    <Fact>
    Public Sub DetailCellsAndTotalsLineUpUnderTheColumnTitles()
        Using report As New TIPrint4Pelvelia
            Dim titles = report.XrTableRow2.Cells
            Dim cells = report.XrTableRow3.Cells
            Assert.Equal(9, titles.Count)
            Assert.Equal(9, cells.Count)
            For i = 0 To 8
                Assert.Equal(titles(i).Location.X, cells(i).Location.X)
                Assert.Equal(titles(i).Size.Width, cells(i).Size.Width)
            Next
            Assert.Equal(report.XrTable2.Size.Width, cells.Sum(Function(c) c.Size.Width))
            Assert.Equal(758, report.XrTable2.Size.Width)
            Assert.Equal(report.QTY.Location.X, report.cellTotalQuantity.Location.X)
            Assert.Equal(report.MRP.Location.X, report.cellTotalMRP.Location.X)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderRowsStandUnderTheStoreBanner()
        Using report As New TIPrint4Pelvelia
            Assert.Equal(67, report.cellStore.Size.Height)
            Dim rows = {
                ({report.DateTime, report.XrLabel2, report.cellDate}),
                ({report.TranferOutNo, report.XrLabel3, report.cellTONumber}),
                ({report.FromStore, report.XrLabel1, report.cellFromStore}),
                ({report.ToStore, report.XrLabel4, report.cellToStore})}
            Assert.Equal({"Date", "Tranfer In No", "From", "To"}, rows.Select(Function(r) r(0).Text))
            For i = 0 To 3
                Dim y = 67 + 25 * i
                Assert.Equal(New System.Drawing.Point(0, y), rows(i)(0).Location)
                Assert.Equal(New System.Drawing.Point(100, y), rows(i)(1).Location)
                Assert.Equal(":", rows(i)(1).Text)
                Assert.Equal(New System.Drawing.Point(117, y), rows(i)(2).Location)
            Next
            Assert.Equal(67 + 4 * 25, report.ReportHeader.Height)
        End Using
    End Sub

    <Fact>
    Public Sub DisposeEndsInTheBaseReportsDisposal()
        Dim report As New TIPrint4Pelvelia
        Dim disposed = False
        AddHandler report.Disposed, Sub() disposed = True
        report.Dispose()
        Assert.True(disposed)
    End Sub

End Class
