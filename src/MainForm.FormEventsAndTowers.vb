' Handles the main form's start-up, shutdown and tower-tab bookkeeping. Main_Load restores skins,
' fuel prices and the charter option from My.Settings, and Main_FormClosing writes them back.
' OpenFile reads a .pos XML file into a TowerDataForFileLoad array and passes each tower to
' AddTowers, which builds an XtraPOSTabPage and calls SetupButtons to enable menu items by tab
' count. The Clear routines reset fuel labels, supply boxes and the m3 bar, and
' UpdateTowerM3ProgressBar fills that bar from SpaceNeededInm3PerHour. These methods share the
' form-level TowerCount, FileModified, CurrentFile, SpaceTaken and myFuelLeftForCopy.
Option Explicit On

Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports System.Drawing.Color
Imports System.Reflection
Imports System.Text

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Events"
    ''' <summary>
    ''' The save prompt appears only when FileModified is set. Cancel keeps the form open through
    ''' e.Cancel, Yes runs the same handler as the Save All button, and No just continues. The
    ''' settings below are written on every path, even when the close is cancelled.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FileModified = True Then
            ' The dialog helper's result is tested against the standard DialogResult values, so it
            ' must return Cancel or Yes for either branch to run.
            Select Case GeneralFunctions.DisplayDialogBoxForm("It appears you have made changes to the current file.  Do you want to save your changes?", "Save Changes?", True, 225, False)
                Case System.Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                Case System.Windows.Forms.DialogResult.Yes
                    SaveAllTowersBarButtonItem_ItemClick(Me, New System.EventArgs)
            End Select
        End If

        '==== Save price settings
        My.Settings.SavePrices = SavePriceChangesBarCheckItem.Checked
        ' Prices are written only while the check item is ticked; otherwise the stored prices from
        ' the last save stay as they were.
        If SavePriceChangesBarCheckItem.Checked = True Then
            ' Val reads an empty or non-numeric price box as 0, as the cost calculation does.
            My.Settings.EUPrice = CInt(Val(EUPriceTextBox.Text))
            My.Settings.OPrice = CInt(Val(OPriceTextBox.Text))
            My.Settings.MPPrice = CInt(Val(MPPriceTextBox.Text))
            My.Settings.CPrice = CInt(Val(CPriceTextBox.Text))
            My.Settings.RPrice = CInt(Val(RPriceTextBox.Text))
            My.Settings.IPrice = CInt(Val(IPriceTextBox.Text))
            My.Settings.LOPrice = CInt(Val(LOPriceTextBox.Text))
            My.Settings.HWPrice = CInt(Val(HWPriceTextBox.Text))
            My.Settings.CHPrice = CInt(Val(CHPriceTextBox.Text))
        End If

        '==== Ignore Charters
        My.Settings.IgnoreCharters = IgnoreChartersBarCheckItem.Checked

        '==== Save All Settings
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The order matters: skins are registered before any skin is applied, the lookup data is
    ''' filled before a file named on the command line is opened, and the saved settings are copied
    ''' into the controls before the caption and charter fields are refreshed.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Region "Load Skins"
        Dim BonusSkinsDLL As String = Application.StartupPath & "\DevExpress.BonusSkins.v9.3.dll"
        Dim OfficeSkinsDLL As String = Application.StartupPath & "\DevExpress.OfficeSkins.v9.3.dll"

        ' Each optional skin assembly is loaded from the program's own folder only if it exists
        ' there; a missing file is skipped without a message.
        If IO.File.Exists(BonusSkinsDLL) Then
            Dim bonusAssembly As Assembly = Assembly.LoadFile(BonusSkinsDLL)
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(bonusAssembly)
        End If

        If IO.File.Exists(OfficeSkinsDLL) Then
            Dim officeAssembly As Assembly = Assembly.LoadFile(OfficeSkinsDLL)
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(officeAssembly)
        End If

        ' The extra skin assemblies are registered before InitSkins and SetSkinStyle run, so a
        ' saved skin name from one of them can be applied.
        InitSkins()
        Dim skinName As String = My.Settings.SkinName
        ChangeSkinBarSubItem.Caption = "Change Skin... (" & skinName & ")"
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skinName)
#End Region

