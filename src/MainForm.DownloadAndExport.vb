' Event handlers on the main form that download a tower's state and fuel stock through libeveapi
' and export the displayed tower fitting. The download handler fills the status label and the fuel
' boxes from two API calls, then runs the fuel calculation handler so the totals match the new
' numbers. The three export handlers read the same controls: the tower name, type and location
' holders, the fitment list view (subitems 1 to 3 are powergrid, CPU and status), and the CPU and
' powergrid bars and labels. They write that data as plain text or BBCode to the clipboard, or
' into a new Excel worksheet. Two more handlers switch charter fields on and off and reset the
' saved settings.
Imports System.Data.SqlClient
Imports System.Text
Imports libeveapi
Imports System.Math
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Form Controls"
    'Form Controls
#End Region

#Region "Form Control Event Handlers"
    'Form Control Event Handlers


    Private Sub DownloadFuelSimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadFuelSimpleButton.Click
        ' Both objects are replaced by the API results below. If either call throws, the Catch
        ' runs before any box is cleared, so the old fuel values stay on screen.
        Dim StarbaseDetail As New libeveapi.StarbaseDetail
        Dim StarbaseList As New libeveapi.StarbaseList
        ' The one ID is used for the detail request and to find the matching entry in the
        ' corporation's starbase list.
        Dim TowerID As Integer = CInt(TowerIDHolderTextBox.Text)

        Try
            StarbaseDetail = EveApi.GetStarbaseDetail(My.Settings.MasterUserID, My.Settings.MasterCharacterID, My.Settings.MasterAPIKey, TowerID)
            ' The detail call returns only fuel. State and timestamps come from this list of all
            ' starbases.
            StarbaseList = EveApi.GetStarbaseList(My.Settings.MasterUserID, My.Settings.MasterCharacterID, My.Settings.MasterAPIKey)

            ' The whole list is scanned for the matching ItemId. If no entry matches, the status
            ' label keeps whatever text it had before.
            For i As Integer = 0 To StarbaseList.StarbaseListItems.Length - 1
                If StarbaseList.StarbaseListItems(i).ItemId = TowerID Then
                    Dim TowerState As StarbaseList.StarbaseState = StarbaseList.StarbaseListItems(i).State
                    ' "Unknown" never reaches the label, because the Case Else below makes every
                    ' state choose a text.
                    Dim TowerStatus As String = "Unknown"
                    Select Case TowerState
                        Case StarbaseList.StarbaseState.Anchored
                            TowerStatus = "Anchored or Offline"
                        Case StarbaseList.StarbaseState.Online
                            TowerStatus = "Online since " & CStr(StarbaseList.StarbaseListItems(i).OnlineTimestamp)
                        Case StarbaseList.StarbaseState.Onlining
                            TowerStatus = "Currently Onlining.  Should be online at " & CStr(StarbaseList.StarbaseListItems(i).OnlineTimestamp) & "."
                        Case StarbaseList.StarbaseState.Reinforced
                            TowerStatus = "Reinforced until " & CStr(StarbaseList.StarbaseListItems(i).StateTimestamp) & "."
                        Case Else
                            ' Any state not named above lands here. The location ID is turned into
                            ' a system name for the message.
                            TowerStatus = "Unanchored floating in " & GeneralFunctions.ReturnSystemName(StarbaseList.StarbaseListItems(i).LocationId.ToString)
                    End Select
                    ' CurrentTime is the API's own timestamp, so the status is stamped in game
                    ' time, not local time.
                    CurrentTowerStatusLabelControl.Text = "Current Tower Status as of Eve Time " & StarbaseList.CurrentTime & ": " & TowerStatus
                End If
            Next

            Dim fuellist() As StarbaseDetail.FuelListItem = StarbaseDetail.FuelList

            ' The boxes are emptied first, so a fuel missing from the list leaves its box empty.
            ClearFuelSupplyCalcs()
            ' A zero-length fuel array has an upper bound of -1, so the loop does not run and
            ' every box stays cleared.
            For k As Integer = 0 To UBound(fuellist)
                ' Several type IDs share one box. All four isotope types write IsotopesTextBox and
                ' all four charter types write ChartersTextBox, so when more than one is present
                ' the last one in the list wins.
                Select Case fuellist(k).TypeId
                    ' Quantities are written as text. The calculation handler called below reads
                    ' them back from these boxes.
                    Case 44
                        EnrichedUraniumTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 3683 'Oxygen
                        OxygenTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 3689 'Mechanical Parts
                        MechanicalPartsTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 9832 'Coolant
                        CoolantTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 9848 'Robotics
                        RoboticsTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 16274 'Helium Isotopes
                        IsotopesTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 17887 'Hydrogen Isotopes
                        IsotopesTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 17888 'Nitrogen Isotopes
                        IsotopesTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 17889 'Oxygen Isotopes
                        IsotopesTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 16273 'Liquid Ozone
                        LiquidOzoneTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 16272 'Heavy Water
                        HeavyWaterTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 24592 'Azure Charter
                        ChartersTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 24593 'Golden Charter
                        ChartersTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 24594 'Silver Charter
                        ChartersTextBox.Text = CStr(fuellist(k).Quantity)
                    Case 24595 'Violet Charter
                        ChartersTextBox.Text = CStr(fuellist(k).Quantity)
                    ' An empty case body, like any type ID not matched here, changes no box, so
                    ' its quantity is dropped.
                    Case 16275 'Strontium Clathrate
                        'Not allowing strontium clathrates
                End Select
            Next

            ' The calculate handler is called directly, with this form as sender, so the displayed
            ' supply is recomputed from the boxes just filled.
            CalculateDisplayedFuelSupplyButton_Click(Me, New System.EventArgs)
            ' The setting becomes the negation of the dialog's result. When the dialog returns
            ' True, the flag turns False and this message is not shown after later downloads.
            If My.Settings.DisplayAfterDownloadMessage = True Then My.Settings.DisplayAfterDownloadMessage = Not GeneralFunctions.DisplayMsgBoxForm("You have downloaded your towers fuel supply and it has been entered on this screen.  Click the Copy button to create a low fuel evemail compatible copy then go to the Fuel Requirements page to compare your requirements to what you just downloaded.", "Fuel Downloaded")
        Catch excep As Exception
            ' This catches any failure from the API calls, the system lookup, the filling or the
            ' calculation. It shows the message and returns without rethrowing.
            GeneralFunctions.DisplayDialogBoxForm("Error getting tower details for tower ID " & TowerIDHolderTextBox.Text & ".  Make sure the API you are using is in the same corp as this tower or try downloading the tower information again.  Details of this error: " & vbCrLf & excep.Message, "API Error", False, 225, False)
        End Try

    End Sub

    Private Sub IgnoreChartersBarCheckItem_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IgnoreChartersBarCheckItem.ItemClick
        ' The check item's state is saved to settings before EnableCharterFields runs. The Excel
        ' export reads the check item itself to decide whether to write a charter row.
        My.Settings.IgnoreCharters = Me.IgnoreChartersBarCheckItem.Checked
        EnableCharterFields()
    End Sub

    ''' <summary>
    ''' Builds a plain-text summary and puts it on the clipboard, replacing the clipboard's current
    ''' text.
    ''' </summary>
    Private Sub ExportAsPlainTextBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportAsPlainTextBarButtonItem.ItemClick
        Dim sb As New StringBuilder
        Dim Location As String
        ' Only the empty-location text ends with a period. A location such as "Alpha" gives " at
        ' Alpha".
        If Me.LocationHolderTextBox.Text = "" Then
            Location = " at a location not specified."
        Else
            Location = " at " & Me.LocationHolderTextBox.Text
        End If
        sb.Append("Fitting information for " & Me.TowerNameHolderTextEdit.Text & " (" & Me.POSTypeHolderTextBox.Text & ") " & Location & vbNewLine & vbNewLine)
        sb.Append("Structure  (Status)" & vbNewLine)
        ' Each row is the structure name followed by subitem 3 (status), so every list item needs
        ' at least four subitems.
        For Each item As ListViewItem In Me.FitmentListViewHolder.Items
            sb.Append(item.Text.ToString & "  (" & item.SubItems(3).Text & ")" & vbNewLine)
        Next
        sb.Append("----------------------------------------------" & vbNewLine)
        ' The percentage is Value divided by Maximum, times 100, to two decimals: for example 150
        ' of 600 gives 25.00%. When Value is 0, a fixed 0% is written without dividing. Double
        ' spaces in the used label are reduced to one.
        If Me.CPUProgressBar.Value > 0 Then
            sb.Append("CPU Usage: " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " (" & FormatNumber(Me.CPUProgressBar.Value / Me.CPUProgressBar.Maximum * 100, 2) & "%)" & vbNewLine)
        Else
            sb.Append("CPU Usage: " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " (0%)" & vbNewLine)
        End If
        ' The powergrid line follows the same rule as the CPU line.
        If Me.PGProgressBar.Value > 0 Then
            sb.Append("PG Usage:  " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " (" & FormatNumber((Me.PGProgressBar.Value / Me.PGProgressBar.Maximum) * 100, 2) & "%)" & vbNewLine)
        Else
            sb.Append("PG Usage:  " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " (0%)" & vbNewLine)
        End If
        sb.Append("----------------------------------------------" & vbNewLine)
        sb.Append("Fitting generated using My POS by Example Studio." & vbNewLine)
        My.Computer.Clipboard.SetText(sb.ToString)

        ' This uses the same show-once flag pattern as after the download, shared by all clipboard
        ' exports.
        If My.Settings.DisplayResultsCopiedToTheClipboardForExport = True Then My.Settings.DisplayResultsCopiedToTheClipboardForExport = Not GeneralFunctions.DisplayMsgBoxForm("The fitting for the displayed tower has been copied to the clipboard.", "Export to Clipboard")
    End Sub

    ''' <summary>
    ''' The layout matches the plain-text export, with BBCode size, underline, bold, colour and link
    ''' tags added.
    ''' </summary>
    Private Sub ExportAsBBCodeBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportAsBBCodeBarButtonItem.ItemClick
        Dim sb As New StringBuilder
        Dim Location As String
        If Me.LocationHolderTextBox.Text = "" Then
            Location = " at a location not specified."
        Else
            Location = " at " & Me.LocationHolderTextBox.Text
        End If
        sb.Append("[size=12pt]Fitting information for " & Me.TowerNameHolderTextEdit.Text & " (" & Me.POSTypeHolderTextBox.Text & ") " & Location & "[/size]" & vbNewLine & vbNewLine)
        sb.Append("[u]Structure (Status)[/u]" & vbNewLine)
        For Each item As ListViewItem In Me.FitmentListViewHolder.Items
            sb.Append(item.Text.ToString & "  (" & item.SubItems(3).Text & ")" & vbNewLine)
        Next
        sb.Append("----------------------------------------------" & vbNewLine)
        If Me.CPUProgressBar.Value > 0 Then
            ' The colour name is the text between the first "[" and the last character of the
            ' colour's string. For "Color [Red]", "[" is at position 7, so Mid starts at 8 with
            ' length 11 - 7 - 1 = 3, giving "Red". Only the percentage is wrapped in the colour
            ' tag.
            sb.Append("[b]CPU Usage:[/b] " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " [color=" & Mid(Me.CPUProgressBar.ProgressBarColor.ToString, InStr(Me.CPUProgressBar.ProgressBarColor.ToString, "[") + 1, Len(Me.CPUProgressBar.ProgressBarColor.ToString) - InStr(Me.CPUProgressBar.ProgressBarColor.ToString, "[") - 1) & "](" & FormatNumber(Me.CPUProgressBar.Value / Me.CPUProgressBar.Maximum * 100, 2) & "%)[/color]" & vbNewLine)
        Else
            sb.Append("[b]CPU Usage:[/b] " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " (0%)" & vbNewLine)
        End If
        If Me.PGProgressBar.Value > 0 Then
            ' The colour name is taken from the powergrid bar the same way as for CPU.
            sb.Append("[b]PG Usage:[/b]  " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " [color=" & Mid(Me.PGProgressBar.ProgressBarColor.ToString, InStr(Me.PGProgressBar.ProgressBarColor.ToString, "[") + 1, Len(Me.PGProgressBar.ProgressBarColor.ToString) - InStr(Me.PGProgressBar.ProgressBarColor.ToString, "[") - 1) & "](" & FormatNumber((Me.PGProgressBar.Value / Me.PGProgressBar.Maximum) * 100, 2) & "%)[/color]" & vbNewLine)
        Else
            sb.Append("[b]PG Usage:[/b]  " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " (0%)" & vbNewLine)
        End If
        sb.Append("----------------------------------------------" & vbNewLine)
        sb.Append("Fitting generated using [url=http://www.examplestudio.example/]My POS by Example Studio[/url]." & vbNewLine)
        My.Computer.Clipboard.SetText(sb.ToString)

        If My.Settings.DisplayResultsCopiedToTheClipboardForExport = True Then My.Settings.DisplayResultsCopiedToTheClipboardForExport = Not GeneralFunctions.DisplayMsgBoxForm("The fitting for the displayed tower has been copied to the clipboard.", "Export to Clipboard")
    End Sub

    ''' <summary>
    ''' Writes the fitting, the usage, the fuel requirements, the space needed and the calculation
    ''' interval to a new sheet in a new, visible Excel instance. Nothing is saved, and the workbook
    ''' is left open for the user.
    ''' </summary>
    Private Sub ExportAsExcelBarButtonItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ExportAsExcelBarButtonItem.ItemClick
        Dim Location As String
        ' Row 4 holds the column headings, so fitment rows start at 5. After that, row tracks the
        ' next row to write.
        Dim row As Integer = 5
        Dim appExcel As Excel.Application
        ' CreateObject starts Excel through COM, so Excel must be registered on the machine.
        appExcel = CreateObject("Excel.Application")
        With appExcel
            .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
            .Visible = True
        End With
        Dim xlBook As Excel.Workbook
        xlBook = appExcel.Workbooks.Add
        Dim xlSheet As Excel.Worksheet
        ' Sheets.Add puts a new sheet into the new workbook and returns it as the sheet all cells
        ' below are written to.
        xlSheet = xlBook.Sheets.Add
        With xlSheet
            ' Excel rejects sheet names that are empty, longer than 31 characters, contain
            ' characters such as : \ / ? * [ ], or match another sheet in the workbook. Those
            ' characters are dropped and the name is cut to 31 characters.
            .Name = Strings.Left(System.Text.RegularExpressions.Regex.Replace(Me.TowerNameHolderTextEdit.Text, "[:\\/?*\[\]]", ""), 31)
            .Cells(row, 1) = ""
        End With
        If Me.LocationHolderTextBox.Text = "" Then
            Location = " at a location not specified."
        Else
            Location = " at " & Me.LocationHolderTextBox.Text
        End If
        With xlSheet
            .Cells(1, 1) = "Fitting information for:"
            .Cells(2, 1) = Me.TowerNameHolderTextEdit.Text & " (" & Me.POSTypeHolderTextBox.Text & ") " & Location
            .Cells(4, 1) = "Structure"
            .Cells(4, 2) = "Status"
            .Cells(4, 3) = "Powergrid"
            .Cells(4, 4) = "CPU"
            ' The list view's column order is changed here: subitem 3 (status) goes to column 2,
            ' subitem 1 to the Powergrid column and subitem 2 to the CPU column.
            For Each item As ListViewItem In Me.FitmentListViewHolder.Items
                .Cells(row, 1) = item.Text.ToString
                .Cells(row, 2) = item.SubItems(3).Text
                .Cells(row, 3) = item.SubItems(1).Text
                .Cells(row, 4) = item.SubItems(2).Text
                row += 1
            Next
            ' This leaves one blank row between the fitment table and the usage lines.
            row += 1
            If Me.CPUProgressBar.Value > 0 Then
                .Cells(row, 1) = "CPU Usage: " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " (" & FormatNumber(Me.CPUProgressBar.Value / Me.CPUProgressBar.Maximum * 100, 2) & "%)"
            Else
                .Cells(row, 1) = "CPU Usage: " & Replace(Me.CPUUsedLabel.Text, "  ", " ") & " " & Me.CPULabel.Text & " (0%)"
            End If
            row += 1
            If Me.PGProgressBar.Value > 0 Then
                .Cells(row, 1) = "PG Usage: " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " (" & FormatNumber((Me.PGProgressBar.Value / Me.PGProgressBar.Maximum) * 100, 2) & "%)"
            Else
                .Cells(row, 1) = "PG Usage: " & Replace(Me.PGUsedLabel.Text, "  ", " ") & " " & Me.PGLabel.Text & " (0%)"
            End If
            ' This leaves one blank row before the fuel section heading.
            row += 2
            .Cells(row, 1) = "Fuel Requirements for tower listed above"
            row += 1
            ' The fuel lines use offsets from row, and row is moved forward only once after the
            ' optional charter line.
            .Cells(row, 1) = "Enriched Uranium :"
            .Cells(row, 2) = EnrichedUraniumLabel.Text
            .Cells(row + 1, 1) = "Oxygen :"
            .Cells(row + 1, 2) = OxygenLabel.Text
            .Cells(row + 2, 1) = "Mechanical Parts :"
            .Cells(row + 2, 2) = MechanicalPartsLabel.Text
            .Cells(row + 3, 1) = "Coolant :"
            .Cells(row + 3, 2) = CoolantLabel.Text
            .Cells(row + 4, 1) = "Robotics :"
            .Cells(row + 4, 2) = RoboticsLabel.Text
            .Cells(row + 5, 1) = "Isotopes :"
            .Cells(row + 5, 2) = IsotopesLabel.Text
            .Cells(row + 6, 1) = "Liquid Ozone :"
            .Cells(row + 6, 2) = LiquidOzoneLabel.Text
            .Cells(row + 7, 1) = "Heavy Water :"
            .Cells(row + 7, 2) = HeavyWaterLabel.Text
            ' In both branches one blank row is left before the space line. With charters, the
            ' last fuel line is row+8 and the space line is row+10. Without charters, the last
            ' line is row+7 and the space line is row+9.
            If Me.IgnoreChartersBarCheckItem.Checked = False Then
                .Cells(row + 8, 1) = "Charters :"
                .Cells(row + 8, 2) = ChartersLabel.Text
                row = row + 10
            Else
                row = row + 9
            End If
            .Cells(row, 1) = "Space Required :"
            ' SpaceTaken is turned to text and given an m3 suffix.
            .Cells(row, 2) = CStr(SpaceTaken) + " m3"
            row += 2
            ' Indexes 0 to 3 choose hour, day, week or month. Any other index, such as -1 when
            ' nothing is selected, writes no line, but row still moves forward.
            Select Case IntervalComboBox.SelectedIndex
                Case 0
                    .Cells(row, 1) = "Fuel calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " hour interval."
                Case 1
                    .Cells(row, 1) = "Fuel calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " day interval."
                Case 2
                    .Cells(row, 1) = "Fuel calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " week interval."
                Case 3
                    .Cells(row, 1) = "Fuel calculations were based on a " & TimeIntervalNumericUpDown.Value.ToString & " month interval."
            End Select
            row += 2
            .Cells(row, 1) = "Report generated using My POS by Example Studio (http://www.examplestudio.example/)."
            ' AutoFit runs after every cell is written, so the column widths fit the final
            ' content.
            xlSheet.Columns.AutoFit()
        End With
    End Sub

    ''' <summary>
    ''' Resets all saved settings after a Yes confirmation, keeping only the run counter.
    ''' </summary>
    Private Sub ResetSettingsBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ResetSettingsBarButtonItem.ItemClick
        If GeneralFunctions.DisplayDialogBoxForm("You are about to reset all program settings to there default settings.  Are you sure you want to do this?", "Reset Settings?", True, 225, True) = Windows.Forms.DialogResult.Yes Then
            'Saving current total run value
            Dim totalruns As Integer
            ' The run count is read before Reset, because Reset returns every setting to its
            ' default, TotalRuns included.
            totalruns = My.Settings.TotalRuns
            'Resetting settings
            My.Settings.Reset()
            'Putting total runs back to saved total run value
            My.Settings.TotalRuns = totalruns
            ' Save stores both the defaults and the restored run count. Without it, the reset
            ' would hold only for this session.
            My.Settings.Save()
            GeneralFunctions.DisplayDialogBoxForm("Settings reset.  Its recommended you close the program and restart for all changes to take effect.", "Settings reset...", False, 225, False)
        End If
    End Sub

#End Region

End Class
