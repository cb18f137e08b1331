' Turns a tower's hourly fuel usage and the user's fuel counts into hours of supply left, and
' turns the same usage into refill quantities and their cost. Both calculations read the usage row
' from TowersDataset by the tower name in POSTypeHolderTextBox. Both adjust that usage for
' sovereignty and for the PG and CPU progress bars. The supply calculation caches its report in
' myFuelLeftForCopy, which the copy button then reads, so it must run first. The fill button
' writes quantities into the fuel labels, and the price calculation multiplies those labels by
' unit prices.
Imports libeveapi
Imports System.Text
Imports Microsoft.Office.Interop
Imports DevExpress.LookAndFeel

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Fill Fuel Supply Controls"
    ''' <summary>
    ''' Computes hours of supply per fuel, formats each as weeks/days/hours, and colours the lowest
    ''' box red and the next lowest light coral. It builds the report text and shows it, then
    ''' enables the copy button that reuses the cached text.
    ''' </summary>
    Private Sub CalculateDisplayedFuelSupplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateDisplayedFuelSupplyButton.Click
        Dim FuelUsage(8) As Double
        Dim NumberOfWeeksLeft() As Integer, NumberOfDaysLeft() As Integer, NumberOfHoursLeft() As Integer
        Dim FuelResults() As Long, FuelResultsSorted() As Long, FuelKeySorted() As Integer
        Dim TimeLeftString() As String, LowestFuel As String = ""
        Dim TimeUntilStarvation As StringBuilder

        ' Selects the usage row for the tower type shown; the first matching row is taken below,
        ' so the name must match an ItemName exactly.
        Dim MyResults As New DataView(TowersDataset.Tables(0), "ItemName='" & POSTypeHolderTextBox.Text & "'", "ItemName", DataViewRowState.CurrentRows)
        Dim NumberOfHoursOfFuelLeft As Integer, NumberOfDaysOfFuelLeft As Integer, NumberOfWeeksOfFuelLeft As Integer

        ' Columns 4 to 12 hold hourly usage in the order the code maps them below: uranium,
        ' oxygen, mechanical parts, coolant, robotics, isotopes, liquid ozone, heavy water,
        ' charters.
        For i As Integer = 0 To 8
            FuelUsage(i) = CLng(Val(MyResults(0).Item(i + 4).ToString()))
        Next

        'The PG usage and Cpu usage need to be adjusted based on the percent usage, if we have the fuel available to load it.
        FuelUsage(6) = CLng(Math.Ceiling(PGProgressBar.Value / PGProgressBar.Maximum * FuelUsage(6)))
        ' Scaling is rounded up, so any partial load costs a whole unit; a bar at 0 gives usage 0,
        ' which the sentinel branches below handle.
        FuelUsage(7) = CLng(Math.Ceiling(CPUProgressBar.Value / CPUProgressBar.Maximum * FuelUsage(7)))

        'Need to adjust sovereignty values
        If InStr(SovereigntyHolderComboBox.Text, "4") > 0 Then 'This is the 30% reduced value for a highly blue sovereignty.
            For i As Integer = 0 To 8
                FuelUsage(i) = CLng(Math.Ceiling(FuelUsage(i) * 0.7))
            Next
        ElseIf InStr(SovereigntyHolderComboBox.Text, "3") > 0 Or InStr(SovereigntyHolderComboBox.Text, "2") > 0 Or InStr(SovereigntyHolderComboBox.Text, "1") > 0 Then 'This is the 25% reduction value for a sovereignty
            For i As Integer = 0 To 8
                FuelUsage(i) = CLng(Math.Ceiling(FuelUsage(i) * 0.75))
            Next
        End If

        'Assuming each hour uses up a portion of fuel, the number of each hour of fuel supply is enough to run the tower. 
        'This assumes integer results.
        ReDim FuelResults(8)
        ' CInt rounds the quotient to the nearest whole hour instead of truncating: 150 units at
        ' 40 per hour is 3.75, reported as 4 hours.
        FuelResults(0) = CInt(Val(EnrichedUraniumTextBox.Text) / FuelUsage(0))
        FuelResults(1) = CInt(Val(OxygenTextBox.Text) / FuelUsage(1))
        FuelResults(2) = CInt(Val(MechanicalPartsTextBox.Text) / FuelUsage(2))
        FuelResults(3) = CInt(Val(CoolantTextBox.Text) / FuelUsage(3))
        FuelResults(4) = CInt(Val(RoboticsTextBox.Text) / FuelUsage(4))
        FuelResults(5) = CInt(Val(IsotopesTextBox.Text) / FuelUsage(5))

        ' A zero usage gets 9999999 hours, so this fuel sorts last and is never picked as the
        ' lowest supply.
        If FuelUsage(6) = 0 Then
            FuelResults(6) = 9999999
        Else
            FuelResults(6) = CInt(Val(LiquidOzoneTextBox.Text) / FuelUsage(6))
        End If

        If FuelUsage(7) = 0 Then
            FuelResults(7) = 9999999
        Else
            FuelResults(7) = CInt(Val(HeavyWaterTextBox.Text) / FuelUsage(7))
        End If

        ' Ignored charters get the same large value, so they never drive the lowest-supply result.
        If Not IgnoreChartersBarCheckItem.Checked Then
            FuelResults(8) = CInt(Val(ChartersTextBox.Text) / FuelUsage(8))
        Else
            FuelResults(8) = 9999999
        End If

        ReDim NumberOfWeeksLeft(8), NumberOfDaysLeft(8), NumberOfHoursLeft(8), TimeLeftString(8)
        ' Worked example: 400 hours gives 400 \ 168 = 2 weeks, 400 \ 24 = 16 days reduced by Mod 7
        ' to 2, and 400 Mod 24 = 16 hours, which reads "2 weeks 2 days 16 hours".
        For i As Integer = 0 To 8
            'Break each down into hours, days, and weeks of supply
            NumberOfWeeksLeft(i) = FuelResults(i) \ 168 'to keep the results in integers, a change to integer division is needed
            NumberOfDaysLeft(i) = FuelResults(i) \ 24
            NumberOfHoursLeft(i) = FuelResults(i) Mod 24

            'Compensate for weeks used
            If NumberOfWeeksLeft(i) > 0 Then NumberOfDaysLeft(i) = NumberOfDaysLeft(i) Mod 7

            ' Counts of 0 and 1 both take the singular unit, and a zero count is still written, so
            ' 5 hours reads "0 week 0 day 5 hours".
            If NumberOfWeeksLeft(i) >= 0 Then
                If NumberOfWeeksLeft(i) > 1 Then
                    TimeLeftString(i) &= NumberOfWeeksLeft(i) & " weeks "
                ElseIf NumberOfWeeksLeft(i) <= 1 Then
                    TimeLeftString(i) &= NumberOfWeeksLeft(i) & " week "
                End If
            End If

            If NumberOfDaysLeft(i) >= 0 Then
                If NumberOfDaysLeft(i) > 1 Then
                    TimeLeftString(i) &= NumberOfDaysLeft(i) & " days "
                ElseIf NumberOfDaysLeft(i) <= 1 Then
                    TimeLeftString(i) &= NumberOfDaysLeft(i) & " day "
                End If
            End If

            If NumberOfHoursLeft(i) > 1 Then
                TimeLeftString(i) &= NumberOfHoursLeft(i).ToString & " hours"
            Else
                TimeLeftString(i) &= NumberOfHoursLeft(i).ToString & " hour"
            End If

        Next

        'Find the lowest and second lowest fuel, so the boxes can be colored appropriately.
        ReDim FuelResultsSorted(8), FuelKeySorted(8)
        For i As Integer = 0 To 8
            FuelResultsSorted(i) = FuelResults(i)
            FuelKeySorted(i) = i
        Next

        ' Sorting with two arrays reorders the index array in step with the hour counts, so
        ' FuelKeySorted(0) is the original index of the smallest supply. Array.Sort is not stable,
        ' so which of two equal supplies is coloured red is not fixed.
        Array.Sort(FuelResultsSorted, FuelKeySorted)

        Select Case FuelKeySorted(0)
            Case 0
                EnrichedUraniumTextBox.BackColor = Color.Red
                LowestFuel = "Enriched Uranium"
            Case 1
                OxygenTextBox.BackColor = Color.Red
                LowestFuel = "Oxygen"
            Case 2
                MechanicalPartsTextBox.BackColor = Color.Red
                LowestFuel = "Mechanical Parts"
            Case 3
                CoolantTextBox.BackColor = Color.Red
                LowestFuel = "Coolant"
            Case 4
                RoboticsTextBox.BackColor = Color.Red
                LowestFuel = "Robotics"
            Case 5
                IsotopesTextBox.BackColor = Color.Red
                LowestFuel = "Isotopes"
            Case 6
                LiquidOzoneTextBox.BackColor = Color.Red
                LowestFuel = "Liquid Ozone"
            Case 7
                HeavyWaterTextBox.BackColor = Color.Red
                LowestFuel = "Heavy Water"
            Case 8
                ChartersTextBox.BackColor = Color.Red
                LowestFuel = "Charters"
        End Select

        Select Case FuelKeySorted(1)
            Case 0
                EnrichedUraniumTextBox.BackColor = Color.LightCoral
            Case 1
                OxygenTextBox.BackColor = Color.LightCoral
            Case 2
                MechanicalPartsTextBox.BackColor = Color.LightCoral
            Case 3
                CoolantTextBox.BackColor = Color.LightCoral
            Case 4
                RoboticsTextBox.BackColor = Color.LightCoral
            Case 5
                IsotopesTextBox.BackColor = Color.LightCoral
            Case 6
                LiquidOzoneTextBox.BackColor = Color.LightCoral
            Case 7
                HeavyWaterTextBox.BackColor = Color.LightCoral
            Case 8
                ChartersTextBox.BackColor = Color.LightCoral
        End Select

        ' Repeats the weeks/days/hours breakdown for the smallest supply only; this becomes the
        ' time shown in FuelLeftLabel and in the report.
        NumberOfWeeksOfFuelLeft = FuelResultsSorted(0) \ 168 'to keep the results in integers, a change to integer division is needed
        NumberOfDaysOfFuelLeft = FuelResultsSorted(0) \ 24
        NumberOfHoursOfFuelLeft = FuelResultsSorted(0) Mod 24

        If NumberOfWeeksOfFuelLeft > 0 Then NumberOfDaysOfFuelLeft = NumberOfDaysOfFuelLeft Mod 7

        TimeUntilStarvation = New StringBuilder
        If NumberOfWeeksOfFuelLeft >= 0 Then
            If NumberOfWeeksOfFuelLeft > 1 Then
                TimeUntilStarvation.Append(NumberOfWeeksOfFuelLeft & " weeks ")
            ElseIf NumberOfWeeksOfFuelLeft <= 1 Then
                TimeUntilStarvation.Append(NumberOfWeeksOfFuelLeft & " week ")
            End If
        End If

        If NumberOfDaysOfFuelLeft >= 0 Then
            If NumberOfDaysOfFuelLeft > 1 Then
                TimeUntilStarvation.Append(NumberOfDaysOfFuelLeft & " days ")
            ElseIf NumberOfDaysOfFuelLeft <= 1 Then
                TimeUntilStarvation.Append(NumberOfDaysOfFuelLeft & " day ")
            End If
        End If

        If NumberOfHoursOfFuelLeft > 1 Then
            TimeUntilStarvation.Append(NumberOfHoursOfFuelLeft.ToString & " hours")
        Else
            TimeUntilStarvation.Append(NumberOfHoursOfFuelLeft.ToString & " hour")
        End If

        ' The class-level field keeps the report for CopyFuelSupplyLeftButton_Click; it lists box
        ' contents as typed, not the computed hours.
        myFuelLeftForCopy = "Enriched Uranium: " & EnrichedUraniumTextBox.Text & vbNewLine & _
        "Oxygen: " & OxygenTextBox.Text & vbNewLine & _
        "Mechanical Parts: " & MechanicalPartsTextBox.Text & vbNewLine & _
        "Coolant: " & CoolantTextBox.Text & vbNewLine & _
        "Robotics: " & RoboticsTextBox.Text & vbNewLine & _
        "Isotopes: " & IsotopesTextBox.Text & vbNewLine & _
        "Heavy Water: " & HeavyWaterTextBox.Text & vbNewLine & _
         "Liquid Ozone: " & LiquidOzoneTextBox.Text & vbNewLine

        If Not IgnoreChartersBarCheckItem.Checked Then
            myFuelLeftForCopy &= "Charters:          " & ChartersTextBox.Text & vbNewLine
        End If

        myFuelLeftForCopy &= vbNewLine & "Lowest Supply: " & LowestFuel & " at " & TimeUntilStarvation.ToString & vbNewLine

        DisplayDialogBoxForm("Fuel Supply Left for " & POSTypeHolderTextBox.Text & vbNewLine & vbNewLine & myFuelLeftForCopy & vbNewLine, "Fuel Supply Left", False, 300, False)


        FuelLeftLabel.Text = TimeUntilStarvation.ToString
        CopyFuelSupplyLeftButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the fuel boxes from a pasted fuel-warning mail by finding each fuel name, then the
    ''' colon after it, and taking the text up to the next carriage return.
    ''' </summary>
    Private Sub CompareEvemailForSupplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareEvemailForSupplyButton.Click
        Dim MyEvemail As String

        'This will take the information in the evemail and put it into the fuel boxes.
        'To do this, some strings will need to be searched to find the location of the text that needs to be removed. 
        MyEvemail = My.Computer.Clipboard.GetText

        If String.IsNullOrEmpty(MyEvemail) Then
            DisplayDialogBoxForm("The clipboard does not appear to contain a low fuel evemail.  Please right click the low fuel evemail in EVE and select Copy All and try again.", "Error with Compare", False, 225, False)
            Exit Sub
        Else
            ' A trailing carriage return gives the last line an end marker, so a value on the
            ' final line is still found.
            MyEvemail &= vbCr
        End If

        Try
            ' For "Oxygen: 1200" plus a carriage return, the start is the colon position + 2, past
            ' the colon and space, and the length runs to the carriage return, giving "1200". A
            ' missing fuel name makes InStr return 0, and an InStr start of 0 raises
            ' ArgumentException, which lands in the outer Catch and its error dialog.
            EnrichedUraniumTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Enriched Uranium"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Enriched Uranium"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Enriched Uranium"), MyEvemail, ":") + 2)))
            OxygenTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Oxygen"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Oxygen"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Oxygen"), MyEvemail, ":") + 2)))
            MechanicalPartsTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Mechanical Parts"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Mechanical Parts"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Mechanical Parts"), MyEvemail, ":") + 2)))
            CoolantTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Coolant"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Coolant"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Coolant"), MyEvemail, ":") + 2)))
            RoboticsTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Robotics"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Robotics"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Robotics"), MyEvemail, ":") + 2)))
            IsotopesTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Isotopes"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Isotopes"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Isotopes"), MyEvemail, ":") + 2)))
            HeavyWaterTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Heavy Water"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Heavy Water"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Heavy Water"), MyEvemail, ":") + 2)))
            LiquidOzoneTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Liquid Ozone"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Liquid Ozone"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Liquid Ozone"), MyEvemail, ":") + 2)))

            ' Charters sit in their own Try whose failure is swallowed, so a mail without charters
            ' keeps the earlier fuels and leaves the charters box unchanged. The gate here is the
            ' saved IgnoreCharters setting, not the ribbon check item.
            Try
                If Not My.Settings.IgnoreCharters Then
                    ChartersTextBox.Text = Trim(Mid(MyEvemail, InStr(InStr(MyEvemail, "Charters"), MyEvemail, ":") + 2, InStr(InStr(InStr(MyEvemail, "Charters"), MyEvemail, ":") + 2, MyEvemail, vbCr) - (InStr(InStr(MyEvemail, "Charters"), MyEvemail, ":") + 2)))
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            DisplayDialogBoxForm("I could not properly read the evemail from the clipboard or the evemail was malformed.  Please make sure you copied all the text from the low fuel warning evemail and try again.", "Error Reading Evemail", False, 225, False)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a header naming the tower and location, then the cached report, then a footer, and puts
    ''' the result on the clipboard.
    ''' </summary>
    Private Sub CopyFuelSupplyLeftButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyFuelSupplyLeftButton.Click
        Dim MyFuelLeftText As New StringBuilder
        Dim MyLocation As String

        ' An empty location is replaced with a placeholder so the header never ends in a blank.
        If LocationHolderTextBox.Text = "" Then
            MyLocation = "(Location Not Specified)"
        Else
            MyLocation = LocationHolderTextBox.Text
        End If

        MyFuelLeftText.Append("Fuel Supply Left for " & POSTypeHolderTextBox.Text & " In " & MyLocation & vbNewLine & vbNewLine)
        MyFuelLeftText.Append(myFuelLeftForCopy)

        MyFuelLeftText.Append(vbNewLine & "_____________________________________________" & vbNewLine & "Generated using My POS by Northwind Outfitters")

        My.Computer.Clipboard.SetText(MyFuelLeftText.ToString)

        'Give the user the opportunity to disable the results being copied dialog box.
        If My.Settings.DisplayResultsCopiedToTheClipboardForFuelSupply Then
            ' The dialog's result is negated and stored, so a True result stops this message from
            ' showing on later copies.
            My.Settings.DisplayResultsCopiedToTheClipboardForFuelSupply = Not DisplayMsgBoxForm("The fuel supply remaining for the displayed tower has been copied to the clipboard.", "Fuel Supply to Clipboard")
        End If
    End Sub

    ''' <summary>
    ''' Multiplies each required quantity in the fuel labels, filled by
    ''' FillFuelReqsSimpleButton_Click, by its unit price box. Each product is rounded to Long
    ''' before it is added, so 3 units at 2.5 becomes 8 and not 7.5.
    ''' </summary>
    Private Sub CalculatePricesFromRequirementsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatePricesFromRequirementsButton.Click
        Dim MyPriceResult As Long = 0

        'Add enriched uranium price
        MyPriceResult += CLng(Val(EnrichedUraniumLabel.Text) * Val(EUPriceTextBox.Text))

        'Add oxygen price
        MyPriceResult += CLng(Val(OxygenLabel.Text) * Val(OPriceTextBox.Text))

        'Add Mechanical Parts price
        MyPriceResult += CLng(Val(MechanicalPartsLabel.Text) * Val(MPPriceTextBox.Text))

        'Add coolant price
        MyPriceResult += CLng(Val(CoolantLabel.Text) * Val(CPriceTextBox.Text))

        'Add robotics price
        MyPriceResult += CLng(Val(RoboticsLabel.Text) * Val(RPriceTextBox.Text))

        'Add isotopes price
        MyPriceResult += CLng(Val(IsotopesLabel.Text) * Val(IPriceTextBox.Text))

        'Add liquid ozone price
        MyPriceResult += CLng(Val(LiquidOzoneLabel.Text) * Val(LOPriceTextBox.Text))

        'Add heavy water price
        MyPriceResult += CLng(Val(HeavyWaterLabel.Text) * Val(HWPriceTextBox.Text))

        ' Charter cost counts only while charters are not ignored, matching the "(Ignored)" label
        ' text set when quantities are filled.
        If Not IgnoreChartersBarCheckItem.Checked Then
            'Add charter price
            MyPriceResult += CLng(Val(ChartersLabel.Text) * Val(CHPriceTextBox.Text))
        End If

        ' The total is shown with no decimal places.
        FuelCostsLabel.Text = FormatNumber(MyPriceResult, 0)
    End Sub

