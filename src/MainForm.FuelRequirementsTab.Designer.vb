Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFuelRequirementsTab()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Me.FuelRequirementsTabControl.Size = New System.Drawing.Size(736, 161)
        Me.FuelRequirementsTabControl.TabIndex = 50
        Me.FuelRequirementsTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FuelRequirementsXtraTabPage, Me.FuelSupplyXtraTabPage, Me.FuelCostsXtraTabPage})
        '
        'FuelRequirementsXtraTabPage
        '
        Me.FuelRequirementsXtraTabPage.Controls.Add(Me.FuelReqsLayoutControl)
        Me.FuelRequirementsXtraTabPage.Name = "FuelRequirementsXtraTabPage"
        Me.FuelRequirementsXtraTabPage.Size = New System.Drawing.Size(729, 133)
        Me.FuelRequirementsXtraTabPage.Text = "Fuel Requirements"
        '
        'FuelReqsLayoutControl
        '
        Me.FuelReqsLayoutControl.AllowCustomizationMenu = False
        Me.FuelReqsLayoutControl.Controls.Add(Me.LabelControl2)
        Me.FuelReqsLayoutControl.Controls.Add(Me.LabelControl1)
        Me.FuelReqsLayoutControl.Controls.Add(Me.IntervalComboBox)
        Me.FuelReqsLayoutControl.Controls.Add(Me.LiquidOzoneLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.TowerM3ForFuelReqsProgressBarControl)
        Me.FuelReqsLayoutControl.Controls.Add(Me.CopyFuelReqResultsButton)
        Me.FuelReqsLayoutControl.Controls.Add(Me.CalculateDisplayedFuelRequirementsButton)
        Me.FuelReqsLayoutControl.Controls.Add(Me.CompareEvemailToReqsButton)
        Me.FuelReqsLayoutControl.Controls.Add(Me.CalculateAllFuelRequirementsButton)
        Me.FuelReqsLayoutControl.Controls.Add(Me.FillFuelReqsSimpleButton)
        Me.FuelReqsLayoutControl.Controls.Add(Me.TimeIntervalNumericUpDown)
        Me.FuelReqsLayoutControl.Controls.Add(Me.HeavyWaterLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.ChartersLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.IsotopesLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.RoboticsLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.CoolantLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.EnrichedUraniumLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.OxygenLabel)
        Me.FuelReqsLayoutControl.Controls.Add(Me.MechanicalPartsLabel)
        Me.FuelReqsLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FuelReqsLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.FuelReqsLayoutControl.Name = "FuelReqsLayoutControl"
        Me.FuelReqsLayoutControl.Root = Me.FuelRequirementsLayoutControlGroup
        Me.FuelReqsLayoutControl.Size = New System.Drawing.Size(729, 133)
        Me.FuelReqsLayoutControl.TabIndex = 42
        Me.FuelReqsLayoutControl.Text = "LayoutControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(511, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl2.StyleController = Me.FuelReqsLayoutControl
        Me.LabelControl2.TabIndex = 55
        Me.LabelControl2.Text = "Amount:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(609, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.StyleController = Me.FuelReqsLayoutControl
        Me.LabelControl1.TabIndex = 54
        Me.LabelControl1.Text = "Interval:"
        '
        'IntervalComboBox
        '
        Me.IntervalComboBox.EditValue = "Hours"
        Me.IntervalComboBox.Location = New System.Drawing.Point(654, 11)
        Me.IntervalComboBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.IntervalComboBox.Name = "IntervalComboBox"
        Me.IntervalComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.IntervalComboBox.Properties.Items.AddRange(New Object() {"Hours", "Days", "Weeks", "Months"})
        Me.IntervalComboBox.Size = New System.Drawing.Size(66, 20)
        Me.IntervalComboBox.StyleController = Me.FuelReqsLayoutControl
        Me.IntervalComboBox.TabIndex = 53
        '
        'LiquidOzoneLabel
        '
        Me.LiquidOzoneLabel.Location = New System.Drawing.Point(434, 70)
        Me.LiquidOzoneLabel.Name = "LiquidOzoneLabel"
        Me.LiquidOzoneLabel.Size = New System.Drawing.Size(73, 27)
        Me.LiquidOzoneLabel.StyleController = Me.FuelReqsLayoutControl
        Me.LiquidOzoneLabel.TabIndex = 52
        Me.LiquidOzoneLabel.Text = "0"
        '
        'TowerM3ForFuelReqsProgressBarControl
        '
        Me.TowerM3ForFuelReqsProgressBarControl.Location = New System.Drawing.Point(99, 101)
        Me.TowerM3ForFuelReqsProgressBarControl.Name = "TowerM3ForFuelReqsProgressBarControl"
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.DisplayFormat.FormatString = "{0:n2}%"
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.Maximum = 27500
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.NullText = "0%"
        Me.TowerM3ForFuelReqsProgressBarControl.Properties.ShowTitle = True
        Me.TowerM3ForFuelReqsProgressBarControl.Size = New System.Drawing.Size(622, 18)
        Me.TowerM3ForFuelReqsProgressBarControl.StyleController = Me.FuelReqsLayoutControl
        Me.TowerM3ForFuelReqsProgressBarControl.TabIndex = 56
        '
        'CopyFuelReqResultsButton
        '
        Me.CopyFuelReqResultsButton.Enabled = False
        Me.CopyFuelReqResultsButton.Location = New System.Drawing.Point(651, 70)
        Me.CopyFuelReqResultsButton.Name = "CopyFuelReqResultsButton"
        Me.CopyFuelReqResultsButton.Size = New System.Drawing.Size(70, 26)
        Me.CopyFuelReqResultsButton.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem5.Text = "Copy"
        ToolTipItem11.Appearance.Image = My.Resources.Resources.CopyHS
        ToolTipItem11.Appearance.Options.UseImage = True
        ToolTipItem11.Image = My.Resources.Resources.CopyHS
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Copies the fuel required information from this calculation to the clipboard."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Use CTRL+V in game to paste this information"
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        SuperToolTip1.Items.Add(ToolTipItem11)
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        Me.CopyFuelReqResultsButton.SuperTip = SuperToolTip1
        Me.CopyFuelReqResultsButton.TabIndex = 38
        Me.CopyFuelReqResultsButton.Text = "Copy"
        '
        'CalculateDisplayedFuelRequirementsButton
        '
        Me.CalculateDisplayedFuelRequirementsButton.Enabled = False
        Me.CalculateDisplayedFuelRequirementsButton.Location = New System.Drawing.Point(511, 39)
        Me.CalculateDisplayedFuelRequirementsButton.Name = "CalculateDisplayedFuelRequirementsButton"
        Me.CalculateDisplayedFuelRequirementsButton.Size = New System.Drawing.Size(117, 26)
        Me.CalculateDisplayedFuelRequirementsButton.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem7.Text = "Calculate Displayed"
        ToolTipItem12.Appearance.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem12.Appearance.Options.UseImage = True
        ToolTipItem12.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Calculates the required fuel based on the amount of time you've selected for the " & _
            "tower currently displayed."
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        SuperToolTip2.Items.Add(ToolTipItem12)
        Me.CalculateDisplayedFuelRequirementsButton.SuperTip = SuperToolTip2
        Me.CalculateDisplayedFuelRequirementsButton.TabIndex = 35
        Me.CalculateDisplayedFuelRequirementsButton.Text = "Calculate Displayed"
        '
        'CompareEvemailToReqsButton
        '
        Me.CompareEvemailToReqsButton.Enabled = False
        Me.CompareEvemailToReqsButton.Location = New System.Drawing.Point(511, 70)
        Me.CompareEvemailToReqsButton.Name = "CompareEvemailToReqsButton"
        Me.CompareEvemailToReqsButton.Size = New System.Drawing.Size(136, 26)
        Me.CompareEvemailToReqsButton.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem8.Text = "Compare Evemail"
        ToolTipItem10.Appearance.Image = My.Resources.Resources.ExpirationHS
        ToolTipItem10.Appearance.Options.UseImage = True
        ToolTipItem10.Image = My.Resources.Resources.ExpirationHS
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Looks in the clipboard for a low fuel evemail which will then compare the fuel in" & _
            " the tower to the time you selected to let you know how much more fuel is needed." & _
            ""
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Make sure to copy the low fuel evemail to the clipboard."
        SuperToolTip3.Items.Add(ToolTipTitleItem8)
        SuperToolTip3.Items.Add(ToolTipItem10)
        SuperToolTip3.Items.Add(ToolTipTitleItem9)
        Me.CompareEvemailToReqsButton.SuperTip = SuperToolTip3
        Me.CompareEvemailToReqsButton.TabIndex = 37
        Me.CompareEvemailToReqsButton.Text = "Compare Evemail"
        '
        'CalculateAllFuelRequirementsButton
        '
        Me.CalculateAllFuelRequirementsButton.Enabled = False
        Me.CalculateAllFuelRequirementsButton.Location = New System.Drawing.Point(632, 39)
        Me.CalculateAllFuelRequirementsButton.Name = "CalculateAllFuelRequirementsButton"
        Me.CalculateAllFuelRequirementsButton.Size = New System.Drawing.Size(42, 26)
        Me.CalculateAllFuelRequirementsButton.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem10.Text = "Calculate All"
        ToolTipItem9.Appearance.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem9.Appearance.Options.UseImage = True
        ToolTipItem9.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Calculates the required fuel based on the amount of time you've selected for all " & _
            "the towers currently fit."
        SuperToolTip4.Items.Add(ToolTipTitleItem10)
        SuperToolTip4.Items.Add(ToolTipItem9)
        Me.CalculateAllFuelRequirementsButton.SuperTip = SuperToolTip4
        Me.CalculateAllFuelRequirementsButton.TabIndex = 36
        Me.CalculateAllFuelRequirementsButton.Text = "All"
        '
        'FillFuelReqsSimpleButton
        '
        Me.FillFuelReqsSimpleButton.Enabled = False
        Me.FillFuelReqsSimpleButton.Location = New System.Drawing.Point(678, 39)
        Me.FillFuelReqsSimpleButton.Name = "FillFuelReqsSimpleButton"
        Me.FillFuelReqsSimpleButton.Size = New System.Drawing.Size(43, 26)
        Me.FillFuelReqsSimpleButton.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem11.Text = "Fill Tower"
        ToolTipItem8.Appearance.Image = My.Resources.Resources.FillUpHS
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.Image = My.Resources.Resources.FillUpHS
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "This option will give you the total amount of fuel required to fill the currently" & _
            " displayed tower.  The interval will also be changed to show the total days of f" & _
            "uel this equals out to (rounded down)."
        SuperToolTip5.Items.Add(ToolTipTitleItem11)
        SuperToolTip5.Items.Add(ToolTipItem8)
        Me.FillFuelReqsSimpleButton.SuperTip = SuperToolTip5
        Me.FillFuelReqsSimpleButton.TabIndex = 41
        Me.FillFuelReqsSimpleButton.Text = "Fill"
        '
        'TimeIntervalNumericUpDown
        '
        Me.TimeIntervalNumericUpDown.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TimeIntervalNumericUpDown.Location = New System.Drawing.Point(555, 11)
        Me.TimeIntervalNumericUpDown.Name = "TimeIntervalNumericUpDown"
        Me.TimeIntervalNumericUpDown.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeIntervalNumericUpDown.Properties.Mask.EditMask = "f0"
        Me.TimeIntervalNumericUpDown.Size = New System.Drawing.Size(49, 20)
        Me.TimeIntervalNumericUpDown.StyleController = Me.FuelReqsLayoutControl
        ToolTipTitleItem12.Text = "Amount"
        ToolTipItem7.Appearance.Image = My.Resources.Resources.Calendar_scheduleHS
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = My.Resources.Resources.Calendar_scheduleHS
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Used in conjunction with interval to set the amount of time to use for fuel calcu" & _
            "lations."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Valid range is 1 to 365"
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        SuperToolTip6.Items.Add(ToolTipItem7)
        SuperToolTip6.Items.Add(ToolTipTitleItem13)
        Me.TimeIntervalNumericUpDown.SuperTip = SuperToolTip6
        Me.TimeIntervalNumericUpDown.TabIndex = 40
        '
        'HeavyWaterLabel
        '
        Me.HeavyWaterLabel.Location = New System.Drawing.Point(434, 39)
        Me.HeavyWaterLabel.Name = "HeavyWaterLabel"
        Me.HeavyWaterLabel.Size = New System.Drawing.Size(73, 27)
        Me.HeavyWaterLabel.StyleController = Me.FuelReqsLayoutControl
        Me.HeavyWaterLabel.TabIndex = 51
        Me.HeavyWaterLabel.Text = "0"
        '
        'ChartersLabel
        '
        Me.ChartersLabel.Location = New System.Drawing.Point(434, 8)
        Me.ChartersLabel.Name = "ChartersLabel"
        Me.ChartersLabel.Size = New System.Drawing.Size(73, 27)
        Me.ChartersLabel.StyleController = Me.FuelReqsLayoutControl
        Me.ChartersLabel.TabIndex = 50
        Me.ChartersLabel.Text = "0"
        '
        'IsotopesLabel
        '
        Me.IsotopesLabel.Location = New System.Drawing.Point(267, 70)
        Me.IsotopesLabel.Name = "IsotopesLabel"
        Me.IsotopesLabel.Size = New System.Drawing.Size(72, 27)
        Me.IsotopesLabel.StyleController = Me.FuelReqsLayoutControl
        Me.IsotopesLabel.TabIndex = 49
        Me.IsotopesLabel.Text = "0"
        '
        'RoboticsLabel
        '
        Me.RoboticsLabel.Location = New System.Drawing.Point(267, 39)
        Me.RoboticsLabel.Name = "RoboticsLabel"
        Me.RoboticsLabel.Size = New System.Drawing.Size(72, 27)
        Me.RoboticsLabel.StyleController = Me.FuelReqsLayoutControl
        Me.RoboticsLabel.TabIndex = 48
        Me.RoboticsLabel.Text = "0"
        '
        'CoolantLabel
        '
        Me.CoolantLabel.Location = New System.Drawing.Point(267, 8)
        Me.CoolantLabel.Name = "CoolantLabel"
        Me.CoolantLabel.Size = New System.Drawing.Size(72, 27)
        Me.CoolantLabel.StyleController = Me.FuelReqsLayoutControl
        Me.CoolantLabel.TabIndex = 47
        Me.CoolantLabel.Text = "0"
        '
        'EnrichedUraniumLabel
        '
        Me.EnrichedUraniumLabel.Location = New System.Drawing.Point(99, 8)
        Me.EnrichedUraniumLabel.Name = "EnrichedUraniumLabel"
        Me.EnrichedUraniumLabel.Size = New System.Drawing.Size(73, 27)
        Me.EnrichedUraniumLabel.StyleController = Me.FuelReqsLayoutControl
        Me.EnrichedUraniumLabel.TabIndex = 46
        Me.EnrichedUraniumLabel.Text = "0"
        '
        'OxygenLabel
        '
        Me.OxygenLabel.Location = New System.Drawing.Point(99, 39)
        Me.OxygenLabel.Name = "OxygenLabel"
        Me.OxygenLabel.Size = New System.Drawing.Size(73, 27)
        Me.OxygenLabel.StyleController = Me.FuelReqsLayoutControl
        Me.OxygenLabel.TabIndex = 45
        Me.OxygenLabel.Text = "0"
        '
        'MechanicalPartsLabel
        '
        Me.MechanicalPartsLabel.Location = New System.Drawing.Point(99, 70)
        Me.MechanicalPartsLabel.Name = "MechanicalPartsLabel"
        Me.MechanicalPartsLabel.Size = New System.Drawing.Size(73, 27)
        Me.MechanicalPartsLabel.StyleController = Me.FuelReqsLayoutControl
        Me.MechanicalPartsLabel.TabIndex = 44
        Me.MechanicalPartsLabel.Text = "0"
        '
        'FuelRequirementsLayoutControlGroup
        '
        Me.FuelRequirementsLayoutControlGroup.AllowCustomizeChildren = False
        Me.FuelRequirementsLayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.FuelRequirementsLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem14, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem2})
        Me.FuelRequirementsLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.FuelRequirementsLayoutControlGroup.Name = "FuelRequirementsLayoutControlGroup"
        Me.FuelRequirementsLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.FuelRequirementsLayoutControlGroup.ShowInCustomizationForm = False
        Me.FuelRequirementsLayoutControlGroup.Size = New System.Drawing.Size(729, 133)
        Me.FuelRequirementsLayoutControlGroup.Text = "FuelRequirementsLayoutControlGroup"
        Me.FuelRequirementsLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.MechanicalPartsLabel
        Me.LayoutControlItem8.CustomizationFormText = "Mechanical Parts:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.ShowInCustomizationForm = False
        Me.LayoutControlItem8.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Mechanical Parts:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.OxygenLabel
        Me.LayoutControlItem6.CustomizationFormText = "Oxygen:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.ShowInCustomizationForm = False
        Me.LayoutControlItem6.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Oxygen:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.EnrichedUraniumLabel
        Me.LayoutControlItem4.CustomizationFormText = "Enriched Uranium:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.ShowInCustomizationForm = False
        Me.LayoutControlItem4.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Enriched Uranium:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CoolantLabel
        Me.LayoutControlItem7.CustomizationFormText = "Coolant:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.ShowInCustomizationForm = False
        Me.LayoutControlItem7.Size = New System.Drawing.Size(167, 31)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Coolant:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.RoboticsLabel
        Me.LayoutControlItem10.CustomizationFormText = "Robotics:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(168, 31)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.ShowInCustomizationForm = False
        Me.LayoutControlItem10.Size = New System.Drawing.Size(167, 31)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Robotics:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.IsotopesLabel
        Me.LayoutControlItem5.CustomizationFormText = "Isotopes:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(168, 62)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.ShowInCustomizationForm = False
        Me.LayoutControlItem5.Size = New System.Drawing.Size(167, 31)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Isotopes:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ChartersLabel
        Me.LayoutControlItem11.CustomizationFormText = "Charters:"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(335, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.ShowInCustomizationForm = False
        Me.LayoutControlItem11.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Charters:"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.HeavyWaterLabel
        Me.LayoutControlItem12.CustomizationFormText = "Heavy Water:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(335, 31)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.ShowInCustomizationForm = False
        Me.LayoutControlItem12.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Heavy Water:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LiquidOzoneLabel
        Me.LayoutControlItem1.CustomizationFormText = "Liquid Ozone:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(335, 62)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(109, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.ShowInCustomizationForm = False
        Me.LayoutControlItem1.Size = New System.Drawing.Size(168, 31)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Liquid Ozone:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.TimeIntervalNumericUpDown
        Me.LayoutControlItem13.CustomizationFormText = "Amount:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(548, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(50, 31)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 3, 5, 5)
        Me.LayoutControlItem13.ShowInCustomizationForm = False
        Me.LayoutControlItem13.Size = New System.Drawing.Size(53, 31)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Amount:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.CalculateDisplayedFuelRequirementsButton
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(503, 31)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(117, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.ShowInCustomizationForm = False
        Me.LayoutControlItem15.Size = New System.Drawing.Size(121, 31)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.CalculateAllFuelRequirementsButton
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(624, 31)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(35, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.ShowInCustomizationForm = False
        Me.LayoutControlItem16.Size = New System.Drawing.Size(46, 31)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.FillFuelReqsSimpleButton
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(670, 31)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(36, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.ShowInCustomizationForm = False
        Me.LayoutControlItem17.Size = New System.Drawing.Size(47, 31)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CompareEvemailToReqsButton
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(503, 62)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(138, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.ShowInCustomizationForm = False
        Me.LayoutControlItem18.Size = New System.Drawing.Size(140, 31)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.CopyFuelReqResultsButton
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(643, 62)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(49, 30)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.ShowInCustomizationForm = False
        Me.LayoutControlItem19.Size = New System.Drawing.Size(74, 31)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.IntervalComboBox
        Me.LayoutControlItem14.CustomizationFormText = "Interval:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(647, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 3, 5, 5)
        Me.LayoutControlItem14.ShowInCustomizationForm = False
        Me.LayoutControlItem14.Size = New System.Drawing.Size(70, 31)
        Me.LayoutControlItem14.Text = "Interval:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.LabelControl1
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(601, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.ShowInCustomizationForm = False
        Me.LayoutControlItem20.Size = New System.Drawing.Size(46, 31)
        Me.LayoutControlItem20.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.LabelControl2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(503, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.ShowInCustomizationForm = False
        Me.LayoutControlItem21.Size = New System.Drawing.Size(45, 31)

    End Sub

End Class
