' Totals the fuel needed by every tower tab, subtracts the amounts listed in a low fuel mail
' pasted from the clipboard, and copies the resulting report to the clipboard. All three handlers
' share the nine result labels, which hold the current totals as text. The calculate handler fills
' the labels and sets CalculateAll. Only after that does it enable the compare and copy buttons.
' The compare handler then overwrites each label with what remains after subtraction, and the copy
' handler reports whatever the labels hold at that moment. The calculate and copy handlers select
' each tab page in turn and read the shared holder controls, then restore the page the user was
' on.
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Sums the fuel of all towers for the chosen interval, with index 0 through 8 running from
    ''' Enriched Uranium to Charters in label order. For each tower, the hourly amounts from the
    ''' towers table are scaled by grid and CPU use, cut for sovereignty, and multiplied out to the
    ''' interval.
    ''' </summary>
    Private Sub CalculateAllFuelRequirementsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateAllFuelRequirementsButton.Click
        CalculateAll = True
        TowerM3ForFuelReqsProgressBarControl.EditValue = 0
        TowerM3ForFuelReqsProgressBarControl.ToolTip = ""
        CalculatePricesFromRequirementsButton.Enabled = True
        Dim SavedPage As DevExpress.XtraTab.XtraTabPage
        Dim NewPage As DevExpress.XtraTab.XtraTabPage
        ' Nine Double running totals, one per fuel type, starting at zero and accumulated across
        ' every tab page.
        Dim FuelArray(8) As Double
        Dim DV As DataView
        SavedPage = POSListXtraTabControl.SelectedTabPage

        For Each NewPage In POSListXtraTabControl.TabPages
            ' The tower type and the grid and CPU bars are read from shared controls after this
            ' selection, so those controls must reflect the selected page or every tower would
            ' give the same figures.
            POSListXtraTabControl.SelectedTabPage = NewPage
            NewPage.Update()
            ' Declared inside the loop so each tower starts from fresh values; Math.Ceiling
            ' results are stored back as whole Long numbers.
            Dim TowerFuelArray(8) As Long
            ' Filters the towers table to the row whose ItemName equals the current tower type;
            ' columns 4 through 12 hold the nine hourly amounts in the same order as the result
            ' labels.
            DV = New DataView(GeneralFunctions.TowersDataset.Tables(0), "ItemName='" & POSTypeHolderTextBox.Text & "'", "ItemName", DataViewRowState.CurrentRows)
            For i = 0 To 8
                ' Val reads the leading number of the cell text, so a blank or non-numeric cell
                ' gives 0.
                TowerFuelArray(i) = Val(DV(0).Item(i + 4).ToString)
            Next
            'Liquid Ozone scales with the power grid in use
            TowerFuelArray(6) = Math.Ceiling(PGProgressBar.Value / PGProgressBar.Maximum * TowerFuelArray(6))
            'Heavy Water scales with the CPU in use
            TowerFuelArray(7) = Math.Ceiling(CPUProgressBar.Value / CPUProgressBar.Maximum * TowerFuelArray(7))

            ' A sovereignty text containing "4" is tested first and cuts every amount to 70%, so
            ' text with both "4" and "1" still gets 70%. Otherwise any "1", "2" or "3" gives 75%,
            ' and other text leaves amounts unchanged. Each step rounds up. For example, 40 ozone
            ' at half grid becomes ceil(20) = 20, and level 4 makes that ceil(14) = 14; an amount
            ' of 3 stays ceil(2.1) = 3.
            If InStr(SovereigntyHolderComboBox.Text, "4") > 0 Then
                For i = 0 To 8
                    TowerFuelArray(i) = Math.Ceiling(TowerFuelArray(i) * 0.7)
                Next
            ElseIf InStr(SovereigntyHolderComboBox.Text, "3") > 0 Or InStr(SovereigntyHolderComboBox.Text, "2") > 0 Or InStr(SovereigntyHolderComboBox.Text, "1") > 0 Then
                For i = 0 To 8
                    TowerFuelArray(i) = Math.Ceiling(TowerFuelArray(i) * 0.75)
                Next
            End If

            ' Index 0 is hours and leaves the hourly figures as they are. Days multiply by 24,
            ' weeks by 168, and months by 720, counting a month as 30 days.
            Select Case IntervalComboBox.SelectedIndex
                Case 1 ' days array
                    For i = 0 To 8
                        TowerFuelArray(i) = TowerFuelArray(i) * 24
                    Next
                Case 2 ' weeks array
                    For i = 0 To 8
                        TowerFuelArray(i) = TowerFuelArray(i) * (7 * 24)
                    Next
                Case 3 ' months array
                    For i = 0 To 8
                        TowerFuelArray(i) = TowerFuelArray(i) * (30 * 24)
                    Next
            End Select

            For i = 0 To 8
                ' Multiplies by the number of intervals. Convert.ToInt32 rounds a fractional
                ' Decimal to the nearest even whole number. For example, 14 per hour over 2 weeks
                ' gives 14 × 168 × 2 = 4704.
                TowerFuelArray(i) = TowerFuelArray(i) * Convert.ToInt32(TimeIntervalNumericUpDown.Value)
            Next

            FuelArray(0) += TowerFuelArray(0)
            FuelArray(1) += TowerFuelArray(1)
            FuelArray(2) += TowerFuelArray(2)
            FuelArray(3) += TowerFuelArray(3)
            FuelArray(4) += TowerFuelArray(4)
            FuelArray(5) += TowerFuelArray(5)
            FuelArray(6) += TowerFuelArray(6)
            FuelArray(7) += TowerFuelArray(7)
            FuelArray(8) += TowerFuelArray(8)
        Next

        ' Puts back the page the user had open before the loop changed the selection.
        POSListXtraTabControl.SelectedTabPage = SavedPage
        SavedPage.Update()

        EnrichedUraniumLabel.Text = FuelArray(0).ToString
        OxygenLabel.Text = FuelArray(1).ToString
        MechanicalPartsLabel.Text = FuelArray(2).ToString
        CoolantLabel.Text = FuelArray(3).ToString
        RoboticsLabel.Text = FuelArray(4).ToString
        IsotopesLabel.Text = FuelArray(5).ToString
        LiquidOzoneLabel.Text = FuelArray(6).ToString
        HeavyWaterLabel.Text = FuelArray(7).ToString
        ' Charters are still summed, but the label shows text instead; Val of that text later
        ' reads as 0.
        If IgnoreChartersBarCheckItem.Checked Then
            ChartersLabel.Text = "(Ignored)"
        Else : ChartersLabel.Text = FuelArray(8).ToString
        End If

        ' The copy and compare buttons need filled labels, so they are enabled only here.
        CopyFuelReqResultsButton.Enabled = True
        CompareEvemailToReqsButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Subtracts the quantities found in the pasted mail from the totals shown in the labels,
    ''' leaving the amounts still to buy. Any result below zero is clamped to 0.
    ''' </summary>
    Private Sub CompareEvemailToReqsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompareEvemailToReqsButton.Click
        Dim ClipboardText As String = My.Computer.Clipboard.GetText

        If String.IsNullOrEmpty(ClipboardText) Then
            GeneralFunctions.DisplayDialogBoxForm("The clipboard does not appear to contain a low fuel evemail.  Please right click the low fuel evemail in EVE and select Copy All and try again.", "Error with Compare", False, 225, False)
            Exit Sub
        End If
        ' Ends the text with a carriage return so the value on the last line also has a terminator
        ' for the end-of-value search.
        ClipboardText += vbCr
        Try
            ' Finds the item name, then the first colon after it. The value starts two characters
            ' past the colon and runs up to the next carriage return; Mid extracts it, and the
            ' subtraction converts it to a number. For example, "Oxygen: 1500" against a label of
            ' 4000 leaves 2500. If the name is absent, InStr returns 0, and starting a search at 0
            ' throws, which sends control to the error dialog.
            EnrichedUraniumLabel.Text = Val(EnrichedUraniumLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Enriched Uranium"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Enriched Uranium"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Enriched Uranium"), ClipboardText, ":")) + 2))
            ' Holding more than required shows as 0 rather than a negative amount.
            If Val(EnrichedUraniumLabel.Text) < 0.0 Then
                EnrichedUraniumLabel.Text = "0"
            End If
            OxygenLabel.Text = Val(OxygenLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Oxygen"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Oxygen"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Oxygen"), ClipboardText, ":")) + 2))
            If Val(OxygenLabel.Text) < 0.0 Then
                OxygenLabel.Text = "0"
            End If
            MechanicalPartsLabel.Text = Val(MechanicalPartsLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Mechanical Parts"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Mechanical Parts"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Mechanical Parts"), ClipboardText, ":")) + 2))
            If Val(MechanicalPartsLabel.Text) < 0 Then
                MechanicalPartsLabel.Text = "0"
            End If
            CoolantLabel.Text = Val(CoolantLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Coolant"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Coolant"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Coolant"), ClipboardText, ":")) + 2))
            If Val(CoolantLabel.Text) < 0.0 Then
                CoolantLabel.Text = "0"
            End If
            RoboticsLabel.Text = Val(RoboticsLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Robotics"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Robotics"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Robotics"), ClipboardText, ":")) + 2))
            If Val(RoboticsLabel.Text) < 0.0 Then
                RoboticsLabel.Text = "0"
            End If
            IsotopesLabel.Text = Val(IsotopesLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Isotopes"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Isotopes"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Isotopes"), ClipboardText, ":")) + 2))
            If Val(IsotopesLabel.Text) < 0 Then
                IsotopesLabel.Text = "0"
            End If
            LiquidOzoneLabel.Text = Val(LiquidOzoneLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Liquid Ozone"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Liquid Ozone"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Liquid Ozone"), ClipboardText, ":")) + 2))
            If Val(LiquidOzoneLabel.Text) < 0.0 Then
                LiquidOzoneLabel.Text = "0"
            End If
            HeavyWaterLabel.Text = Val(HeavyWaterLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Heavy Water"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Heavy Water"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Heavy Water"), ClipboardText, ":")) + 2))
            If Val(HeavyWaterLabel.Text) < 0.0 Then
                HeavyWaterLabel.Text = "0"
            End If
            ' Charters get their own Try so that a missing or unreadable charters line is ignored
            ' instead of failing the whole compare. Inclusion here follows the saved
            ' IgnoreCharters setting.
            Try
                If My.Settings.IgnoreCharters = False Then
                    ChartersLabel.Text = Val(ChartersLabel.Text) - Mid(ClipboardText, ((InStr(InStr(ClipboardText, "Charters"), ClipboardText, ":")) + 2), InStr(InStr(InStr(ClipboardText, "Charters"), ClipboardText, ":") + 2, ClipboardText, vbCr) - ((InStr(InStr(ClipboardText, "Charters"), ClipboardText, ":")) + 2))
                    If Val(ChartersLabel.Text) < 0.0 Then
                        ChartersLabel.Text = "0"
                    End If
                End If
            Catch ex As Exception

            End Try
            ' Disabled once the subtraction succeeds so the same mail cannot be subtracted twice
            ' from the labels.
            CompareEvemailToReqsButton.Enabled = False
            ClearTowerM3ProgressBar()
        Catch ex As Exception
            GeneralFunctions.DisplayDialogBoxForm("I could not properly read the evemail from the clipboard or the evemail was malformed.  Please make sure you copied all the text from the low fuel warning evemail and try again.", "Error Reading Evemail", False, 225, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a plain text report with a header naming the towers, the nine label values, the space
    ''' figure and the interval, then places it on the clipboard.
    ''' </summary>
    Private Sub CopyFuelReqResultsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyFuelReqResultsButton.Click
        Dim LocationString As String
        Dim CopiedClipboardString As New System.Text.StringBuilder
        ' After a calculate-all, the header lists every tab's tower, which again means selecting
        ' each page so the holder controls show that tower. Otherwise only the current tower is
        ' named.
        If CalculateAll = True Then
            Dim PageSaved As DevExpress.XtraTab.XtraTabPage
            Dim PageNew As DevExpress.XtraTab.XtraTabPage

            PageSaved = POSListXtraTabControl.SelectedTabPage
            CopiedClipboardString.Append("Fuel Calculations for the following towers: " & vbCrLf)

            For Each PageNew In POSListXtraTabControl.TabPages
                POSListXtraTabControl.SelectedTabPage = PageNew
                PageNew.Update()

                ' An empty location is reported as a placeholder so the header line still reads
                ' fully.
                If LocationHolderTextBox.Text = "" Then
                    LocationString = "(Location Not Specified)"
                Else : LocationString = LocationHolderTextBox.Text
                End If
                CopiedClipboardString.Append(TowerNameHolderTextEdit.Text & " (" & POSTypeHolderTextBox.Text & ") at " & LocationString & vbCrLf)
            Next
            POSListXtraTabControl.SelectedTabPage = PageSaved
            CopiedClipboardString.Append(vbCrLf)
        Else
            If LocationHolderTextBox.Text = "" Then
                LocationString = "(Location Not Specified)"
            Else : LocationString = LocationHolderTextBox.Text
            End If
            CopiedClipboardString.Append("Fuel Calculations for " & TowerNameHolderTextEdit.Text & " (" & POSTypeHolderTextBox.Text & ") at " & LocationString & vbCrLf & vbCrLf)
        End If

        ' Label text is copied as it stands, so after a compare the report shows the remaining
        ' amounts, not the full requirements.
        CopiedClipboardString.Append("Enriched Uranium :     " & EnrichedUraniumLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Oxygen           :     " & OxygenLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Mechanical Parts :     " & MechanicalPartsLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Coolant          :     " & CoolantLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Robotics         :     " & RoboticsLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Isotopes         :     " & IsotopesLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Liquid Ozone     :     " & LiquidOzoneLabel.Text & vbCrLf)
        CopiedClipboardString.Append("Heavy Water      :     " & HeavyWaterLabel.Text & vbCrLf)

        ' Unlike the compare step, which checks the saved setting, the report follows the ribbon
        ' check item.
        If IgnoreChartersBarCheckItem.Checked = False Then
            CopiedClipboardString.Append("Charters         :     " & ChartersLabel.Text & vbCrLf)
        End If

        CopiedClipboardString.Append("Space Required   :     " & SpaceTaken & " m3" & vbCrLf)

        CopiedClipboardString.Append(vbCrLf)
        ' The sentence uses the same index-to-unit mapping as the calculation; any other index
        ' adds no interval sentence.
        Select Case IntervalComboBox.SelectedIndex
            Case 0 ' Hours
                CopiedClipboardString.Append("Calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " hour interval.")
            Case 1 ' Days
                CopiedClipboardString.Append("Calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " day interval.")
            Case 2 ' Weeks
                CopiedClipboardString.Append("Calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " week interval.")
            Case 3 ' Months
                CopiedClipboardString.Append("Calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " month interval.")
        End Select

        CopiedClipboardString.Append(vbCrLf & vbCrLf & "_____________________________________________" & vbCrLf & "Generated using My POS by Orion Vale")

        My.Computer.Clipboard.SetText(CopiedClipboardString.ToString)
        ' The notice appears only while the setting is True. The setting then becomes the negation
        ' of the dialog's result, so a True result stops future notices.
        If My.Settings.DisplayResultsCopiedToTheClipboardForFuelCalc = True Then
            My.Settings.DisplayResultsCopiedToTheClipboardForFuelCalc = Not GeneralFunctions.DisplayMsgBoxForm("The fuel requirements for the displayed tower has been copied to the clipboard.", "Fuel Required to Clipboard")
        End If
    End Sub

End Class