#End Region

    ''' <summary>
    ''' Shows the about window modally and drops the reference once it closes.
    ''' </summary>
    Private Sub AboutBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles AboutBarButtonItem.ItemClick
        Dim AboutMe As New AboutForm
        AboutMe.ShowDialog()
        AboutMe = Nothing
    End Sub

    ''' <summary>
    ''' Opens the login form modally and, if it returns tower data, parses each "|"-separated entry
    ''' into type, ID and location for AddTowers.
    ''' </summary>
    Private Sub LoadPOSDataBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles LoadPOSDataBarButtonItem.ItemClick
        Dim LoginForEVE As New TowerAPIForm
        Dim TowersFromAPI() As String, TowerLocation As String, TowerType As String, TowerID As String

        LoginForEVE.ShowDialog()

        If Not String.IsNullOrEmpty(LoginForEVE.TowerData) Then
            ' The loop stops at UBound - 1, so the last piece, which follows the final "|", is
            ' skipped.
            TowersFromAPI = Split(LoginForEVE.TowerData, "|")
            'Break up the loaded towers into tower types, tower IDs, and locations

            For i As Integer = 0 To UBound(TowersFromAPI) - 1
                ' The type is everything before the first "-", less the one character just before
                ' it, so "Large Tower - ..." yields "Large Tower".
                TowerType = Mid(TowersFromAPI(i), 1, InStr(TowersFromAPI(i), "-") - 2)
                ' The ID starts after the 11-character "Unique ID: " label. Its length subtracts
                ' that label and 3 more characters standing between the ID and "Moon ID: ".
                TowerID = Mid(TowersFromAPI(i), InStr(TowersFromAPI(i), "Unique ID: ") + 11, InStr(TowersFromAPI(i), "Moon ID: ") - InStr(TowersFromAPI(i), "Unique ID: ") - 14)
                ' The location runs from just after "Moon ID: " to the end: with a length of 50
                ' and the label at 30, it starts at 39 and takes 12 characters.
                TowerLocation = Mid(TowersFromAPI(i), InStr(TowersFromAPI(i), "Moon ID: ") + 9, Len(TowersFromAPI(i)) - (InStr(TowersFromAPI(i), "Moon ID: ") + 8))

                AddTowers(TowerType, TowerLocation, "None", "", "", TowerID, "")
            Next

        End If

        LoginForEVE = Nothing
    End Sub

    ''' <summary>
    ''' Fills the fuel labels with the quantities needed to fill the tower's cargo bay, and turns on
    ''' the price and compare buttons that read those labels.
    ''' </summary>
    Private Sub FillFuelReqsSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FillFuelReqsSimpleButton.Click
        'This will simplify the filling of the fuel requirements 
        Dim FuelUsage(8) As Long, TimeIntervalInHours As Long

        'Not connected to the API like others. Turn it off.
        CalculateAll = False
        ' Clearing CalculateAll and enabling the price button let the user price these quantities
        ' by hand.
        CalculatePricesFromRequirementsButton.Enabled = True

        'Get the hourly fuel usage for the tower
        Dim MyResults As New DataView(TowersDataset.Tables(0), "ItemName='" & POSTypeHolderTextBox.Text & "'", "ItemName", DataViewRowState.CurrentRows)

        For i As Integer = 0 To 8
            ' Val returns a Double, which is stored into the Long array here, so usage values are
            ' whole numbers from this point on.
            FuelUsage(i) = Val(MyResults(0).Item(i + 4).ToString())
        Next

        'Need to adjust sovereignty values
        If InStr(SovereigntyHolderComboBox.Text, "4") > 0 Then 'This is the 30% reduced value for a highly blue sovereignty.
            For i As Integer = 0 To 8
                FuelUsage(i) = Math.Ceiling(FuelUsage(i) * 0.7)
            Next
        ElseIf InStr(SovereigntyHolderComboBox.Text, "3") > 0 Or InStr(SovereigntyHolderComboBox.Text, "2") > 0 Or InStr(SovereigntyHolderComboBox.Text, "1") > 0 Then 'This is the 25% reduction value for a sovereignty
            For i As Integer = 0 To 8
                FuelUsage(i) = Math.Ceiling(FuelUsage(i) * 0.75)
            Next
        End If

        'The PG usage and Cpu usage need to be adjusted based on the percent usage, if we have the fuel available to load it.
        FuelUsage(6) = Math.Ceiling(PGProgressBar.Value / PGProgressBar.Maximum * FuelUsage(6))
        FuelUsage(7) = Math.Ceiling(CPUProgressBar.Value / CPUProgressBar.Maximum * FuelUsage(7))

        'This will set the maximum time to the amount of time each size's cargo bay can hold.

        If InStr(POSTypeHolderTextBox.Text, "Small") > 0 Then
            TimeIntervalInHours = Math.Floor(27500 / SpaceNeededInm3PerHour(FuelUsage))
        ElseIf InStr(POSTypeHolderTextBox.Text, "Medium") > 0 Then
            TimeIntervalInHours = Math.Floor(55000 / SpaceNeededInm3PerHour(FuelUsage))
        Else
            TimeIntervalInHours = Math.Floor(110000 / SpaceNeededInm3PerHour(FuelUsage))
        End If

        For i As Integer = 0 To 8
            ' Hourly usage becomes the full quantity for the whole interval.
            FuelUsage(i) *= TimeIntervalInHours
        Next

        IntervalComboBox.Text = "Days"
        ' The day count rounds down, so 110 hours shows as 4 days, while the quantities above
        ' still cover all 110 hours.
        TimeIntervalNumericUpDown.EditValue = Math.Floor(TimeIntervalInHours / 24) 'This is intentional to round the number down.

        'Place these values in the spots in the label controls and the progress bar.
        EnrichedUraniumLabel.Text = FuelUsage(0).ToString
        OxygenLabel.Text = FuelUsage(1).ToString
        MechanicalPartsLabel.Text = FuelUsage(2).ToString
        CoolantLabel.Text = FuelUsage(3).ToString
        RoboticsLabel.Text = FuelUsage(4).ToString
        IsotopesLabel.Text = FuelUsage(5).ToString
        LiquidOzoneLabel.Text = FuelUsage(6).ToString
        HeavyWaterLabel.Text = FuelUsage(7).ToString

        If IgnoreChartersBarCheckItem.Checked Then
            ChartersLabel.Text = "(Ignored)"
        Else
            ChartersLabel.Text = FuelUsage(8).ToString
        End If

        ' The progress bar gets the interval totals, not the hourly rates.
        UpdateTowerM3ProgressBar(FuelUsage)

        'Once these are filled out, you can use the copy results to clipboard and compare evemail to reqs button again.
        CopyFuelReqResultsButton.Enabled = True
        CompareEvemailToReqsButton.Enabled = True
    End Sub
End Class