#Region "Start up functions"
        PopulateFittings()
        PopulateTowerFuelReqs()
        PopulateFittingCatagories()
        CheckForPassedFile()
        ' The Excel export item is enabled only when CheckForExcel finds a usable Excel
        ' registration; otherwise its caption explains why it is disabled.
        If CheckForExcel() Then
            ExportAsExcelBarButtonItem.Enabled = True
            ExportAsExcelBarButtonItem.Caption = "Excel Document"
        Else
            ExportAsExcelBarButtonItem.Enabled = False
            ExportAsExcelBarButtonItem.Caption = "Excel Document (Excel not installed or too old)"
        End If
        ' These lines mirror the write-back in Main_FormClosing, so each price box shows the last
        ' saved value, which is 0 until prices are first saved.
        SavePriceChangesBarCheckItem.Checked = My.Settings.SavePrices
        EUPriceTextBox.Text = My.Settings.EUPrice.ToString
        OPriceTextBox.Text = My.Settings.OPrice.ToString
        MPPriceTextBox.Text = My.Settings.MPPrice.ToString
        CPriceTextBox.Text = My.Settings.CPrice.ToString
        RPriceTextBox.Text = My.Settings.RPrice.ToString
        IPriceTextBox.Text = My.Settings.IPrice.ToString
        LOPriceTextBox.Text = My.Settings.LOPrice.ToString
        HWPriceTextBox.Text = My.Settings.HWPrice.ToString
        CHPriceTextBox.Text = My.Settings.CHPrice.ToString
        IgnoreChartersBarCheckItem.Checked = My.Settings.IgnoreCharters

        ' EnableCharterFields runs after the Ignore Charters item has been restored, so the
        ' charter box and label match the saved option.
        UpdateCaption()
        EnableCharterFields()
#End Region

