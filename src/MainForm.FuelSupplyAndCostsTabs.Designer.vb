Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFuelSupplyAndCostsTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.LayoutControlItem21.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.TowerM3ForFuelReqsProgressBarControl
        Me.LayoutControlItem22.CustomizationFormText = "Tower m3:"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(717, 22)
        Me.LayoutControlItem22.Text = "Tower m3:"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 115)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(717, 6)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'FuelSupplyXtraTabPage
        '
        Me.FuelSupplyXtraTabPage.Controls.Add(Me.FuelSupplyLayoutControl)
        Me.FuelSupplyXtraTabPage.Name = "FuelSupplyXtraTabPage"
        Me.FuelSupplyXtraTabPage.Size = New System.Drawing.Size(729, 133)
        Me.FuelSupplyXtraTabPage.Text = "Fuel Supply"
        '
        'FuelSupplyLayoutControl
        '
        Me.FuelSupplyLayoutControl.AllowCustomizationMenu = False
        Me.FuelSupplyLayoutControl.Controls.Add(Me.CurrentTowerStatusLabelControl)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.DownloadFuelSimpleButton)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.EnrichedUraniumTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.CopyFuelSupplyLeftButton)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.CompareEvemailForSupplyButton)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.OxygenTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.CalculateDisplayedFuelSupplyButton)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.MechanicalPartsTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.FuelLeftLabel)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.LiquidOzoneTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.HeavyWaterTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.ChartersTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.CoolantTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.RoboticsTextBox)
        Me.FuelSupplyLayoutControl.Controls.Add(Me.IsotopesTextBox)
        Me.FuelSupplyLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FuelSupplyLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.FuelSupplyLayoutControl.Name = "FuelSupplyLayoutControl"
        Me.FuelSupplyLayoutControl.Root = Me.FuelSupplyLayoutControlGroup
        Me.FuelSupplyLayoutControl.Size = New System.Drawing.Size(729, 133)
        Me.FuelSupplyLayoutControl.TabIndex = 39
        Me.FuelSupplyLayoutControl.Text = "LayoutControl4"
        '
        'CurrentTowerStatusLabelControl
        '
        Me.CurrentTowerStatusLabelControl.Location = New System.Drawing.Point(8, 112)
        Me.CurrentTowerStatusLabelControl.Name = "CurrentTowerStatusLabelControl"
        Me.CurrentTowerStatusLabelControl.Size = New System.Drawing.Size(300, 13)
        Me.CurrentTowerStatusLabelControl.StyleController = Me.FuelSupplyLayoutControl
        Me.CurrentTowerStatusLabelControl.TabIndex = 43
        Me.CurrentTowerStatusLabelControl.Text = "Current Tower Status Not Updated - Click Download to Update"
        '
        'DownloadFuelSimpleButton
        '
        Me.DownloadFuelSimpleButton.Enabled = False
        Me.DownloadFuelSimpleButton.Location = New System.Drawing.Point(654, 32)
        Me.DownloadFuelSimpleButton.Name = "DownloadFuelSimpleButton"
        Me.DownloadFuelSimpleButton.Size = New System.Drawing.Size(67, 22)
        Me.DownloadFuelSimpleButton.StyleController = Me.FuelSupplyLayoutControl
        ToolTipTitleItem1.Text = "Download Fuel Supply"
        ToolTipItem1.Appearance.Image = My.Resources.Resources.SychronizeListHS
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.Image = My.Resources.Resources.SychronizeListHS
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "If the currently displayed tower information was downloaded using the EVE API thi" & _
            "s will download the fuel supply left in the currently displayed tower and run th" & _
            "e calculations on the downloaded data."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Tower API data is only available every 6 hours from CCP servers."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.DownloadFuelSimpleButton.SuperTip = SuperToolTip1
        Me.DownloadFuelSimpleButton.TabIndex = 42
        Me.DownloadFuelSimpleButton.Text = "Download"
        '
        'EnrichedUraniumTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.EnrichedUraniumTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.EnrichedUraniumTextBox.Location = New System.Drawing.Point(99, 8)
        Me.EnrichedUraniumTextBox.Name = "EnrichedUraniumTextBox"
        Me.EnrichedUraniumTextBox.Size = New System.Drawing.Size(73, 20)
        Me.EnrichedUraniumTextBox.TabIndex = 37
        '
        'CopyFuelSupplyLeftButton
        '
        Me.CopyFuelSupplyLeftButton.Enabled = False
        Me.CopyFuelSupplyLeftButton.Location = New System.Drawing.Point(643, 58)
        Me.CopyFuelSupplyLeftButton.Name = "CopyFuelSupplyLeftButton"
        Me.CopyFuelSupplyLeftButton.Size = New System.Drawing.Size(78, 22)
        Me.CopyFuelSupplyLeftButton.StyleController = Me.FuelSupplyLayoutControl
        ToolTipTitleItem3.Text = "Copy"
        ToolTipItem2.Appearance.Image = My.Resources.Resources.CopyHS
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = My.Resources.Resources.CopyHS
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem14.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Use CTRL+V in game to paste this information"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.CopyFuelSupplyLeftButton.SuperTip = SuperToolTip2
        Me.CopyFuelSupplyLeftButton.TabIndex = 35
        Me.CopyFuelSupplyLeftButton.Text = "Copy"
        '
        'CompareEvemailForSupplyButton
        '
        Me.CompareEvemailForSupplyButton.Enabled = False
        Me.CompareEvemailForSupplyButton.Location = New System.Drawing.Point(538, 58)
        Me.CompareEvemailForSupplyButton.Name = "CompareEvemailForSupplyButton"
        Me.CompareEvemailForSupplyButton.Size = New System.Drawing.Size(101, 22)
        Me.CompareEvemailForSupplyButton.StyleController = Me.FuelSupplyLayoutControl
        ToolTipTitleItem5.Text = "Compare Evemail"
        ToolTipItem3.Appearance.Image = My.Resources.Resources.ExpirationHS
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = My.Resources.Resources.ExpirationHS
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Looks in the clipboard for a low fuel evemail which will then enter the fuel rema" & _
            "ining in the tower for you."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Make sure to copy the low fuel evemail to the clipboard."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.CompareEvemailForSupplyButton.SuperTip = SuperToolTip3
        Me.CompareEvemailForSupplyButton.TabIndex = 34
        Me.CompareEvemailForSupplyButton.Text = "Compare Evemail"
        '
        'OxygenTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.OxygenTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.OxygenTextBox.Location = New System.Drawing.Point(99, 32)
        Me.OxygenTextBox.Name = "OxygenTextBox"
        Me.OxygenTextBox.Size = New System.Drawing.Size(73, 20)
        Me.OxygenTextBox.TabIndex = 1
        '
        'CalculateDisplayedFuelSupplyButton
        '
        Me.CalculateDisplayedFuelSupplyButton.Enabled = False
        Me.CalculateDisplayedFuelSupplyButton.Location = New System.Drawing.Point(538, 32)
        Me.CalculateDisplayedFuelSupplyButton.Name = "CalculateDisplayedFuelSupplyButton"
        Me.CalculateDisplayedFuelSupplyButton.Size = New System.Drawing.Size(112, 22)
        Me.CalculateDisplayedFuelSupplyButton.StyleController = Me.FuelSupplyLayoutControl
        ToolTipTitleItem7.Text = "Calculate Displayed"
        ToolTipItem4.Appearance.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Calculates the current runtime for the displayed tower based on the fuel supply y" & _
            "ou have left."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CalculateDisplayedFuelSupplyButton.SuperTip = SuperToolTip4
        Me.CalculateDisplayedFuelSupplyButton.TabIndex = 33
        Me.CalculateDisplayedFuelSupplyButton.Text = "Calculate Displayed"
        '
        'MechanicalPartsTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.MechanicalPartsTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.MechanicalPartsTextBox.Location = New System.Drawing.Point(99, 58)
        Me.MechanicalPartsTextBox.Name = "MechanicalPartsTextBox"
        Me.MechanicalPartsTextBox.Size = New System.Drawing.Size(73, 20)
        Me.MechanicalPartsTextBox.TabIndex = 2
        '
        'FuelLeftLabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.FuelLeftLabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.FuelLeftLabel.Location = New System.Drawing.Point(538, 8)
        Me.FuelLeftLabel.Name = "FuelLeftLabel"
        Me.FuelLeftLabel.Size = New System.Drawing.Size(183, 20)
        Me.FuelLeftLabel.TabIndex = 28
        Me.FuelLeftLabel.Text = "(Not Calculated Yet)"
        Me.FuelLeftLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LiquidOzoneTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.LiquidOzoneTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.LiquidOzoneTextBox.Location = New System.Drawing.Point(435, 58)
        Me.LiquidOzoneTextBox.Name = "LiquidOzoneTextBox"
        Me.LiquidOzoneTextBox.Size = New System.Drawing.Size(99, 20)
        Me.LiquidOzoneTextBox.TabIndex = 7
        '
        'HeavyWaterTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.HeavyWaterTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.HeavyWaterTextBox.Location = New System.Drawing.Point(435, 32)
        Me.HeavyWaterTextBox.Name = "HeavyWaterTextBox"
        Me.HeavyWaterTextBox.Size = New System.Drawing.Size(99, 20)
        Me.HeavyWaterTextBox.TabIndex = 8
        '
        'ChartersTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.ChartersTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.ChartersTextBox.Location = New System.Drawing.Point(435, 8)
        Me.ChartersTextBox.Name = "ChartersTextBox"
        Me.ChartersTextBox.Size = New System.Drawing.Size(99, 20)
        Me.ChartersTextBox.TabIndex = 6
        '
        'CoolantTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CoolantTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CoolantTextBox.Location = New System.Drawing.Point(267, 8)
        Me.CoolantTextBox.Name = "CoolantTextBox"
        Me.CoolantTextBox.Size = New System.Drawing.Size(73, 20)
        Me.CoolantTextBox.TabIndex = 3
        '
        'RoboticsTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.RoboticsTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.RoboticsTextBox.Location = New System.Drawing.Point(267, 32)
        Me.RoboticsTextBox.Name = "RoboticsTextBox"
        Me.RoboticsTextBox.Size = New System.Drawing.Size(73, 20)
        Me.RoboticsTextBox.TabIndex = 4
        '
        'IsotopesTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.IsotopesTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.IsotopesTextBox.Location = New System.Drawing.Point(267, 58)
        Me.IsotopesTextBox.Name = "IsotopesTextBox"
        Me.IsotopesTextBox.Size = New System.Drawing.Size(73, 20)
        Me.IsotopesTextBox.TabIndex = 5
        '
        'FuelSupplyLayoutControlGroup
        '
        Me.FuelSupplyLayoutControlGroup.AllowCustomizeChildren = False
        Me.FuelSupplyLayoutControlGroup.CustomizationFormText = "LayoutControlGroup4"
        Me.FuelSupplyLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem36, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem45, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem44, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.EmptySpaceItemBottomOfFuelSupplyLayout, Me.LayoutControlItem23})
        Me.FuelSupplyLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.FuelSupplyLayoutControlGroup.Name = "FuelSupplyLayoutControlGroup"
        Me.FuelSupplyLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.FuelSupplyLayoutControlGroup.ShowInCustomizationForm = False
        Me.FuelSupplyLayoutControlGroup.Size = New System.Drawing.Size(729, 133)
        Me.FuelSupplyLayoutControlGroup.Text = "FuelSupplyLayoutControlGroup"
        Me.FuelSupplyLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.EnrichedUraniumTextBox
        Me.LayoutControlItem41.CustomizationFormText = "Enriched Uranium:"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.ShowInCustomizationForm = False
        Me.LayoutControlItem41.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem41.Text = "Enriched Uranium:"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.OxygenTextBox
        Me.LayoutControlItem42.CustomizationFormText = "Oxygen:"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.ShowInCustomizationForm = False
        Me.LayoutControlItem42.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem42.Text = "Oxygen:"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.MechanicalPartsTextBox
        Me.LayoutControlItem43.CustomizationFormText = "Mechanical Parts:"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.ShowInCustomizationForm = False
        Me.LayoutControlItem43.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem43.Text = "Mechanical Parts:"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.CoolantTextBox
        Me.LayoutControlItem36.CustomizationFormText = "Coolant:"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.ShowInCustomizationForm = False
        Me.LayoutControlItem36.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem36.Text = "Coolant:"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.RoboticsTextBox
        Me.LayoutControlItem39.CustomizationFormText = "Robotics:"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(168, 24)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.ShowInCustomizationForm = False
        Me.LayoutControlItem39.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem39.Text = "Robotics:"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.IsotopesTextBox
        Me.LayoutControlItem40.CustomizationFormText = "Isotopes:"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(168, 50)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.ShowInCustomizationForm = False
        Me.LayoutControlItem40.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem40.Text = "Isotopes:"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.ChartersTextBox
        Me.LayoutControlItem45.CustomizationFormText = "Charters:"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(336, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.ShowInCustomizationForm = False
        Me.LayoutControlItem45.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem45.Text = "Charters:"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.FuelLeftLabel
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(530, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.ShowInCustomizationForm = False
        Me.LayoutControlItem48.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextToControlDistance = 0
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.CalculateDisplayedFuelSupplyButton
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(530, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.ShowInCustomizationForm = False
        Me.LayoutControlItem49.Size = New System.Drawing.Size(116, 26)
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.CompareEvemailForSupplyButton
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(530, 50)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.ShowInCustomizationForm = False
        Me.LayoutControlItem50.Size = New System.Drawing.Size(105, 26)
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.CopyFuelSupplyLeftButton
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(635, 50)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.ShowInCustomizationForm = False
        Me.LayoutControlItem51.Size = New System.Drawing.Size(82, 26)
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.DownloadFuelSimpleButton
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(646, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.ShowInCustomizationForm = False
        Me.LayoutControlItem44.Size = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.HeavyWaterTextBox
        Me.LayoutControlItem46.CustomizationFormText = "Heavy Water:"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(336, 24)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.ShowInCustomizationForm = False
        Me.LayoutControlItem46.Size = New System.Drawing.Size(194, 26)
        Me.LayoutControlItem46.Text = "Heavy Water:"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.LiquidOzoneTextBox
        Me.LayoutControlItem47.CustomizationFormText = "Liquid Ozone:"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(336, 50)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.ShowInCustomizationForm = False
        Me.LayoutControlItem47.Size = New System.Drawing.Size(194, 26)
        Me.LayoutControlItem47.Text = "Liquid Ozone:"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItemBottomOfFuelSupplyLayout
        '
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.Location = New System.Drawing.Point(0, 76)
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.Name = "EmptySpaceItemBottomOfFuelSupplyLayout"
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.Size = New System.Drawing.Size(717, 28)
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.Text = "EmptySpaceItemBottomOfFuelSupplyLayout"
        Me.EmptySpaceItemBottomOfFuelSupplyLayout.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.CurrentTowerStatusLabelControl
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 104)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(717, 17)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'FuelCostsXtraTabPage
        '
        Me.FuelCostsXtraTabPage.Controls.Add(Me.FuelCostsLayoutControl)
        Me.FuelCostsXtraTabPage.Name = "FuelCostsXtraTabPage"
        Me.FuelCostsXtraTabPage.Size = New System.Drawing.Size(729, 133)
        Me.FuelCostsXtraTabPage.Text = "Fuel Costs"
        '
        'FuelCostsLayoutControl
        '
        Me.FuelCostsLayoutControl.AllowCustomizationMenu = False
        Me.FuelCostsLayoutControl.Controls.Add(Me.EUPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.FuelCostsLabel)
        Me.FuelCostsLayoutControl.Controls.Add(Me.OPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.CalculatePricesFromRequirementsButton)
        Me.FuelCostsLayoutControl.Controls.Add(Me.MPPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.CHPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.CPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.RPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.LOPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.Label9)
        Me.FuelCostsLayoutControl.Controls.Add(Me.HWPriceTextBox)
        Me.FuelCostsLayoutControl.Controls.Add(Me.IPriceTextBox)
        Me.FuelCostsLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FuelCostsLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.FuelCostsLayoutControl.Name = "FuelCostsLayoutControl"
        Me.FuelCostsLayoutControl.Root = Me.FuelCostsLayoutControlGroup
        Me.FuelCostsLayoutControl.Size = New System.Drawing.Size(729, 133)
        Me.FuelCostsLayoutControl.TabIndex = 49
        Me.FuelCostsLayoutControl.Text = "LayoutControl1"
        '
        'EUPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.EUPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.EUPriceTextBox.Location = New System.Drawing.Point(99, 8)
        Me.EUPriceTextBox.Name = "EUPriceTextBox"
        Me.EUPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.EUPriceTextBox.TabIndex = 0
        '
        'FuelCostsLabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.FuelCostsLabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.FuelCostsLabel.Location = New System.Drawing.Point(576, 8)
        Me.FuelCostsLabel.Name = "FuelCostsLabel"
        Me.FuelCostsLabel.Size = New System.Drawing.Size(145, 20)
        Me.FuelCostsLabel.TabIndex = 43
        '
        'OPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.OPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.OPriceTextBox.Location = New System.Drawing.Point(99, 32)
        Me.OPriceTextBox.Name = "OPriceTextBox"
        Me.OPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.OPriceTextBox.TabIndex = 1
        '
        'CalculatePricesFromRequirementsButton
        '
        Me.CalculatePricesFromRequirementsButton.Enabled = False
        Me.CalculatePricesFromRequirementsButton.Location = New System.Drawing.Point(538, 32)
        Me.CalculatePricesFromRequirementsButton.Name = "CalculatePricesFromRequirementsButton"
        Me.CalculatePricesFromRequirementsButton.Size = New System.Drawing.Size(183, 22)
        Me.CalculatePricesFromRequirementsButton.StyleController = Me.FuelCostsLayoutControl
        ToolTipTitleItem8.Text = "Calculate From Requirements"
        ToolTipItem5.Appearance.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = My.Resources.Resources.CalculatorHS
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Calculates the costs of fuel based on the values from the ""Fuel Requirements"" scr" & _
            "een.  "
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CalculatePricesFromRequirementsButton.SuperTip = SuperToolTip5
        Me.CalculatePricesFromRequirementsButton.TabIndex = 47
        Me.CalculatePricesFromRequirementsButton.Text = "Calculate From Requirements"
        '
        'MPPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.MPPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.MPPriceTextBox.Location = New System.Drawing.Point(99, 58)
        Me.MPPriceTextBox.Name = "MPPriceTextBox"
        Me.MPPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.MPPriceTextBox.TabIndex = 2
        '
        'CHPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CHPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CHPriceTextBox.Location = New System.Drawing.Point(435, 8)
        Me.CHPriceTextBox.Name = "CHPriceTextBox"
        Me.CHPriceTextBox.Size = New System.Drawing.Size(99, 20)
        Me.CHPriceTextBox.TabIndex = 6
        '
        'CPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPriceTextBox.Location = New System.Drawing.Point(267, 8)
        Me.CPriceTextBox.Name = "CPriceTextBox"
        Me.CPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.CPriceTextBox.TabIndex = 3
        '
        'RPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.RPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.RPriceTextBox.Location = New System.Drawing.Point(267, 32)
        Me.RPriceTextBox.Name = "RPriceTextBox"
        Me.RPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.RPriceTextBox.TabIndex = 4
        '
        'LOPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.LOPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.LOPriceTextBox.Location = New System.Drawing.Point(435, 58)
        Me.LOPriceTextBox.Name = "LOPriceTextBox"
        Me.LOPriceTextBox.Size = New System.Drawing.Size(99, 20)
        Me.LOPriceTextBox.TabIndex = 7
        '
        'Label9
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.Label9, DevExpress.Utils.DefaultBoolean.[Default])
        Me.Label9.Location = New System.Drawing.Point(538, 8)
        Me.Label9.MinimumSize = New System.Drawing.Size(34, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 20)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Cost:"
        '
        'HWPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.HWPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.HWPriceTextBox.Location = New System.Drawing.Point(435, 32)
        Me.HWPriceTextBox.Name = "HWPriceTextBox"
        Me.HWPriceTextBox.Size = New System.Drawing.Size(99, 20)
        Me.HWPriceTextBox.TabIndex = 8
        '
        'IPriceTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.IPriceTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.IPriceTextBox.Location = New System.Drawing.Point(267, 58)
        Me.IPriceTextBox.Name = "IPriceTextBox"
        Me.IPriceTextBox.Size = New System.Drawing.Size(73, 20)
        Me.IPriceTextBox.TabIndex = 5
        '
        'FuelCostsLayoutControlGroup
        '
        Me.FuelCostsLayoutControlGroup.AllowCustomizeChildren = False
        Me.FuelCostsLayoutControlGroup.CustomizationFormText = "LayoutControlGroup3"
        Me.FuelCostsLayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.LayoutControlItem60, Me.LayoutControlItem62, Me.LayoutControlItem61, Me.EmptySpaceItem1, Me.EmptySpaceItemBottonOfFuelCostsLayout, Me.LayoutControlItem58, Me.LayoutControlItem59})
        Me.FuelCostsLayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.FuelCostsLayoutControlGroup.Name = "FuelCostsLayoutControlGroup"
        Me.FuelCostsLayoutControlGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.FuelCostsLayoutControlGroup.ShowInCustomizationForm = False
        Me.FuelCostsLayoutControlGroup.Size = New System.Drawing.Size(729, 133)
        Me.FuelCostsLayoutControlGroup.Text = "FuelCostsLayoutControlGroup"
        Me.FuelCostsLayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.EUPriceTextBox
        Me.LayoutControlItem3.CustomizationFormText = "Enriched Uranium:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.ShowInCustomizationForm = False
        Me.LayoutControlItem3.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem3.Text = "Enriched Uranium:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.OPriceTextBox
        Me.LayoutControlItem52.CustomizationFormText = "Oxygen:"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.ShowInCustomizationForm = False
        Me.LayoutControlItem52.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem52.Text = "Oxygen:"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.MPPriceTextBox
        Me.LayoutControlItem53.CustomizationFormText = "Mechanical Parts:"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.ShowInCustomizationForm = False
        Me.LayoutControlItem53.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem53.Text = "Mechanical Parts:"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.CPriceTextBox
        Me.LayoutControlItem54.CustomizationFormText = "Coolant:"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(168, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.ShowInCustomizationForm = False
        Me.LayoutControlItem54.Size = New System.Drawing.Size(168, 24)
    End Sub

End Class
