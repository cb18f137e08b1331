''' <summary>
''' Exercises tower fitting through tab pages obtained from Ui.AddTower. The tests check that what
''' is set on a page is reflected in MainForm's CPU and power grid labels, progress bars and holder
''' fields: tower type, location, sovereignty, name and fitted structures. Structures are added,
''' removed and toggled through the page's menu items and sorted through a column click raised by
''' reflection. Tabs are cleared one at a time or all at once, after which the displayed tower
''' follows the clicked or remaining tab.
''' </summary>
Public Class FittingTests
    <Fact>
    Public Sub SetUpATowerTypeLocationSovereigntyAndName()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   Dim types As New List(Of String)
                   For Each item As Object In page.POSListComboBox.Properties.Items
                       types.Add(item.ToString)
                   Next
                   Assert.Equal(12, types.Count)
                   Assert.Equal("Amarr Control Tower", types(0))
                   Assert.Equal("Minmatar Control Tower Small", types(11))

                   ' Setting the page's combo text is enough to change main's CPU label and power
                   ' grid maximum; location and sovereignty set on the page are likewise copied
                   ' into main's holder controls.
                   page.POSListComboBox.Text = "Gallente Control Tower Medium"
                   Assert.Equal("1750", main.CPULabel.Text)
                   Assert.Equal(218750.0, main.PGProgressBar.Maximum)
                   page.POSLocationTextBox.Text = "Rens VI - Moon 8"
                   Assert.Equal("Rens VI - Moon 8", main.LocationHolderTextBox.Text)
                   page.SovereigntyComboBox.Text = "Level 4"
                   Assert.Equal("Level 4", main.SovereigntyHolderComboBox.Text)

                   ' The InputBoxForm answer types the new name and confirms it, and it is set up
                   ' before the rename item is clicked.
                   Ui.Answer(Of InputBoxForm)(Sub(f)
                                                  f.TowerNameTextEdit.Text = "Home"
                                                  f.CloseMegBoxFormSimpleButton.PerformClick()
                                              End Sub)
                   page.RenameTabToolStripMenuItem.PerformClick()
                   Assert.Equal("Home", page.Text)
                   Assert.Equal("Home", main.TowerNameHolderTextEdit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FittedStructuresSetTheUsageAndItsColourBands()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   page.POSListComboBox.Text = "Amarr Control Tower Small"
                   Ui.Fit(page, "Silo")
                   ' Each further fit pushes CPU use into the next colour band, green, yellow,
                   ' orange, then red, and the asterisk in main's title marks unsaved changes.
                   Assert.Equal("500  /", main.CPUUsedLabel.Text)
                   Assert.Equal(Color.Green, main.CPUProgressBar.ProgressBarColor)
                   Assert.EndsWith("*", main.Text)
                   Ui.Fit(page, "Warp Scrambling Battery")
                   Assert.Equal(Color.Yellow, main.CPUProgressBar.ProgressBarColor)
                   Ui.Fit(page, "Small Artillery Battery")
                   Assert.Equal(Color.Orange, main.CPUProgressBar.ProgressBarColor)
                   Ui.Fit(page, "Small Artillery Battery")
                   Assert.Equal(Color.Red, main.CPUProgressBar.ProgressBarColor)
                   Assert.Equal("145000  /", main.PGUsedLabel.Text)
                   ' With 145000 power grid used, the bar's value equals its maximum.
                   Assert.Equal(main.PGProgressBar.Maximum, main.PGProgressBar.Value)

                   page.FitmentListView.Items(0).Selected = True
                   Assert.Equal("Silo", page.FitmentListView.Items(0).Text)
                   ' Toggling the selected Silo drops CPU used to 250, and the menu item's caption
                   ' then reads Online.
                   page.OnlineOfflineToggleFitmentMenuItem.PerformClick()
                   Assert.Equal("250  /", main.CPUUsedLabel.Text)
                   Assert.Equal("Online", page.OnlineOfflineToggleFitmentMenuItem.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StructuresAreAddedInNumbersRemovedAndSortedByNumber()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim page As XtraPOSTabPage = Ui.AddTower()
                   Ui.SelectStructure(page, "Silo")
                   page.AddThreeItemsToTowerToolStripMenuItem.PerformClick()
                   Ui.SelectStructure(page, "Ship Maintenance Array")
                   page.AddEightItemsToTowerToolStripMenuItem.PerformClick()
                   ' Three Silos and eight Ship Maintenance Arrays make 11 entries using 11500
                   ' CPU.
                   Assert.Equal(11, page.FitmentListView.Items.Count)
                   Assert.Equal("11500  /", main.CPUUsedLabel.Text)

                   page.FitmentListView.Items(10).Selected = True
                   Ui.DoubleClick(page.FitmentListView)
                   page.FitmentListView.Items(0).Selected = True
                   ' FileModified is cleared just before the removal, so the later assert proves
                   ' the removal set it. The removal takes two entries off, from 11 to 9, and 1750
                   ' CPU, from 11500 to 9750.
                   GeneralFunctions.FileModified = False
                   page.RemoveItemToolStripMenuItem.PerformClick()
                   Assert.Equal(9, page.FitmentListView.Items.Count)
                   Assert.True(GeneralFunctions.FileModified)
                   Assert.Equal("9750  /", main.CPUUsedLabel.Text)

                   ' The first click on column 1 puts the smallest value, 50000, first; a second
                   ' click on the same column reverses the order so 100000 leads.
                   ColumnClick(page, 1)
                   Assert.Equal("50000", page.FitmentListView.Items(0).SubItems(1).Text)
                   ColumnClick(page, 1)
                   Assert.Equal("100000", page.FitmentListView.Items(0).SubItems(1).Text)
               End Sub)
    End Sub

    Private Shared Sub ColumnClick(ByVal page As XtraPOSTabPage, ByVal column As Integer)
        ' OnColumnClick is protected on ListView, so it is invoked through reflection to raise the
        ' ColumnClick event as a header click would.
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page.FitmentListView, New Object() {New ColumnClickEventArgs(column)})
    End Sub

    <Fact>
    Public Sub ClearTowersFollowTheNumberOfTowers()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower()
                   ' Clear Tower is enabled with one tower, while Clear All Towers is off with one
                   ' and on with three.
                   Assert.True(main.ClearTowerBarButtonItem.Enabled)
                   Assert.False(main.ClearAllTowersBarButtonItem.Enabled)
                   Ui.AddTower()
                   Ui.AddTower()
                   Assert.True(main.ClearAllTowersBarButtonItem.Enabled)
                   main.ClearTowerBarButtonItem.PerformClick()
                   Assert.Equal(2, main.POSListXtraTabControl.TabPages.Count)
                   main.ClearAllTowersBarButtonItem.PerformClick()
                   Ui.Pump()
                   Assert.Equal(0, main.POSListXtraTabControl.TabPages.Count)
                   Assert.Equal("0", main.CPULabel.Text)
                   Assert.False(main.ClearTowersMainMenuBarButtonItem.Enabled)
                   Assert.False(main.SaveTowersMainMenuBarButtonItem.Enabled)
                   ' After everything is cleared, numbering starts again, so the next tower is
                   ' named Tower 1.
                   Assert.Equal("Tower 1", Ui.AddTower().Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTowerOfAClickedOrRemainingTabIsTheDisplayedTower()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Ui.AddTower().POSListComboBox.Text = "Amarr Control Tower Small"
                   Ui.AddTower()
                   Ui.ClickTab(main.POSListXtraTabControl, 0)
                   ' With tab 0 clicked, main shows the small tower: 687 CPU and 1 enriched
                   ' uranium for one hour.
                   Assert.Equal("687", main.CPULabel.Text)
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   Assert.Equal("1", main.EnrichedUraniumLabel.Text)

                   main.ClearTowerBarButtonItem.PerformClick()
                   Ui.Pump()
                   ' Clearing the displayed small tower leaves the remaining large tower
                   ' displayed, with 2750 CPU and 500000 power grid.
                   Assert.Equal("2750", main.CPULabel.Text)
                   Assert.Equal("500000", main.PGLabel.Text)
               End Sub)
    End Sub
End Class