#Region "Run time related functions"
        ' The run count is saved straight away so the increment is kept even if the closing
        ' handler's save never runs.
        My.Settings.TotalRuns += 1
        My.Settings.Save()
        ' A count above 24 means the 25th run or later. The message repeats on every later run
        ' until the dialog returns True, because that result is negated into
        ' DisplayRuntimeMessage.
        If My.Settings.TotalRuns > 24 Then
            If My.Settings.DisplayRuntimeMessage = True Then
                My.Settings.DisplayRuntimeMessage = Not GeneralFunctions.DisplayMsgBoxForm( _
                    "This is the 25th time you've run My POS!  " & _
                    "If this program saves you time and helps you manage your POS's please consider sending the author a isk donation in game. " & _
                    vbCrLf & vbCrLf & "Sample Pilot - XMPL - Example Alliance" & _
                    vbCrLf & vbCrLf & "Thanks!", "Thanks for loving me")
            End If
        End If

        ' This uses the same pattern as the run-count message: a True result from the dialog
        ' clears the flag, so the welcome text stops appearing on later starts.
        If My.Settings.DisplayFirstTimeStartMessage = True Then
            My.Settings.DisplayFirstTimeStartMessage = Not GeneralFunctions.DisplayMsgBoxForm( _
                "My POS is a simple to use program for configuring towers, calculating fuel requirements and supplies, " & _
                "and sharing this information with others.  To get started you can either click on the Add menu and then " & _
                "Add Tower or if you want to be able to download fuel supply information from your towers in the future go " & _
                "to the Options menu and then to Load POS Data from EVE Servers." & vbCrLf & vbCrLf & _
                "There are also many tips on using the program as you go.  To see what a button does place your cursor " & _
                "over it for a few seconds for a description.  To disable dialog such as this from reappearing click the " & _
                """Don't show me this again"" checkbox and then close.", "Welcome to My POS!")
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Keeps a minimum size of 750 by 510 by snapping the form back whenever a resize goes below
    ''' either limit.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width < 750 Then Me.Width = 750
        If Me.Height < 510 Then Me.Height = 510
    End Sub
#End Region

#Region "Check for registry of excel file and version installed"
    ''' <summary>
    ''' Reports whether Excel export can be offered. It reads the default value of the
    ''' Excel.Application\CurVer key, where an empty value name selects the default value. It
    ''' returns False when the key is absent, when the version string matches the rejected endings,
    ''' or when any exception occurs.
    ''' </summary>
    Private Function CheckForExcel() As Boolean
        Dim regKey As RegistryKey = Nothing
        Dim strKey As String = String.Empty
        Dim excelVersion As String = String.Empty
        Dim noSupport As String = "[8-9]$|[1]0$"

        Try
            ' The key is opened read-only because the value is only read.
            regKey = Registry.ClassesRoot.OpenSubKey("Excel.Application\CurVer", False)

            If regKey Is Nothing Then
                Return False
            End If

            excelVersion = CStr(regKey.GetValue(strKey))

            ' The pattern rejects values that end in 8, 9 or 10. For example,
            ' "Excel.Application.9" and "Excel.Application.10" return False, while
            ' "Excel.Application.12" returns True.
            If System.Text.RegularExpressions.Regex.IsMatch(excelVersion, noSupport) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        Finally
            ' The Finally block closes the key on every path, including the early returns above.
            If Not regKey Is Nothing Then
                regKey.Close()
            End If
        End Try
    End Function
#End Region

#Region "Add All Tower Types"
    ''' <summary>
    ''' Creates one tower tab. TowerCount is incremented before the default name is built, so with
    ''' two towers already added an unnamed tower becomes "Tower 3". Unsupplied arguments default to
    ''' no location, "None" sovereignty, no structures and a tower ID of "0".
    ''' </summary>
    Private Sub AddTowers(ByVal TowerType As String, Optional ByVal myLocation As String = "", Optional ByVal SOV As String = "None", Optional ByVal myStructures As String = "", _
                          Optional ByVal myStructureStatus As String = "", Optional ByVal myTowerID As String = "0", Optional ByVal TowerName As String = "")

        TowerCount += 1

        'Set the POSListXtraTabControl.Enabled to True
        POSListXtraTabControl.Enabled = True

        'If the Start Up tab is present then remove it
        If POSListXtraTabControl.TabPages.Count > 0 Then
            ' The start-up placeholder tab is recognised by a caption whose first five characters
            ' are "Click", and it is removed before the first real tower is added.
            If Mid(POSListXtraTabControl.TabPages.Item(0).Text, 1, 5) = "Click" Then POSListXtraTabControl.TabPages.RemoveAt(0)
        End If

        'tmpTabPage object with name TowerName and create name from tower number created
        Dim tmpTabPage As New XtraPOSTabPage
        With tmpTabPage
            If TowerName = "" Then TowerName = "Tower " & TowerCount
            .Text = TowerName
            ' The tower stats are set up and the page is painted once before it is added to the
            ' tab control.
            .SetupTowerStats(TowerType, myLocation, SOV, myStructures, myStructureStatus, myTowerID)
            .POSTabPage_Paint(Me, New System.EventArgs)

            'Add the new xtraPOSTab global tab control
            POSListXtraTabControl.TabPages.Add(tmpTabPage)
        End With

        'Setup buttons funcitons
        SetupButtons()

        'select new tab
        Try
            ' The tab control is given focus before the new page is selected, and any exception
            ' from selecting is ignored so the tower is still added.
            If POSListXtraTabControl.Focused = True Then
                POSListXtraTabControl.SelectedTabPage = tmpTabPage
            Else
                POSListXtraTabControl.Focus()
                POSListXtraTabControl.SelectedTabPage = tmpTabPage
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Check to see if program run with a file (double click on .pos file)"
    ''' <summary>
    ''' Only the first command-line argument is checked. An existing .pos file is opened, while a
    ''' .pft fitting file only gets a hint, because a fitting needs a tower to load into.
    ''' </summary>
    Private Sub CheckForPassedFile()
        If My.Application.CommandLineArgs.Count > 0 Then
            If My.Computer.FileSystem.FileExists(My.Application.CommandLineArgs.Item(0)) = True Then
                If My.Computer.FileSystem.GetFileInfo(My.Application.CommandLineArgs.Item(0)).Extension = ".pos" Then
                    OpenFile(My.Application.CommandLineArgs.Item(0))
                Else
                    If My.Computer.FileSystem.GetFileInfo(My.Application.CommandLineArgs.Item(0)).Extension = ".pft" Then
                        DisplayDialogBoxForm("Please add a tower and then use the ""Load Fitting to Current Tower"" option to add a fitting.", "Select Tower First", False, 225, False)
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "Open File"
    ''' <summary>
    ''' Rebuilds the tower tabs from a .pos XML file. It reads every element into TowerData, closes
    ''' the reader, then adds a tab for each entry that has a Type. FileModified is set from
    ''' NotifyChange at the end, so opening a file normally leaves it unmodified.
    ''' </summary>
    Friend Sub OpenFile(ByVal myFile As String, Optional ByVal NotifyChange As Boolean = False)
        'Create a temp tower array and a XMLReader for reading directly from file
        Dim TowerData(0) As TowerDataForFileLoad
        Dim xmlr As New XmlTextReader(myFile)
        ' With no resolver, DTDs and external entities referenced by the file are not fetched.
        xmlr.XmlResolver = Nothing

        'Clean up, incase already have a file open
        ClearFuelCalcs()
        ClearFuelSupplyCalcs()
        ClearTextBoxBackgrounds()

        'Loop through XML file one node at a time
        Dim a As Integer
        Dim TowerIndex As Integer, StructureIndex As Integer, StructureStatusIndex As Integer
        Try
            ' ReadElementString leaves the reader on the node after the element it read, so the
            ' later If tests in the same pass examine that next node. The order of these tests
            ' therefore affects which sibling elements are picked up before the next Read.
            While (xmlr.Read())
                Select Case xmlr.NodeType
                    Case XmlNodeType.Element
                        'New Tower Node
                        If xmlr.Name = "Tower" Then
                            ' Each Tower element starts a new array slot and resets both structure
                            ' counters, so ItemID and ItemStatus values attach to the most recent
                            ' tower.
                            TowerIndex += 1
                            ReDim Preserve TowerData(TowerIndex)
                            StructureIndex = 0
                            StructureStatusIndex = 0
                        End If
                        'TowerID
                        If xmlr.Name = "TowerID" Then TowerData(TowerIndex).TowerID = xmlr.ReadElementString()
                        'TowerName
                        If xmlr.Name = "TowerName" Then TowerData(TowerIndex).TowerName = xmlr.ReadElementString()
                        'Tower Type Node
                        If xmlr.Name = "Type" Then TowerData(TowerIndex).Type = xmlr.ReadElementString()
                        '==== Tower Location Node
                        If xmlr.Name = "Location" Then TowerData(TowerIndex).Location = xmlr.ReadElementString()
                        '==== Tower Sovereignty Node
                        If xmlr.Name = "Sovereignty" Then TowerData(TowerIndex).Sovereignty = xmlr.ReadElementString()
                        '==== Tower Strucutures Node
                        If xmlr.Name = "ItemID" Then
                            ' Both arrays are grown together so they keep the same length. Each
                            ' structure starts as "Online" until an ItemStatus element overwrites
                            ' it in order. For example, three ItemIDs followed by two ItemStatus
                            ' values leave the third structure "Online".
                            ReDim Preserve TowerData(TowerIndex).Structures(StructureIndex), TowerData(TowerIndex).StructureStatus(StructureIndex)
                            TowerData(TowerIndex).Structures(StructureIndex) = CInt(xmlr.ReadElementString())
                            TowerData(TowerIndex).StructureStatus(StructureIndex) = "Online"
                            StructureIndex += 1
                        End If
                        '==== Tower Structure Status Node
                        If xmlr.Name = "ItemStatus" Then
                            TowerData(TowerIndex).StructureStatus(StructureStatusIndex) = xmlr.ReadElementString()
                            StructureStatusIndex += 1
                        End If
                End Select
            End While
        Catch ex As Exception
            ' After this message, execution continues past the Try block, so towers read before
            ' the error are still added.
            DisplayDialogBoxForm("There was a error reading the file you selected.  Either the file is currupt or the file was not made with this verison of My POS.  Plese double check the input file and try agian.", "File Corrupt", False, 225, False)
        Finally
            'Close XML file
            xmlr.Close()
        End Try

        'Add new towers based on info read in above
        For a = 0 To UBound(TowerData) Step 1
            ' Only entries with a tower type become tabs, which also skips the unused slot 0.
            If TowerData(a).Type <> "" Then
                Dim TempTowerStructure As New StringBuilder
                Dim TempTowerStatus As New StringBuilder
                ' The ID and status arrays are joined into comma lists, and the trailing comma is
                ' removed. For example, IDs 101 and 202 with statuses Online and Offline become
                ' "101,202" and "Online,Offline". A tower with no ItemID has no Structures array,
                ' so the exception is swallowed and empty strings are passed to AddTowers.
                Try
                    'Combine Strucutre status array to string with comma and clear out last comma
                    For StructureIndex = 0 To UBound(TowerData(a).Structures)
                        TempTowerStructure.Append(TowerData(a).Structures(StructureIndex).ToString & ",")
                    Next
                    TempTowerStructure.Remove(TempTowerStructure.Length - 1, 1)
                    'Combine Status array to string with comma and clear out last comma
                    For StructureStatusIndex = 0 To UBound(TowerData(a).StructureStatus)
                        TempTowerStatus.Append(TowerData(a).StructureStatus(StructureStatusIndex).ToString & ",")
                    Next
                    TempTowerStatus.Remove(TempTowerStatus.Length - 1, 1)
                Catch ex As Exception
                End Try
                AddTowers(TowerData(a).Type, TowerData(a).Location, TowerData(a).Sovereignty, TempTowerStructure.ToString, TempTowerStatus.ToString, TowerData(a).TowerID, TowerData(a).TowerName)
            End If
        Next

        ' The first tab is selected once every tower from the file has been added.
        POSListXtraTabControl.SelectedTabPageIndex = 0

        ' FileModified is assigned after AddTowers, overriding the True that SetupButtons sets for
        ' each tower added.
        CurrentFile = myFile
        FileModified = NotifyChange
        UpdateCaption()
    End Sub
#End Region

#Region "Clear Fuel Calcs"
    ''' <summary>
    ''' Clears results that depend on the calculation inputs: each required-fuel label returns to
    ''' "0", the buttons that act on those results are disabled, and the m3 bar is emptied. The
    ''' interval handlers call this so no stale totals stay on screen.
    ''' </summary>
    Private Sub ClearFuelCalcs()
        EnrichedUraniumLabel.Text = "0"
        OxygenLabel.Text = "0"
        MechanicalPartsLabel.Text = "0"
        CoolantLabel.Text = "0"
        RoboticsLabel.Text = "0"
        IsotopesLabel.Text = "0"
        LiquidOzoneLabel.Text = "0"
        HeavyWaterLabel.Text = "0"
        ChartersLabel.Text = "0"

        CurrentTowerStatusLabelControl.Text = "Current Tower Status Not Updated - Click Download to Update"
        CopyFuelReqResultsButton.Enabled = False
        CompareEvemailToReqsButton.Enabled = False
        CalculatePricesFromRequirementsButton.Enabled = False
        FuelCostsLabel.Text = ""
        ClearTowerM3ProgressBar()
    End Sub
#End Region

#Region "Clears m3 used part of Progress bar"
    ''' <summary>
    ''' SpaceTaken is reset together with the bar, so no earlier volume is left in the form-level
    ''' value.
    ''' </summary>
    Private Sub ClearTowerM3ProgressBar()
        TowerM3ForFuelReqsProgressBarControl.EditValue = 0
        TowerM3ForFuelReqsProgressBarControl.ToolTip = ""
        SpaceTaken = 0
    End Sub
#End Region

#Region "Clear Fuel Supply Calcs"
    Private Sub ClearFuelSupplyCalcs()
        EnrichedUraniumTextBox.Clear()
        OxygenTextBox.Clear()
        MechanicalPartsTextBox.Clear()
        CoolantTextBox.Clear()
        RoboticsTextBox.Clear()
        IsotopesTextBox.Clear()
        LiquidOzoneTextBox.Clear()
        HeavyWaterTextBox.Clear()
        ChartersTextBox.Clear()
    End Sub
#End Region

#Region "Set Fuel Supply Background Color to white"
    ''' <summary>
    ''' Besides whitening the supply boxes, this disables the excess-fuel copy button and empties
    ''' myFuelLeftForCopy, so an earlier result cannot be copied after inputs change.
    ''' </summary>
    Private Sub ClearTextBoxBackgrounds()
        EnrichedUraniumTextBox.BackColor = White
        OxygenTextBox.BackColor = White
        MechanicalPartsTextBox.BackColor = White
        CoolantTextBox.BackColor = White
        RoboticsTextBox.BackColor = White
        IsotopesTextBox.BackColor = White
        LiquidOzoneTextBox.BackColor = White
        HeavyWaterTextBox.BackColor = White
        ChartersTextBox.BackColor = White

        'Excess Fuel Supply
        CopyFuelSupplyLeftButton.Enabled = False
        myFuelLeftForCopy = ""
        FuelLeftLabel.Text = "(Not Calculated Yet)"
    End Sub
#End Region

#Region "Clear Out Towers"
    ''' <summary>
    ''' Resets the form after towers are cleared: it refreshes the buttons and caption, clears fuel
    ''' and supply results, zeroes CPU and PG, empties the m3 bar, and finally calls
    ''' CalculatePGandCPU with Nothing.
    ''' </summary>
    Private Sub ClearOutTowerCalcs()
        'Various always run functions
        SetupButtons()
        UpdateCaption()
        ClearFuelCalcs()
        ClearFuelSupplyCalcs()
        ClearTextBoxBackgrounds()

        CPULabel.Text = "0"
        PGLabel.Text = "0"

        'Tower Size
        TowerM3ForFuelReqsProgressBarControl.EditValue = 0
        TowerM3ForFuelReqsProgressBarControl.ToolTip = ""
        SpaceTaken = 0

        CalculatePGandCPU(Nothing)
    End Sub
#End Region

#Region "Turn Buttons On and Off based on situation"
    ''' <summary>
    ''' Sets menu and button states from the number of tower tabs. No tabs disables nearly
    ''' everything and resets TowerCount, so the next default name is "Tower 1". One tab enables
    ''' single-tower actions but not the Clear All, Save All and Calculate All actions. Two or more
    ''' tabs enable all of them.
    ''' </summary>
    Private Sub SetupButtons()
        If POSListXtraTabControl.TabPages.Count = 0 Then
            ' With no towers left, FileModified is True only when a named file is current.
            ' Clearing a saved file's towers counts as a change, while an empty untitled document
            ' does not.
            TowerCount = 0
            ClearTowersMainMenuBarButtonItem.Enabled = False
            ClearTowerBarButtonItem.Enabled = False
            ClearAllTowersBarButtonItem.Enabled = False
            SaveTowersMainMenuBarButtonItem.Enabled = False
            SaveAllTowersBarButtonItem.Enabled = False
            SaveSingleTowerBarButtonItem.Enabled = False
            SaveTowerFittingBarButtonItem.Enabled = False

            'Request button
            SaveTowerFittingBarButtonItem.Enabled = False
            CalculateAllFuelRequirementsButton.Enabled = False
            CalculateDisplayedFuelRequirementsButton.Enabled = False

            'Supply button
            LoadandAddtoExistingBarButtonItem.Enabled = False
            LoadFittingtoCurrentTowerBarButtonItem.Enabled = False
            CalculateDisplayedFuelSupplyButton.Enabled = False

            'Other Buttons
            CalculatePricesFromRequirementsButton.Enabled = False
            CopyFuelReqResultsButton.Enabled = False
            CompareEvemailToReqsButton.Enabled = False
            CompareEvemailForSupplyButton.Enabled = False

            'Disable the POSListXtraTabControl
            POSListXtraTabControl.Enabled = False

            'Change File Modified Variable on Main Form
            FileModified = (CurrentFile <> "Untitled") And (CurrentFile <> "")
        ElseIf POSListXtraTabControl.TabPages.Count = 1 Then
            ' Any state with at least one tab marks the document as modified; OpenFile overrides
            ' this after loading.
            FileModified = True
            ClearTowersMainMenuBarButtonItem.Enabled = True
            ClearTowerBarButtonItem.Enabled = True
            ClearAllTowersBarButtonItem.Enabled = False
            SaveTowersMainMenuBarButtonItem.Enabled = True
            SaveSingleTowerBarButtonItem.Enabled = True
            SaveTowerFittingBarButtonItem.Enabled = True
            SaveAllTowersBarButtonItem.Enabled = False

            'Supply button
            LoadandAddtoExistingBarButtonItem.Enabled = True
            LoadFittingtoCurrentTowerBarButtonItem.Enabled = True

            'Request button
            CalculateDisplayedFuelRequirementsButton.Enabled = True
            CalculateAllFuelRequirementsButton.Enabled = False

            'Supply button
            CalculateDisplayedFuelSupplyButton.Enabled = True
            CompareEvemailForSupplyButton.Enabled = True

            'Enable the POSListXtraTabControl
            POSListXtraTabControl.Enabled = True
        Else
            FileModified = True
            ClearTowersMainMenuBarButtonItem.Enabled = True
            ClearTowerBarButtonItem.Enabled = True
            ClearAllTowersBarButtonItem.Enabled = True
            SaveTowersMainMenuBarButtonItem.Enabled = True
            SaveSingleTowerBarButtonItem.Enabled = True
            SaveTowerFittingBarButtonItem.Enabled = True
            SaveAllTowersBarButtonItem.Enabled = True

            'Supply button
            LoadandAddtoExistingBarButtonItem.Enabled = True
            LoadFittingtoCurrentTowerBarButtonItem.Enabled = True

            'Request button
            CalculateDisplayedFuelRequirementsButton.Enabled = True
            CalculateAllFuelRequirementsButton.Enabled = True

            'Supply button
            CalculateDisplayedFuelSupplyButton.Enabled = True
            CompareEvemailForSupplyButton.Enabled = True

            'Enable the POSListXtraTabControl
            POSListXtraTabControl.Enabled = True
        End If
        ' The Fill button always follows the Calculate Displayed button, so both are enabled in
        ' exactly the same states.
        FillFuelReqsSimpleButton.Enabled = CalculateDisplayedFuelRequirementsButton.Enabled
    End Sub
#End Region

#Region "Ensure Days/Hours input with bounds"
    ''' <summary>
    ''' Keeps the interval between 1 and 365 by writing back the nearest bound, then clears the fuel
    ''' results because they were calculated for the old interval.
    ''' </summary>
    Private Sub TimeIntervalNumericUpDown_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimeIntervalNumericUpDown.EditValueChanged
        If TimeIntervalNumericUpDown.Value < 1 Then TimeIntervalNumericUpDown.Value = 1
        If TimeIntervalNumericUpDown.Value > 365 Then TimeIntervalNumericUpDown.Value = 365
        ClearFuelCalcs()
    End Sub
#End Region

#Region "Clear fuel calcs if Hour/Day changed"
    ''' <summary>
    ''' Switching between hours and days invalidates the totals shown, so they are cleared.
    ''' </summary>
    Private Sub IntervalComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntervalComboBox.SelectedIndexChanged
        ClearFuelCalcs()
    End Sub
#End Region

#Region "Ignore Charters"
    Private Sub EnableCharterFields()
        ChartersTextBox.Enabled = Not IgnoreChartersBarCheckItem.Checked
        ChartersLabel.Enabled = Not IgnoreChartersBarCheckItem.Checked
    End Sub
#End Region

#Region "Enable Download button only when parameters needed are set"
    ''' <summary>
    ''' Download is enabled only when the tower ID text is numeric and above 0 and all three saved
    ''' API settings are non-empty. Val reads text such as "abc" as 0, which keeps the button
    ''' disabled.
    ''' </summary>
    Private Sub EnableDownloadButton()
        If Val(TowerIDHolderTextBox.Text) > 0 And _
           (My.Settings.MasterAPIKey <> "") And _
           (My.Settings.MasterUserID <> "") And _
           (My.Settings.MasterCharacterID <> "") Then
            DownloadFuelSimpleButton.Enabled = True
        Else
            DownloadFuelSimpleButton.Enabled = False
        End If
    End Sub
#End Region

#Region "Space used by 1 hour of fuel"
    Private Function SpaceNeededInm3PerHour(ByVal fuel() As Long) As Double
        'calculates the total volume of fuel used per hour based on volume given in eve online
        'http://wiki.eveonline.com/en/wiki/Control_Tower#Fuel
        Dim VolumePerFuel(8) As Double 'Indexes match fuel arrays in application
        Dim TotalVolume As Double 'Holds total volume of cargo bay in m3 used by 1 hour of fuel
        Dim FuelVolume(8) As Double 'Holds volume of cargo bay used by each fuel type

        VolumePerFuel(0) = 1 'Enriched Uranium
        VolumePerFuel(1) = 1 'Oxygen
        VolumePerFuel(2) = 1 'Mechanical Parts
        VolumePerFuel(3) = 2 'Coolant
        VolumePerFuel(4) = 2 'Robotics
        VolumePerFuel(5) = 0.15 'Isotopes
        VolumePerFuel(6) = 0.4 'Liquid Ozone
        VolumePerFuel(7) = 0.4 'Heavy Water
        VolumePerFuel(8) = 0.1 'Charters

        Dim i As Integer
        ' Ignoring charters stops the loop at index 7, so charters add no volume. For example,
        ' fuel {10,10,0,0,0,100,0,0,5} gives 10+10+15+0.5 = 35.5 m3 with charters and 35 m3
        ' without them.
        If IgnoreChartersBarCheckItem.Checked = True Then
            For i = 0 To 7
                FuelVolume(i) = fuel(i) * VolumePerFuel(i)
                TotalVolume = TotalVolume + FuelVolume(i)
            Next
        Else
            For i = 0 To 8
                FuelVolume(i) = fuel(i) * VolumePerFuel(i)
                TotalVolume = TotalVolume + FuelVolume(i)
            Next
        End If
        Return TotalVolume
    End Function
#End Region

#Region "Update progress barcontrol"
    ''' <summary>
    ''' Sizes the bar from the tower type text: a type containing "Small" gets 27500, "Medium" gets
    ''' 55000, and anything else, including empty text, gets 110000. SpaceTaken keeps the unclamped
    ''' volume, while the bar shows at most its maximum.
    ''' </summary>
    Private Sub UpdateTowerM3ProgressBar(ByVal myFuel() As Long)
        'Set max value of progress bar based on size, set size as tooltip and save the size to a global variable
        If InStr(POSTypeHolderTextBox.Text, "Small") > 0 Then
            TowerM3ForFuelReqsProgressBarControl.Properties.Maximum = 27500
        ElseIf InStr(POSTypeHolderTextBox.Text, "Medium") > 0 Then
            TowerM3ForFuelReqsProgressBarControl.Properties.Maximum = 55000
        Else
            TowerM3ForFuelReqsProgressBarControl.Properties.Maximum = 110000
        End If

        'Space needed by tower size for 1 hour
        Dim SpaceTakenOne As Double = SpaceNeededInm3PerHour(myFuel)

        'Set SpaceTaken variableto calculated amount
        SpaceTaken = SpaceTakenOne

        'Check to see if current fuel takes up more space than cargo bay
        If SpaceTakenOne > TowerM3ForFuelReqsProgressBarControl.Properties.Maximum Then
            'Warn user that current fuel takes up more space than cargo bay
            TowerM3ForFuelReqsProgressBarControl.ToolTip = _
            FormatNumber(SpaceTakenOne, 1) & " m3 of " & _
            FormatNumber(TowerM3ForFuelReqsProgressBarControl.Properties.Maximum, 1) & " m3 used."
            ' The bar is pinned at its maximum because its value cannot exceed it. For example,
            ' 30000 m3 in a Small tower shows a full red bar with a tooltip of "30,000.0 m3 of
            ' 27,500.0 m3 used" in the current number format.
            SpaceTakenOne = TowerM3ForFuelReqsProgressBarControl.Properties.Maximum

            'Set Forecolor of progress bar to red
            TowerM3ForFuelReqsProgressBarControl.ForeColor = Red
            TowerM3ForFuelReqsProgressBarControl.BackColor = Red
        Else
            TowerM3ForFuelReqsProgressBarControl.ToolTip = _
            FormatNumber(SpaceTakenOne, 1) & " m3 of " & _
            FormatNumber(TowerM3ForFuelReqsProgressBarControl.Properties.Maximum, 1) & " m3 used."

            'Set Forecolor of progress bar to default (black) and its back color to its default
            TowerM3ForFuelReqsProgressBarControl.ForeColor = Black
            ' The back colour is reset so a bar left red by an earlier over-capacity result
            ' returns to normal.
            TowerM3ForFuelReqsProgressBarControl.ResetBackColor()
        End If

        'Set progress bar value to position calculated above
        TowerM3ForFuelReqsProgressBarControl.EditValue = SpaceTakenOne
    End Sub
#End Region
End Class
