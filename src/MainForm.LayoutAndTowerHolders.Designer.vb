Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLayoutAndTowerHolders()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Text = "Coolant:"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.RPriceTextBox
        Me.LayoutControlItem55.CustomizationFormText = "Robotics:"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(168, 24)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.ShowInCustomizationForm = False
        Me.LayoutControlItem55.Size = New System.Drawing.Size(168, 26)
        Me.LayoutControlItem55.Text = "Robotics:"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.IPriceTextBox
        Me.LayoutControlItem56.CustomizationFormText = "Isotopes"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(168, 50)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.ShowInCustomizationForm = False
        Me.LayoutControlItem56.Size = New System.Drawing.Size(168, 24)
        Me.LayoutControlItem56.Text = "Isotopes:"
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.CHPriceTextBox
        Me.LayoutControlItem57.CustomizationFormText = "Charters:"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(336, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.ShowInCustomizationForm = False
        Me.LayoutControlItem57.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem57.Text = "Charters:"
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem60
        '
        Me.LayoutControlItem60.Control = Me.Label9
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(530, 0)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.ShowInCustomizationForm = False
        Me.LayoutControlItem60.Size = New System.Drawing.Size(38, 24)
        Me.LayoutControlItem60.Text = "LayoutControlItem60"
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextToControlDistance = 0
        Me.LayoutControlItem60.TextVisible = False
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.CalculatePricesFromRequirementsButton
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(530, 24)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.ShowInCustomizationForm = False
        Me.LayoutControlItem62.Size = New System.Drawing.Size(187, 26)
        Me.LayoutControlItem62.Text = "LayoutControlItem62"
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextToControlDistance = 0
        Me.LayoutControlItem62.TextVisible = False
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.FuelCostsLabel
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(568, 0)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.ShowInCustomizationForm = False
        Me.LayoutControlItem61.Size = New System.Drawing.Size(149, 24)
        Me.LayoutControlItem61.Text = "LayoutControlItem61"
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextToControlDistance = 0
        Me.LayoutControlItem61.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(530, 50)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(187, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItemBottonOfFuelCostsLayout
        '
        Me.EmptySpaceItemBottonOfFuelCostsLayout.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItemBottonOfFuelCostsLayout.Location = New System.Drawing.Point(0, 74)
        Me.EmptySpaceItemBottonOfFuelCostsLayout.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItemBottonOfFuelCostsLayout.Name = "EmptySpaceItemBottonOfFuelCostsLayout"
        Me.EmptySpaceItemBottonOfFuelCostsLayout.ShowInCustomizationForm = False
        Me.EmptySpaceItemBottonOfFuelCostsLayout.Size = New System.Drawing.Size(717, 47)
        Me.EmptySpaceItemBottonOfFuelCostsLayout.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemBottonOfFuelCostsLayout.Text = "EmptySpaceItemBottonOfFuelCostsLayout"
        Me.EmptySpaceItemBottonOfFuelCostsLayout.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.HWPriceTextBox
        Me.LayoutControlItem58.CustomizationFormText = "Heavy Water:"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(336, 24)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.ShowInCustomizationForm = False
        Me.LayoutControlItem58.Size = New System.Drawing.Size(194, 26)
        Me.LayoutControlItem58.Text = "Heavy Water:"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.LOPriceTextBox
        Me.LayoutControlItem59.CustomizationFormText = "Liquid Ozone:"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(336, 50)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.ShowInCustomizationForm = False
        Me.LayoutControlItem59.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem59.Text = "Liquid Ozone:"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(87, 13)
        '
        'CPUUsedLabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPUUsedLabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPUUsedLabel.Location = New System.Drawing.Point(82, 212)
        Me.CPUUsedLabel.Name = "CPUUsedLabel"
        Me.CPUUsedLabel.Size = New System.Drawing.Size(75, 21)
        Me.CPUUsedLabel.TabIndex = 39
        Me.CPUUsedLabel.Text = "0 /"
        Me.CPUUsedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PGUsedLabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PGUsedLabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PGUsedLabel.Location = New System.Drawing.Point(82, 243)
        Me.PGUsedLabel.Name = "PGUsedLabel"
        Me.PGUsedLabel.Size = New System.Drawing.Size(75, 21)
        Me.PGUsedLabel.TabIndex = 40
        Me.PGUsedLabel.Text = "0 /"
        Me.PGUsedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CPULabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPULabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPULabel.Location = New System.Drawing.Point(161, 212)
        Me.CPULabel.Name = "CPULabel"
        Me.CPULabel.Size = New System.Drawing.Size(110, 21)
        Me.CPULabel.TabIndex = 37
        Me.CPULabel.Text = "(cpu)"
        Me.CPULabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PGLabel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PGLabel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PGLabel.Location = New System.Drawing.Point(161, 243)
        Me.PGLabel.Name = "PGLabel"
        Me.PGLabel.Size = New System.Drawing.Size(110, 21)
        Me.PGLabel.TabIndex = 38
        Me.PGLabel.Text = "(pg)"
        Me.PGLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowCustomizeChildren = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.FuelTabsLayoutControlItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.ShowInCustomizationForm = False
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(742, 457)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 22)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.POSListXtraTabControl
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(111, 31)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.ShowInCustomizationForm = False
        Me.LayoutControlItem28.Size = New System.Drawing.Size(740, 206)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.CPULabel2
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 206)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.ShowInCustomizationForm = False
        Me.LayoutControlItem29.Size = New System.Drawing.Size(76, 31)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.PowergridLabel2
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.ShowInCustomizationForm = False
        Me.LayoutControlItem30.Size = New System.Drawing.Size(76, 31)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.CPUUsedLabel
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(76, 206)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 3, 5, 5)
        Me.LayoutControlItem31.ShowInCustomizationForm = False
        Me.LayoutControlItem31.Size = New System.Drawing.Size(83, 31)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.PGUsedLabel
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(76, 237)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 3, 5, 5)
        Me.LayoutControlItem32.ShowInCustomizationForm = False
        Me.LayoutControlItem32.Size = New System.Drawing.Size(83, 31)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.CPULabel
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(159, 206)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem33.ShowInCustomizationForm = False
        Me.LayoutControlItem33.Size = New System.Drawing.Size(116, 31)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "LayoutControlItem33"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextToControlDistance = 0
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.PGLabel
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(159, 237)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 5, 5)
        Me.LayoutControlItem34.ShowInCustomizationForm = False
        Me.LayoutControlItem34.Size = New System.Drawing.Size(116, 31)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.CPUProgressBar
        Me.LayoutControlItem37.CustomizationFormText = "CPU Usage:"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(275, 206)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(173, 31)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.ShowInCustomizationForm = False
        Me.LayoutControlItem37.Size = New System.Drawing.Size(465, 31)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.Text = "CPU Usage:"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.PGProgressBar
        Me.LayoutControlItem38.CustomizationFormText = "Powergrid:"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(275, 237)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(173, 31)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.ShowInCustomizationForm = False
        Me.LayoutControlItem38.Size = New System.Drawing.Size(465, 31)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "Powergrid:"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(57, 13)
        '
        'FuelTabsLayoutControlItem
        '
        Me.FuelTabsLayoutControlItem.Control = Me.FuelRequirementsTabControl
        Me.FuelTabsLayoutControlItem.CustomizationFormText = "LayoutControlItem35"
        Me.FuelTabsLayoutControlItem.Location = New System.Drawing.Point(0, 268)
        Me.FuelTabsLayoutControlItem.MaxSize = New System.Drawing.Size(0, 165)
        Me.FuelTabsLayoutControlItem.MinSize = New System.Drawing.Size(740, 165)
        Me.FuelTabsLayoutControlItem.Name = "FuelTabsLayoutControlItem"
        Me.FuelTabsLayoutControlItem.ShowInCustomizationForm = False
        Me.FuelTabsLayoutControlItem.Size = New System.Drawing.Size(740, 165)
        Me.FuelTabsLayoutControlItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.FuelTabsLayoutControlItem.Text = "FuelTabsLayoutControlItem"
        Me.FuelTabsLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FuelTabsLayoutControlItem.TextToControlDistance = 0
        Me.FuelTabsLayoutControlItem.TextVisible = False
        '
        'SovereigntyHolderComboBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.SovereigntyHolderComboBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.SovereigntyHolderComboBox.FormattingEnabled = True
        Me.SovereigntyHolderComboBox.Items.AddRange(New Object() {"None", "Level 1", "Level 2", "Level 3", "Level 4"})
        Me.SovereigntyHolderComboBox.Location = New System.Drawing.Point(1047, 138)
        Me.SovereigntyHolderComboBox.Name = "SovereigntyHolderComboBox"
        Me.SovereigntyHolderComboBox.Size = New System.Drawing.Size(121, 21)
        Me.SovereigntyHolderComboBox.TabIndex = 48
        Me.SovereigntyHolderComboBox.Visible = False
        '
        'CPUHolderTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPUHolderTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPUHolderTextBox.Location = New System.Drawing.Point(815, 132)
        Me.CPUHolderTextBox.Name = "CPUHolderTextBox"
        Me.CPUHolderTextBox.Size = New System.Drawing.Size(63, 21)
        Me.CPUHolderTextBox.TabIndex = 45
        Me.CPUHolderTextBox.Visible = False
        '
        'LocationHolderTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.LocationHolderTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.LocationHolderTextBox.Location = New System.Drawing.Point(914, 164)
        Me.LocationHolderTextBox.Name = "LocationHolderTextBox"
        Me.LocationHolderTextBox.Size = New System.Drawing.Size(100, 21)
        Me.LocationHolderTextBox.TabIndex = 44
        Me.LocationHolderTextBox.Visible = False
        '
        'PGHolderTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PGHolderTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PGHolderTextBox.Location = New System.Drawing.Point(815, 158)
        Me.PGHolderTextBox.Name = "PGHolderTextBox"
        Me.PGHolderTextBox.Size = New System.Drawing.Size(63, 21)
        Me.PGHolderTextBox.TabIndex = 46
        Me.PGHolderTextBox.Visible = False
        '
        'POSTypeHolderTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.POSTypeHolderTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.POSTypeHolderTextBox.Location = New System.Drawing.Point(914, 138)
        Me.POSTypeHolderTextBox.Name = "POSTypeHolderTextBox"
        Me.POSTypeHolderTextBox.Size = New System.Drawing.Size(100, 21)
        Me.POSTypeHolderTextBox.TabIndex = 43
        Me.POSTypeHolderTextBox.Visible = False
        '
        'FitmentListViewHolder
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.FitmentListViewHolder, DevExpress.Utils.DefaultBoolean.[Default])
        Me.FitmentListViewHolder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemColumnHeader, Me.PowergridColumnHeader, Me.CPUColumnHeader, Me.StatusColumnHeader})
        Me.FitmentListViewHolder.FullRowSelect = True
        Me.FitmentListViewHolder.Location = New System.Drawing.Point(815, 47)
        Me.FitmentListViewHolder.Name = "FitmentListViewHolder"
        Me.FitmentListViewHolder.Size = New System.Drawing.Size(364, 79)
        Me.FitmentListViewHolder.TabIndex = 47
        Me.FitmentListViewHolder.UseCompatibleStateImageBehavior = False
        Me.FitmentListViewHolder.View = System.Windows.Forms.View.Details
        Me.FitmentListViewHolder.Visible = False
        '
        'ItemColumnHeader
        '
        Me.ItemColumnHeader.Text = "Item"
        Me.ItemColumnHeader.Width = 152
        '
        'PowergridColumnHeader
        '
        Me.PowergridColumnHeader.Text = "Powergrid"
        Me.PowergridColumnHeader.Width = 73
        '
        'CPUColumnHeader
        '
        Me.CPUColumnHeader.Text = "CPU"
        Me.CPUColumnHeader.Width = 72
        '
        'StatusColumnHeader
        '
        Me.StatusColumnHeader.Text = "Status"
        '
        'TowerIDHolderTextBox
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.TowerIDHolderTextBox, DevExpress.Utils.DefaultBoolean.[Default])
        Me.TowerIDHolderTextBox.Location = New System.Drawing.Point(914, 199)
        Me.TowerIDHolderTextBox.Name = "TowerIDHolderTextBox"
        Me.TowerIDHolderTextBox.Size = New System.Drawing.Size(100, 21)
        Me.TowerIDHolderTextBox.TabIndex = 56
        Me.TowerIDHolderTextBox.TabStop = False
        Me.TowerIDHolderTextBox.Visible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(613, 25)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'DefaultLookAndFeel
        '
        Me.DefaultLookAndFeel.LookAndFeel.SkinName = "Black"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 175)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(743, 22)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(233, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.ShowInCustomizationForm = False
        Me.LayoutControlItem9.Size = New System.Drawing.Size(111, 31)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'MainForm
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me, DevExpress.Utils.DefaultBoolean.[Default])
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 509)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(750, 510)
        Me.Name = "MainForm"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "My POS"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddTowersPopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearTowersPopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveTowersPopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadTowersPopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsPopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.TowerNameHolderTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntireFormLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EntireFormLayoutControl.ResumeLayout(False)
        CType(Me.POSListXtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.POSListXtraTabControl.ResumeLayout(False)
        CType(Me.FuelRequirementsTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelRequirementsTabControl.ResumeLayout(False)
        Me.FuelRequirementsXtraTabPage.ResumeLayout(False)
        CType(Me.FuelReqsLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelReqsLayoutControl.ResumeLayout(False)
        CType(Me.IntervalComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TowerM3ForFuelReqsProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeIntervalNumericUpDown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FuelRequirementsLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelSupplyXtraTabPage.ResumeLayout(False)
        CType(Me.FuelSupplyLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelSupplyLayoutControl.ResumeLayout(False)
        CType(Me.FuelSupplyLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemBottomOfFuelSupplyLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelCostsXtraTabPage.ResumeLayout(False)
        CType(Me.FuelCostsLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FuelCostsLayoutControl.ResumeLayout(False)
        CType(Me.FuelCostsLayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemBottonOfFuelCostsLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FuelTabsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
