' Ribbon and button handlers on the main form that add, clear, save and load tower layouts and
' compute the fuel needs of the displayed tower. Every tower's data is read from one shared set of
' holder controls: the tower ID, name, type, location and sovereignty boxes and the fitment list.
' The save-all routine therefore selects each tab in turn and reads those same controls, so it
' depends on a tab change refreshing them. A .pos file has a Towers root with one Tower element
' per tower; a .pft file has only a Fitting root. In both, the Structures/ItemID and
' StructureStatus/ItemStatus lists are paired by position. Tower files are handed to OpenFile,
' while fittings are parsed here and applied by removing the displayed tab and re-adding it
' through AddTowers.
Imports DevExpress.XtraBars.Ribbon
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Xml
Imports System.IO

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    '*****
    'Routine to add a tower into the tower listing for user entry
    '*****
    Private Sub AddATowerBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddATowerBarButtonItem.ItemClick
        ' Adds a blank tower, using the same argument order as the AddTowers call in the fitting
        ' loader: type, location, sovereignty, comma-joined structure IDs, comma-joined statuses,
        ' tower ID. The new tower has type Amarr Control Tower, sovereignty None, no structures
        ' and tower ID 0.
        AddTowers("Amarr Control Tower", "", "None", "", "", "0", "")
        If My.Settings.DisplayAddTowerInformation = True Then
            ' The setting stores the negation of the dialog's result, so the tip appears again on
            ' later clicks only while DisplayMsgBoxForm returns False.
            My.Settings.DisplayAddTowerInformation = Not GeneralFunctions.DisplayMsgBoxForm("A new blank layout has been added to the fitment screen.  Start by changing the tower type to the tower you want to configure.  Some tips:" & vbCrLf & vbCrLf & "Double click any structure to add it to the fitment" & vbCrLf & "Right click a structure to add multiples" & vbCrLf & "Double click a structure already fit to remove it" & vbCrLf & "Offline or Online a module by right clicking it", "Using the Fitting Screen")
        End If
    End Sub

    '*****
    'Routine to save only the selected tower
    '*****
    Private Sub SaveSingleTowerBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSingleTowerBarButtonItem.ItemClick
        Dim sfdSaveTowers As New SaveFileDialog
        With sfdSaveTowers
            ' With no file saved or loaded yet, the suggested name comes from the first tab's
            ' text; otherwise the last path used is offered again.
            If CurrentFile = "" Then
                .FileName = POSListXtraTabControl.TabPages.Item(0).Text & ".pos"
            Else
                .FileName = CurrentFile
            End If
            .DefaultExt = ".pos"
            .AddExtension = True
            .Filter = "My POS Files (*.pos)|*.pos|All Files (*.*)|*.*"
            .ShowHelp = False
            .Title = "Save Towers as..."
            .OverwritePrompt = True
            ' Cancelling returns before any file is written and before FileModified or CurrentFile
            ' change.
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' A Nothing encoding makes XmlTextWriter write UTF-8 and leave the encoding attribute
            ' out of the XML declaration; an existing file at this path is replaced.
            Dim textWriter As XmlTextWriter = New XmlTextWriter(.FileName, Nothing)
            textWriter.Formatting = Formatting.Indented
            textWriter.WriteStartDocument(False)
            textWriter.WriteDocType("TowersXML", Nothing, Nothing, Nothing)
            textWriter.WriteComment("This file contains tower information for My POS")
            textWriter.WriteStartElement("Towers")
            ' A single Tower element under the Towers root gives this file the same shape as a
            ' save-all file, so one loader reads both.
            textWriter.WriteStartElement("Tower")
            textWriter.WriteElementString("TowerID", TowerIDHolderTextBox.Text)
            textWriter.WriteElementString("TowerName", TowerNameHolderTextEdit.Text)
            textWriter.WriteElementString("Type", POSTypeHolderTextBox.Text)
            textWriter.WriteElementString("Location", LocationHolderTextBox.Text)
            textWriter.WriteElementString("Sovereignty", SovereigntyHolderComboBox.Text)
            textWriter.WriteStartElement("Structures")
            Dim itemx As Windows.Forms.ListViewItem
            For Each itemx In FitmentListViewHolder.Items
                ' Each fitment row's Tag holds its structure's item ID, and every row must have a
                ' Tag because ToString is called on it.
                textWriter.WriteElementString("ItemID", itemx.Tag.ToString)
            Next
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("StructureStatus")
            ' Statuses are written as a separate list after the IDs. The loader pairs them by
            ' position, so both loops must walk the same Items in the same order. Column 3 of each
            ' row holds the status text.
            For Each itemx In FitmentListViewHolder.Items
                textWriter.WriteElementString("ItemStatus", itemx.SubItems(3).Text)
            Next
            textWriter.WriteEndElement()
            textWriter.WriteEndElement()
            textWriter.Flush()
            ' Closing the writer also ends any element still open, which here is the Towers root.
            textWriter.Close()
            ' The file counts as unmodified only after the write completes, and only when the
            ' displayed tower is the only one. CurrentFile then becomes the suggested name for the
            ' next save.
            GeneralFunctions.FileModified = POSListXtraTabControl.TabPages.Count > 1
            CurrentFile = .FileName
            UpdateCaption()
            If My.Settings.DisplaySaveFileInformation = True Then
                My.Settings.DisplaySaveFileInformation = Not GeneralFunctions.DisplayMsgBoxForm("Your file has been saved as a simple XML document.  Remember the Save Tower option saves only the displayed tower while the Save All Towers will save every tower currently configured.  If you need to save a fitting from one tower to another, for example if you configured a tower but then downloaded the tower information using the API, use the save fitting option.", "Saving My POS Files")
            End If
        End With
    End Sub

    '*****
    'Routine to save every tower displayed
    '*****
    Private Sub SaveAllTowersBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllTowersBarButtonItem.ItemClick
        Dim sfdSaveTowers As New SaveFileDialog
        With sfdSaveTowers
            If CurrentFile = "" Then
                .FileName = POSListXtraTabControl.TabPages.Item(0).Text & ".pos"
            Else
                .FileName = CurrentFile
            End If
            .DefaultExt = ".pos"
            .AddExtension = True
            .Filter = "My POS Files (*.pos)|*.pos|All Files (*.*)|*.*"
            .ShowHelp = False
            .Title = "Save Towers as..."
            .OverwritePrompt = True
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim textWriter As XmlTextWriter = New XmlTextWriter(.FileName, Nothing)
            textWriter.Formatting = Formatting.Indented
            textWriter.WriteStartDocument(False)
            textWriter.WriteDocType("TowersXML", Nothing, Nothing, Nothing)
            textWriter.WriteComment("This file contains tower information for My POS")
            textWriter.WriteStartElement("Towers")
            Dim tp As DevExpress.XtraTab.XtraTabPage = Nothing
            Dim tpx As DevExpress.XtraTab.XtraTabPage
            ' Remembers the displayed tab so the loop's tab switching can be undone once every
            ' tower has been written.
            tp = POSListXtraTabControl.SelectedTabPage
            For Each tpx In POSListXtraTabControl.TabPages
                POSListXtraTabControl.Select()
                ' Selecting the tab is what makes the holder controls read below show this tower
                ' rather than the previously displayed one.
                POSListXtraTabControl.SelectedTabPage = tpx
                ' Forces the page to repaint before its values are read.
                tpx.Update()
                textWriter.WriteStartElement("Tower")
                textWriter.WriteElementString("TowerID", TowerIDHolderTextBox.Text)
                textWriter.WriteElementString("TowerName", TowerNameHolderTextEdit.Text)
                textWriter.WriteElementString("Type", POSTypeHolderTextBox.Text)
                textWriter.WriteElementString("Location", LocationHolderTextBox.Text)
                textWriter.WriteElementString("Sovereignty", SovereigntyHolderComboBox.Text)
                textWriter.WriteStartElement("Structures")
                Dim item As Windows.Forms.ListViewItem
                For Each item In FitmentListViewHolder.Items
                    textWriter.WriteElementString("ItemID", item.Tag.ToString)
                Next
                textWriter.WriteEndElement()
                textWriter.WriteStartElement("StructureStatus")
                For Each item In FitmentListViewHolder.Items
                    textWriter.WriteElementString("ItemStatus", item.SubItems(3).Text)
                Next
                textWriter.WriteEndElement()
                textWriter.WriteEndElement()
            Next
            ' Restores the tab the user had displayed before the save began.
            POSListXtraTabControl.SelectedTabPage = tp
            textWriter.WriteEndElement()
            textWriter.Flush()
            textWriter.Close()
            ' All towers were written, so unlike the single-tower save, the file always counts as
            ' unmodified here.
            GeneralFunctions.FileModified = False
            CurrentFile = .FileName
            UpdateCaption()

            If My.Settings.DisplaySaveFileInformation = True Then
                My.Settings.DisplaySaveFileInformation = Not GeneralFunctions.DisplayMsgBoxForm("Your file has been saved as a simple XML document.  Remember the Save Tower option saves only the displayed tower while the Save All Towers will save every tower currently configured.  If you need to save a fitting from one tower to another, for example if you configured a tower but then downloaded the tower information using the API, use the save fitting option.", "Saving My POS Files")
            End If
        End With
    End Sub

    '*****
    'Routine to save the fitting of the displayed tower into a .pft file (tower fitting extension type).  Designed to allow users to download data for one tower from the API and then load the saved fitting back into the tower with the Load Fitting option
    '*****
    Private Sub SaveTowerFittingBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTowerFittingBarButtonItem.ItemClick
        Dim sfdSaveTowerFittings As New SaveFileDialog

        With sfdSaveTowerFittings

            .DefaultExt = ".pft"
            .AddExtension = True
            .Filter = "My POS Fitting Files (*.pft)|*.pft|All Files (*.*)|*.*"
            ' The default name comes from the displayed tab. This save changes neither CurrentFile
            ' nor FileModified, because a fitting file is separate from the tower file.
            .FileName = "Fitment For " & POSListXtraTabControl.SelectedTabPage.Text & ".pft"
            .ShowHelp = False
            .Title = "Save Fitting as..."
            .OverwritePrompt = True
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim textWriter As XmlTextWriter = New XmlTextWriter(.FileName, Nothing)
            textWriter.Formatting = Formatting.Indented
            textWriter.WriteStartDocument(False)
            ' A different doctype and a Fitting root with no tower ID, name, type or location let
            ' the structures be applied later to any tower.
            textWriter.WriteDocType("TowerFittingXML", Nothing, Nothing, Nothing)
            textWriter.WriteComment("This file contains tower fitting information for My POS")
            textWriter.WriteStartElement("Fitting")
            textWriter.WriteStartElement("Structures")
            Dim itemx As Windows.Forms.ListViewItem
            For Each itemx In FitmentListViewHolder.Items
                textWriter.WriteElementString("ItemID", itemx.Tag.ToString)
            Next
            textWriter.WriteEndElement()
            textWriter.WriteStartElement("StructureStatus")
            For Each itemx In FitmentListViewHolder.Items
                textWriter.WriteElementString("ItemStatus", itemx.SubItems(3).Text)
            Next
            textWriter.WriteEndElement()
            textWriter.Flush()
            textWriter.Close()
        End With
    End Sub


    '*****
    'Routine to load all towers saved into the file into the program
    '*****
    Private Sub LoadTowersBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTowersBarButtonItem.ItemClick
        Dim ofdOpenFileDialog As New OpenFileDialog
        Try
            With ofdOpenFileDialog
                .Title = "Select File to Open..."
                .ShowHelp = False
                .ShowReadOnly = False
                .SupportMultiDottedExtensions = False
                .ReadOnlyChecked = False
                .Multiselect = False
                .Filter = "My POS Files (*.pos)|*.pos|All Files (*.*)|*.*"
                ' The dialog result is ignored; the File.Exists test below is what stops the load
                ' when no existing file was chosen.
                .ShowDialog()
                If IO.File.Exists(.FileName) = True Then

                    If POSListXtraTabControl.TabPages.Count > 0 Then
                        ' A first tab whose text begins with "Click" is treated as holding no real
                        ' towers, so the file loads without asking whether to add or replace.
                        If Not Mid(POSListXtraTabControl.TabPages.Item(0).Text, 1, 5) = "Click" Then
                            Dim drResp As DialogResult = GeneralFunctions.DisplayDialogBoxForm("You are about to erase the current towers and load a new file.  Do you want to add the file you are about to load to the existing towers instead of repalcing them?", "Add To Existing?", True, 225, False)
                            ' No replaces the towers by clearing every tab first, Cancel loads
                            ' nothing, and any other answer appends the file's towers to those
                            ' already shown.
                            If drResp = DialogResult.No Then
                                POSListXtraTabControl.TabPages.Clear()
                                OpenFile(.FileName, False)
                            ElseIf drResp = DialogResult.Cancel Then
                                Exit Sub
                            Else
                                OpenFile(.FileName, True)
                            End If
                        Else
                            OpenFile(.FileName, False)
                        End If
                    Else
                        OpenFile(.FileName, False)
                    End If
                End If
            End With
        Catch ex As Exception
            ' Any exception from the dialog or from OpenFile is reported here and not rethrown, so
            ' the form stays open.
            GeneralFunctions.DisplayDialogBoxForm("There was a error during the tower load routine.  Please close the program and try again.  Details of this error message:" & vbCrLf & vbCrLf & ex.Message, "Error During Load", False, 225, False)
        End Try


    End Sub

    '*****
    'Routine to load towers saved into the file into the program without overwriting existing towers.
    '*****
    Private Sub LoadandAddtoExistingBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadandAddtoExistingBarButtonItem.ItemClick
        Dim ofdOpenFileDialog As New OpenFileDialog
        With ofdOpenFileDialog
            .Title = "Select File to Open..."
            .ShowHelp = False
            .ShowReadOnly = False
            .SupportMultiDottedExtensions = False
            .ReadOnlyChecked = False
            .Multiselect = False
            .Filter = "My POS Files (*.pos)|*.pos|All Files (*.*)|*.*"
            .ShowDialog()
            If IO.File.Exists(.FileName) = True Then
                ' Always appends, with no prompt and no error handler, unlike the Load Towers
                ' routine.
                OpenFile(.FileName, True)
            End If
        End With
    End Sub

    '*****
    'Routine to load a fitting back into an existing tower that has already been created.
    '*****
    Private Sub LoadFittingtoCurrentTowerBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFittingtoCurrentTowerBarButtonItem.ItemClick
        Dim ofdOpenFileDialog As New OpenFileDialog
        With ofdOpenFileDialog
            .Title = "Select File to Open..."
            .ShowHelp = False
            .ShowReadOnly = False
            .SupportMultiDottedExtensions = False
            .ReadOnlyChecked = False
            .Multiselect = False
            .Filter = "My POS Fitting Files (*.pft)|*.pft|All Files (*.*)|*.*"
            .ShowDialog()


            If IO.File.Exists(.FileName) = True Then
                Dim IDCounter As Integer = 0
                Dim StatusCounter As Integer = 0
                ' A one-element array of the file-load structure serves only as a holder for the
                ' parallel Structures and StructureStatus arrays.
                Dim TowersLoad(0) As TowerDataForFileLoad
                Dim xrFitting As Xml.XmlTextReader
                xrFitting = New XmlTextReader(.FileName)
                While xrFitting.Read()
                    Select Case xrFitting.NodeType
                        Case XmlNodeType.Element
                            If xrFitting.Name = "ItemID" Then
                                ' Each ItemID grows both arrays by one and defaults its status to
                                ' Online. A fitting without status entries therefore still yields
                                ' one status per structure.
                                ReDim Preserve TowersLoad(0).Structures(IDCounter)
                                ReDim Preserve TowersLoad(0).StructureStatus(IDCounter)
                                TowersLoad(0).Structures(IDCounter) = xrFitting.ReadElementString
                                TowersLoad(0).StructureStatus(IDCounter) = "Online"
                                IDCounter += 1
                            End If
                            If xrFitting.Name = "ItemStatus" Then
                                ' The nth ItemStatus replaces the nth default. A file must not
                                ' hold more ItemStatus entries than ItemID entries, or the index
                                ' runs past the array.
                                TowersLoad(0).StructureStatus(StatusCounter) = xrFitting.ReadElementString
                                StatusCounter += 1
                            End If
                    End Select
                End While
                xrFitting.Close()
                Dim BuildIDs As New Text.StringBuilder
                Dim BuildStatus As New Text.StringBuilder
                Dim I1 As Integer
                Dim I2 As Integer = 0
                ' Builds comma-joined strings in the form AddTowers takes, e.g. IDs 100 and 200
                ' with statuses Online and Offline give "100,200," and "Online,Offline," before
                ' the trailing commas are cut. The file must contain at least one ItemID, because
                ' with none Structures was never sized and UBound fails.
                For I1 = 0 To UBound(TowersLoad(I2).Structures)
                    BuildIDs.Append(TowersLoad(I2).Structures(I1).ToString & ",")
                    BuildStatus.Append(TowersLoad(I2).StructureStatus(I1).ToString & ",")
                Next
                BuildIDs.Remove(BuildIDs.Length - 1, 1)
                BuildStatus.Remove(BuildStatus.Length - 1, 1)
                POSListXtraTabControl.Select()
                ' The displayed tower's tab is removed and then recreated with the loaded fitting.
                ' Its type, location, sovereignty and tower ID are read from the holder controls
                ' when AddTowers is called, after the removal.
                POSListXtraTabControl.TabPages.RemoveAt(POSListXtraTabControl.SelectedTabPageIndex)

                AddTowers(POSTypeHolderTextBox.Text, LocationHolderTextBox.Text, SovereigntyHolderComboBox.Text, BuildIDs.ToString, BuildStatus.ToString, TowerIDHolderTextBox.Text, "")

            End If
        End With
    End Sub

    '*****
    'Routine to clear out the settings for the tower currently displayed
    '*****
    Private Sub ClearTowerBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTowerBarButtonItem.ItemClick
        POSListXtraTabControl.Select()
        ' Removes only the displayed tower before the calculations are cleared.
        POSListXtraTabControl.TabPages.RemoveAt(POSListXtraTabControl.SelectedTabPageIndex)
        ClearOutTowerCalcs()
    End Sub

    '*****
    'Routine to clear out the settings for all towers
    '*****
    Private Sub ClearAllTowersBarButtonItem_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllTowersBarButtonItem.ItemClick
        Dim intCounter As Integer
        ' The loop count is fixed before any removal, and index 0 is removed each time because the
        ' remaining pages shift down. With no tabs the loop body never runs.
        For intCounter = 0 To POSListXtraTabControl.TabPages.Count - 1
            POSListXtraTabControl.TabPages.RemoveAt(0)
        Next
        ClearOutTowerCalcs()
    End Sub

    '*****
    'Routine to show the SpaceBlitz Form
    '*****
    Private Sub CassaApplicationButton_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles InternetSpaceGameButton.ItemClick
        Dim Cassa As New SpaceBlitzForm()
        ' Each click opens a new non-modal instance.
        Cassa.Show()
    End Sub

    '*****
    'Routine to calculate the fuel required by the displayed tower over the interval entered
    '*****
    Private Sub CalculateDisplayedFuelRequirementsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateDisplayedFuelRequirementsButton.Click
        CalculateAll = False
        CalculatePricesFromRequirementsButton.Enabled = True

        'Create the array and assign values to it for EU, Oxy, Mech Parts, Coolant, Robotics, Isotopes, Liquid Ozone, Heavy Water and charters in that order.  Array cell 8 = charters
        Dim FuelArray(8) As Long
        ' Selects the fuel row whose ItemName equals the displayed tower type. A matching row must
        ' exist, or the TowerFuelView(0) lookup below fails.
        Dim TowerFuelView As New DataView(GeneralFunctions.TowersDataset.Tables(0), "ItemName='" & POSTypeHolderTextBox.Text & "'", "ItemName", DataViewRowState.CurrentRows)

        Dim FuelCounter As Integer
        For FuelCounter = 0 To 8
            ' Val yields 0 for a cell that does not begin with a number. Per the interval comments
            ' below, these are hourly amounts.
            FuelArray(FuelCounter) = Val(TowerFuelView(0)(FuelCounter + 4).ToString) 'Fuel values start at column 4
        Next

        'Check the sovereignty level and apply its modifier if one exists
        If InStr(SovereigntyHolderComboBox.Text, "4") > 0 Then
            For FuelCounter = 0 To 8
                FuelArray(FuelCounter) = Math.Ceiling(FuelArray(FuelCounter) * 0.7)
            Next
        ElseIf InStr(SovereigntyHolderComboBox.Text, "3") > 0 Or InStr(SovereigntyHolderComboBox.Text, "2") > 0 Or InStr(SovereigntyHolderComboBox.Text, "1") > 0 Then
            For FuelCounter = 0 To 8
                FuelArray(FuelCounter) = Math.Ceiling(FuelArray(FuelCounter) * 0.75)
            Next
        End If

        ' Liquid ozone scales with the fraction of power grid in use and heavy water with the
        ' fraction of CPU in use, rounded up. For example, 3000 of 5000 grid with a base of 400
        ' gives 240. Both bars' Maximum must be non-zero, or the division produces no usable
        ' number.
        FuelArray(6) = Math.Ceiling((PGProgressBar.Value / PGProgressBar.Maximum) * FuelArray(6))
        FuelArray(7) = Math.Ceiling((CPUProgressBar.Value / CPUProgressBar.Maximum) * FuelArray(7))

        'Then, modify the values for each of the intervals (hourly, daily, weekly, monthly)
        Select Case IntervalComboBox.SelectedIndex
            Case 1 'day
                For FuelCounter = 0 To 8
                    FuelArray(FuelCounter) *= 24 'all charters etc are cycled every 1 hour, not every day so amounts needed = * 24
                Next
            Case 2 'week
                For FuelCounter = 0 To 8
                    FuelArray(FuelCounter) *= 168 '168 hours per week
                Next
            Case 3 'month
                For FuelCounter = 0 To 8
                    FuelArray(FuelCounter) *= 720 '720 hours per month
                Next
        End Select

        ' Multiplies by the number of intervals entered, e.g. 28 uranium per hour at the daily
        ' interval gives 672, and 7 days gives 4704.
        For FuelCounter = 0 To 8
            FuelArray(FuelCounter) *= Convert.ToInt32(TimeIntervalNumericUpDown.Value)
        Next

        EnrichedUraniumLabel.Text = FuelArray(0).ToString
        OxygenLabel.Text = FuelArray(1).ToString
        MechanicalPartsLabel.Text = FuelArray(2).ToString
        CoolantLabel.Text = FuelArray(3).ToString
        RoboticsLabel.Text = FuelArray(4).ToString
        IsotopesLabel.Text = FuelArray(5).ToString
        LiquidOzoneLabel.Text = FuelArray(6).ToString
        HeavyWaterLabel.Text = FuelArray(7).ToString

        ' Ignoring charters changes only this label; the charter amount is still computed and
        ' still passed to the volume calculation below.
        If IgnoreChartersBarCheckItem.Checked = True Then
            ChartersLabel.Text = "(Ignored)"
        Else
            ChartersLabel.Text = FuelArray(8).ToString
        End If

        UpdateTowerM3ProgressBar(FuelArray)

        CopyFuelReqResultsButton.Enabled = True
        CompareEvemailToReqsButton.Enabled = True

    End Sub

End Class
