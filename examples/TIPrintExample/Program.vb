' Fills the Transfer In print with a made-up transfer and shows where each text lands.
Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.XtraReports.UI

Module Program

    Sub Main()
        Dim items = {
            New With {.Name = "Basmati Rice 5kg", .Code = "RIC0051", .EAN = "8901234567890", .Batch = "B-2612", .PUnit = "BAG", .SUnit = "BAG", .Quantity = 12D, .MRP = 540D},
            New With {.Name = "Sunflower Oil 1L", .Code = "OIL0102", .EAN = "8909876543210", .Batch = "B-2607", .PUnit = "BOX", .SUnit = "BTL", .Quantity = 24D, .MRP = 165.5D}}

        Using report As New TIPrint4Pelvelia
            Dim order = {GetType(ReportHeaderBand), GetType(PageHeaderBand), GetType(GroupHeaderBand), GetType(DetailBand), GetType(ReportFooterBand)}
            Dim bands = report.Bands.OrderBy(Function(b) Array.IndexOf(order, b.GetType())).ToList()
            Dim cells = bands.SelectMany(Function(b) Walk(b, 0)).ToDictionary(Function(e) e.Control.Name, Function(e) e.Control)

            cells("cellStore").Text = "PELVELIA STORE"
            cells("cellDate").Text = New System.DateTime(2026, 12, 16).ToString("dd/MM/yyyy")
            cells("cellTONumber").Text = "TI/2026/00042"
            cells("cellFromStore").Text = "Central Warehouse"
            cells("cellToStore").Text = "Pelvelia Store"
            cells("cellTotalQuantity").Text = items.Sum(Function(i) i.Quantity).ToString("0")
            cells("cellTotalMRP").Text = items.Sum(Function(i) i.MRP).ToString("0.00")

            For Each band In bands
                If TypeOf band Is DetailBand Then
                    For n = 0 To items.Length - 1
                        cells("cellSerialNumber").Text = (n + 1).ToString()
                        cells("cellItemName").Text = items(n).Name
                        cells("cellItemCode").Text = items(n).Code
                        cells("cellEANCode").Text = items(n).EAN
                        cells("cellBatchDescription").Text = items(n).Batch
                        cells("cellPurchaseUnit").Text = items(n).PUnit
                        cells("cellSalesUnit").Text = items(n).SUnit
                        cells("cellQuantity").Text = items(n).Quantity.ToString("0")
                        cells("cellMRP").Text = items(n).MRP.ToString("0.00")
                        Show(band)
                    Next
                Else
                    Show(band)
                End If
            Next
        End Using
    End Sub

    Private Sub Show(ByVal band As Band)
        Console.WriteLine("{0} (height {1})", band.Name, band.Height)
        For Each e In Walk(band, 0).Skip(1)
            Dim c = e.Control
            Console.WriteLine("{0}{1,-22} x {2,3} y {3,3} w {4,3} h {5,3}  {6}", New String(" "c, 2 * e.Depth), c.Name, c.Location.X, c.Location.Y, c.Size.Width, c.Size.Height, c.Text)
        Next
    End Sub

    ' The report's controls, depth first: each control's Controls, a table's Rows and a row's Cells.
    Private Iterator Function Walk(ByVal control As XRControl, ByVal depth As Integer) As IEnumerable(Of (Control As XRControl, Depth As Integer))
        Yield (control, depth)
        Dim children As IEnumerable(Of XRControl) = control.Controls
        If TypeOf control Is XRTable Then children = DirectCast(control, XRTable).Rows
        If TypeOf control Is XRTableRow Then children = DirectCast(control, XRTableRow).Cells
        For Each child In children
            For Each e In Walk(child, depth + 1)
                Yield e
            Next
        Next
    End Function

End Module
