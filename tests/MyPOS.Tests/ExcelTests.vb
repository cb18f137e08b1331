''' <summary>
''' Exports the displayed tower's fuel report, with a Silo fitted and fuel calculated first, and
''' reads it back from the open form titled Tower 1. That form's first control is a DataGridView.
''' The rows checked are the heading, the fitted Silo with its state, power grid and CPU, the CPU
''' and power grid usage, the one-hour needs for enriched uranium and heavy water, the space
''' required, and the closing note on the interval.
''' </summary>
Public Class ExcelTests
    <Fact>
    Public Sub ExcelExportWritesTheReportIntoANewSheet()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Assert.True(main.ExportAsExcelBarButtonItem.Enabled)
                   Assert.Equal("Excel Document", main.ExportAsExcelBarButtonItem.Caption)
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   Ui.Fit(page, "Silo")
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   main.ExportAsExcelBarButtonItem.PerformClick()

                   Dim sheet As Form = Nothing
                   For Each f As Form In Application.OpenForms
                       If f.Text = "Tower 1" Then sheet = f
                   Next
                   Dim grid As DataGridView = CType(sheet.Controls(0), DataGridView)
                   ' The cell helper takes 1-based row and column numbers, spreadsheet style, and
                   ' subtracts one from each for the grid, so cell(5, 3) reads Rows(4).Cells(2).
                   Dim cell = Function(row As Integer, column As Integer) CStr(grid.Rows(row - 1).Cells(column - 1).Value)
                   Assert.Equal("Tower 1 (Amarr Control Tower)  at a location not specified.", cell(2, 1))
                   Assert.Equal({"Silo", "Online", "50000", "500"}, {cell(5, 1), cell(5, 2), cell(5, 3), cell(5, 4)})
                   Assert.Equal("CPU Usage: 500 / 2750 (18.18%)", cell(7, 1))
                   Assert.Equal("PG Usage: 50000 / 500000 (10.00%)", cell(8, 1))
                   Assert.Equal({"Enriched Uranium :", "4"}, {cell(11, 1), cell(11, 2)})
                   Assert.Equal({"Heavy Water :", "28"}, {cell(18, 1), cell(18, 2)})
                   Assert.Equal({"Space Required :", "123.2 m3"}, {cell(20, 1), cell(20, 2)})
                   Assert.Equal("Fuel calculations were based on a 1 hour interval.", cell(22, 1))
                   sheet.Close()
               End Sub)
    End Sub
End Class
