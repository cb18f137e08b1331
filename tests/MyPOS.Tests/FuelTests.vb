''' <summary>
''' Drives MainForm's fuel tabs against the tower built by TowerWithSilo. Its one-hour needs are 4
''' uranium, 20 oxygen, 4 mechanical parts, 8 coolant, 1 robotics, 400 isotopes, 15 liquid ozone and
''' 28 heavy water, taking 123.2 m3. Most tests calculate first and read the nine labels through
''' Requirements, checking figures derived from these hourly numbers by interval, sovereignty,
''' summing towers, subtracting stock or pricing. Others cover the supply tab, reading fuel lines
''' pasted on the clipboard, copying results to the clipboard and filling the tower's 110,000 m3.
''' </summary>
Public Class FuelTests
    ''' <summary>An Amarr Control Tower with a Silo: 500 of 2750 CPU and 50000 of 500000 power grid.</summary>
    Private Shared Function TowerWithSilo() As XtraPOSTabPage
        Dim page As XtraPOSTabPage = Ui.AddTower()
        Ui.Fit(page, "Silo")
        Return page
    End Function

    Private Shared Function Requirements(ByVal main As MainForm) As String()
        ' The labels are read in a fixed order (uranium, oxygen, mechanical parts, coolant,
        ' robotics, isotopes, liquid ozone, heavy water, charters), and the asserts compare whole
        ' arrays in that order.
        Return {main.EnrichedUraniumLabel.Text, main.OxygenLabel.Text, main.MechanicalPartsLabel.Text, main.CoolantLabel.Text, main.RoboticsLabel.Text,
                main.IsotopesLabel.Text, main.LiquidOzoneLabel.Text, main.HeavyWaterLabel.Text, main.ChartersLabel.Text}
    End Function

    <Fact>
    Public Sub CalculateGivesTheDisplayedTowersNeedsOverTheInterval()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   ' For the one-hour default interval, charters are not counted and show
                   ' (Ignored); the bar's value is the 123.2 m3 rounded to 123.
                   Assert.Equal({"4", "20", "4", "8", "1", "400", "15", "28", "(Ignored)"}, Requirements(main))
                   Assert.Equal(123, main.TowerM3ForFuelReqsProgressBarControl.EditValue)
                   Assert.Equal("123.2 m3 of 110,000.0 m3 used.", main.TowerM3ForFuelReqsProgressBarControl.ToolTip)

                   main.IntervalComboBox.Text = "Weeks"
                   main.TimeIntervalNumericUpDown.Value = 2
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   ' Two weeks is 336 hours: 4 × 336 = 1344 uranium and 28 × 336 = 9408 heavy
                   ' water, so the hourly figures scale linearly.
                   Assert.Equal("1344", main.EnrichedUraniumLabel.Text)
                   Assert.Equal("9408", main.HeavyWaterLabel.Text)

                   main.IntervalComboBox.Text = "Months"
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   ' Two months would need more than 110,000 m3, so the bar is held at 110000 and
                   ' turns red.
                   Assert.Equal(Color.Red, main.TowerM3ForFuelReqsProgressBarControl.ForeColor)
                   Assert.Equal(110000, main.TowerM3ForFuelReqsProgressBarControl.EditValue)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheIntervalCountIsHeldBetweenOneAnd365()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   main.TimeIntervalNumericUpDown.Value = 500
                   ' Values outside 1 to 365 are clamped to the nearest bound rather than
                   ' rejected.
                   Assert.Equal(365D, main.TimeIntervalNumericUpDown.Value)
                   main.TimeIntervalNumericUpDown.Value = 0
                   Assert.Equal(1D, main.TimeIntervalNumericUpDown.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub SovereigntyTakesItsShareOffRoundedUp()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   Dim page As XtraPOSTabPage = TowerWithSilo()
                   page.SovereigntyComboBox.Text = "Level 1"
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   ' The figures match taking 25% off at Level 1 and 30% off at Level 4, with
                   ' fractions rounded up. At Level 1, 15 × 0.75 = 11.25 gives 12 and 1 × 0.75
                   ' gives 1; at Level 4, 28 × 0.7 = 19.6 gives 20 and 15 × 0.7 = 10.5 gives 11.
                   Assert.Equal({"3", "15", "3", "6", "1", "300", "12", "21", "(Ignored)"}, Requirements(main))
                   page.SovereigntyComboBox.Text = "Level 4"
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   Assert.Equal({"3", "14", "3", "6", "1", "280", "11", "20", "(Ignored)"}, Requirements(main))
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculateAllSumsEveryTower()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   Dim small As XtraPOSTabPage = Ui.AddTower()
                   small.POSListComboBox.Text = "Amarr Control Tower Small"
                   main.CalculateAllFuelRequirementsButton.PerformClick()
                   ' The totals exceed the Silo tower's figures by the small tower's 1, 5, 1, 2,
                   ' 1, 100, 0 and 0, and afterwards the last tab added is the one selected.
                   Assert.Equal({"5", "25", "5", "10", "2", "500", "15", "28", "(Ignored)"}, Requirements(main))
                   Assert.Same(small, main.POSListXtraTabControl.SelectedTabPage)
               End Sub)
    End Sub

    <Fact>
    Public Sub FillFillsTheCargoBayOfTheTowersSize()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.FillFuelReqsSimpleButton.PerformClick()
                   ' The figures fit 892 hours: 892 × 4 = 3568 uranium and 892 × 123.2 = 109,894.4
                   ' m3, while 893 hours would need 110,017.6 m3. The interval box shows the 37
                   ' whole days.
                   Assert.Equal("3568", main.EnrichedUraniumLabel.Text)
                   Assert.Equal("Days", main.IntervalComboBox.Text)
                   Assert.Equal(37D, main.TimeIntervalNumericUpDown.Value)
                   Assert.Equal(109894, main.TowerM3ForFuelReqsProgressBarControl.EditValue)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompareEvemailSubtractsTheStockNeverBelowNothing()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   Clipboard.SetText("Low fuel at Alpha" & vbCrLf & "Enriched Uranium: 1" & vbCrLf & "Oxygen: 50" & vbCrLf & "Mechanical Parts: 4" & vbCrLf & "Coolant: 2" & vbCrLf &
                                     "Robotics: 0" & vbCrLf & "Isotopes: 100" & vbCrLf & "Liquid Ozone: 5" & vbCrLf & "Heavy Water: 8")
                   main.CompareEvemailToReqsButton.PerformClick()
                   ' Each stock amount is subtracted from the one-hour need and floored at zero.
                   ' Oxygen 20 − 50 gives 0, mechanical parts 4 − 4 gives 0, uranium 4 − 1 gives 3
                   ' and liquid ozone 15 − 5 gives 10.
                   Assert.Equal({"3", "0", "0", "6", "1", "300", "10", "20", "(Ignored)"}, Requirements(main))
                   Assert.False(main.CompareEvemailToReqsButton.Enabled)

                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   Clipboard.SetText("Nothing about fuel")
                   Dim title As String = Nothing
                   Ui.Answer(Of DialogForm)(Sub(f)
                                                title = f.Text
                                                f.OKSimpleButton.PerformClick()
                                            End Sub)
                   main.CompareEvemailToReqsButton.PerformClick()
                   ' Clipboard text with no fuel lines brings up a dialog titled Error Reading
                   ' Evemail.
                   Assert.Equal("Error Reading Evemail", title)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyPutsTheResultsAndIntervalOnTheClipboard()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   If Ui.Settings.DisplayResultsCopiedToTheClipboardForFuelCalc Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.CopyFuelReqResultsButton.PerformClick()
                   Dim copied As String = Clipboard.GetText()
                   Assert.StartsWith("Fuel Calculations for Tower 1 (Amarr Control Tower) at (Location Not Specified)", copied)
                   ' The copied report aligns names and values in columns and leaves out the
                   ' charters, which were ignored.
                   Assert.Contains("Heavy Water      :     28", copied)
                   Assert.DoesNotContain("Charters", copied)
                   Assert.Contains("Space Required   :     123.2 m3", copied)
                   Assert.Contains("Calculations were based on a 1 hour interval.", copied)
               End Sub)
    End Sub

    <Fact>
    Public Sub SupplyShowsTheTimeUntilTheFirstFuelRunsOut()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.FuelRequirementsTabControl.SelectedTabPage = main.FuelSupplyXtraTabPage
                   Dim supplies As TextBox() = {main.EnrichedUraniumTextBox, main.OxygenTextBox, main.MechanicalPartsTextBox, main.CoolantTextBox, main.RoboticsTextBox,
                                                main.IsotopesTextBox, main.LiquidOzoneTextBox, main.HeavyWaterTextBox}
                   Dim amounts As String() = {"300", "1000", "4000", "8000", "1000", "40000", "1500", "2800"}
                   For i As Integer = 0 To 7
                       supplies(i).Text = amounts(i)
                   Next
                   Dim summary As String = Nothing
                   Ui.Answer(Of DialogForm)(Sub(f)
                                                summary = f.LabelControl1.Text
                                                f.OKSimpleButton.PerformClick()
                                            End Sub)
                   main.CalculateDisplayedFuelSupplyButton.PerformClick()
                   ' Hours each stock lasts: oxygen 1000 / 20 = 50 hours, or 2 days 2 hours, the
                   ' lowest, shown red. Uranium 300 / 4 = 75 hours comes next, shown light coral,
                   ' and the rest last 100 hours or more.
                   Assert.Equal("0 week 2 days 2 hours", main.FuelLeftLabel.Text)
                   Assert.Contains("Lowest Supply: Oxygen at 0 week 2 days 2 hours", summary)
                   Assert.Equal(Color.Red, main.OxygenTextBox.BackColor)
                   Assert.Equal(Color.LightCoral, main.EnrichedUraniumTextBox.BackColor)

                   If Ui.Settings.DisplayResultsCopiedToTheClipboardForFuelSupply Then Ui.Answer(Of MsgBoxForm)(Sub(f) f.CloseMegBoxFormSimpleButton.PerformClick())
                   main.CopyFuelSupplyLeftButton.PerformClick()
                   Assert.StartsWith("Fuel Supply Left for Amarr Control Tower In (Location Not Specified)", Clipboard.GetText())
                   ' The copied supply report lists the amounts typed into the boxes, such as the
                   ' 1000 oxygen.
                   Assert.Contains("Oxygen: 1000", Clipboard.GetText())
               End Sub)
    End Sub

    <Fact>
    Public Sub CompareEvemailForSupplyFillsTheBoxes()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.FuelRequirementsTabControl.SelectedTabPage = main.FuelSupplyXtraTabPage
                   Clipboard.SetText("Enriched Uranium: 120" & vbCrLf & "Oxygen: 600" & vbCrLf & "Mechanical Parts: 130" & vbCrLf & "Coolant: 240" & vbCrLf &
                                     "Robotics: 31" & vbCrLf & "Isotopes: 12000" & vbCrLf & "Liquid Ozone: 450" & vbCrLf & "Heavy Water: 840")
                   main.CompareEvemailForSupplyButton.PerformClick()
                   ' The amounts from the clipboard text are copied straight into the matching
                   ' supply boxes.
                   Assert.Equal("120", main.EnrichedUraniumTextBox.Text)
                   Assert.Equal("31", main.RoboticsTextBox.Text)
                   Assert.Equal("840", main.HeavyWaterTextBox.Text)

                   Clipboard.Clear()
                   Dim title As String = Nothing
                   Ui.Answer(Of DialogForm)(Sub(f)
                                                title = f.Text
                                                f.OKSimpleButton.PerformClick()
                                            End Sub)
                   ' With the clipboard cleared, the compare brings up a dialog titled Error with
                   ' Compare.
                   main.CompareEvemailForSupplyButton.PerformClick()
                   Assert.Equal("Error with Compare", title)
               End Sub)
    End Sub

    <Fact>
    Public Sub CostsPriceTheRequirements()
        Ui.Run(Sub()
                   Dim main As MainForm = Ui.Started()
                   TowerWithSilo()
                   main.CalculateDisplayedFuelRequirementsButton.PerformClick()
                   main.FuelRequirementsTabControl.SelectedTabPage = main.FuelCostsXtraTabPage
                   main.EUPriceTextBox.Text = "1000"
                   main.OPriceTextBox.Text = "100"
                   main.CHPriceTextBox.Text = "5000"
                   main.CalculatePricesFromRequirementsButton.PerformClick()
                   ' For one hour, 4 × 1000 uranium + 20 × 100 oxygen = 6000; the charter price
                   ' adds nothing since charters are ignored, and the total is shown with a
                   ' thousands separator.
                   Assert.Equal("6,000", main.FuelCostsLabel.Text)
               End Sub)
    End Sub
End Class
