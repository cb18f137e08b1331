Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.ComponentModel
Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ApplicationMenu = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.InternetSpaceGameButton = New DevExpress.XtraBars.BarButtonItem
        Me.ImageCollection = New DevExpress.Utils.ImageCollection(Me.components)
        Me.StatusBarStaticText = New DevExpress.XtraBars.BarStaticItem
        Me.AddTowerMenuBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.AddTowersPopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.AddATowerBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ClearTowerBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ClearAllTowersBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ClearTowersMainMenuBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ClearTowersPopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SaveAllTowersBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.SaveSingleTowerBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.SaveTowerFittingBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.SaveTowersMainMenuBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.SaveTowersPopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ExportTowerMenuBarSubItem = New DevExpress.XtraBars.BarSubItem
        Me.ExportAsPlainTextBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ExportAsBBCodeBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ExportAsExcelBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.LoadTowersMainMenuBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.LoadTowersPopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.LoadTowersBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.LoadandAddtoExistingBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.LoadFittingtoCurrentTowerBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.OptionsMainMenuBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.OptionsPopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SettingsMenuBarSubItem = New DevExpress.XtraBars.BarSubItem
        Me.IgnoreChartersBarCheckItem = New DevExpress.XtraBars.BarCheckItem
        Me.SavePriceChangesBarCheckItem = New DevExpress.XtraBars.BarCheckItem
        Me.ResetSettingsBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.ChangeSkinBarSubItem = New DevExpress.XtraBars.BarSubItem
        Me.LoadPOSDataBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.AboutBarButtonItem = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
        Me.TowerNameHolderTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.EntireFormLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.CPULabel2 = New System.Windows.Forms.Label
        Me.PGProgressBar = New MyPOS.XPProgressBar
        Me.CPUProgressBar = New MyPOS.XPProgressBar
        Me.POSListXtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageForPOSFittings = New DevExpress.XtraTab.XtraTabPage
        Me.PowergridLabel2 = New System.Windows.Forms.Label
        Me.FuelRequirementsTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.FuelRequirementsXtraTabPage = New DevExpress.XtraTab.XtraTabPage
        Me.FuelReqsLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.IntervalComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LiquidOzoneLabel = New DevExpress.XtraEditors.LabelControl
        Me.TowerM3ForFuelReqsProgressBarControl = New DevExpress.XtraEditors.ProgressBarControl
        Me.CopyFuelReqResultsButton = New DevExpress.XtraEditors.SimpleButton
        Me.CalculateDisplayedFuelRequirementsButton = New DevExpress.XtraEditors.SimpleButton
        Me.CompareEvemailToReqsButton = New DevExpress.XtraEditors.SimpleButton
        Me.CalculateAllFuelRequirementsButton = New DevExpress.XtraEditors.SimpleButton
        Me.FillFuelReqsSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.TimeIntervalNumericUpDown = New DevExpress.XtraEditors.SpinEdit
        Me.HeavyWaterLabel = New DevExpress.XtraEditors.LabelControl
        Me.ChartersLabel = New DevExpress.XtraEditors.LabelControl
        Me.IsotopesLabel = New DevExpress.XtraEditors.LabelControl
        Me.RoboticsLabel = New DevExpress.XtraEditors.LabelControl
        Me.CoolantLabel = New DevExpress.XtraEditors.LabelControl
        Me.EnrichedUraniumLabel = New DevExpress.XtraEditors.LabelControl
        Me.OxygenLabel = New DevExpress.XtraEditors.LabelControl
        Me.MechanicalPartsLabel = New DevExpress.XtraEditors.LabelControl
        Me.FuelRequirementsLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.FuelSupplyXtraTabPage = New DevExpress.XtraTab.XtraTabPage
        Me.FuelSupplyLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.CurrentTowerStatusLabelControl = New DevExpress.XtraEditors.LabelControl
        Me.DownloadFuelSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.EnrichedUraniumTextBox = New System.Windows.Forms.TextBox
        Me.CopyFuelSupplyLeftButton = New DevExpress.XtraEditors.SimpleButton
        Me.CompareEvemailForSupplyButton = New DevExpress.XtraEditors.SimpleButton
        Me.OxygenTextBox = New System.Windows.Forms.TextBox
        Me.CalculateDisplayedFuelSupplyButton = New DevExpress.XtraEditors.SimpleButton
        Me.MechanicalPartsTextBox = New System.Windows.Forms.TextBox
        Me.FuelLeftLabel = New System.Windows.Forms.Label
        Me.LiquidOzoneTextBox = New System.Windows.Forms.TextBox
        Me.HeavyWaterTextBox = New System.Windows.Forms.TextBox
        Me.ChartersTextBox = New System.Windows.Forms.TextBox
        Me.CoolantTextBox = New System.Windows.Forms.TextBox
        Me.RoboticsTextBox = New System.Windows.Forms.TextBox
        Me.IsotopesTextBox = New System.Windows.Forms.TextBox
        Me.FuelSupplyLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItemBottomOfFuelSupplyLayout = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.FuelCostsXtraTabPage = New DevExpress.XtraTab.XtraTabPage
        Me.FuelCostsLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.EUPriceTextBox = New System.Windows.Forms.TextBox
        Me.FuelCostsLabel = New System.Windows.Forms.Label
        Me.OPriceTextBox = New System.Windows.Forms.TextBox
        Me.CalculatePricesFromRequirementsButton = New DevExpress.XtraEditors.SimpleButton
        Me.MPPriceTextBox = New System.Windows.Forms.TextBox
        Me.CHPriceTextBox = New System.Windows.Forms.TextBox
        Me.CPriceTextBox = New System.Windows.Forms.TextBox
        Me.RPriceTextBox = New System.Windows.Forms.TextBox
        Me.LOPriceTextBox = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.HWPriceTextBox = New System.Windows.Forms.TextBox
        Me.IPriceTextBox = New System.Windows.Forms.TextBox
        Me.FuelCostsLayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItemBottonOfFuelCostsLayout = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem
        Me.CPUUsedLabel = New System.Windows.Forms.Label
        Me.PGUsedLabel = New System.Windows.Forms.Label
        Me.CPULabel = New System.Windows.Forms.Label
        Me.PGLabel = New System.Windows.Forms.Label
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.FuelTabsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SovereigntyHolderComboBox = New System.Windows.Forms.ComboBox
        Me.CPUHolderTextBox = New System.Windows.Forms.TextBox
        Me.LocationHolderTextBox = New System.Windows.Forms.TextBox
        Me.PGHolderTextBox = New System.Windows.Forms.TextBox
        Me.POSTypeHolderTextBox = New System.Windows.Forms.TextBox
        Me.FitmentListViewHolder = New System.Windows.Forms.ListView
        Me.ItemColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.PowergridColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.CPUColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.StatusColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.TowerIDHolderTextBox = New System.Windows.Forms.TextBox
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddTowersPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearTowersPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveTowersPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadTowersPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsPopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.TowerNameHolderTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntireFormLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EntireFormLayoutControl.SuspendLayout()
        CType(Me.POSListXtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.POSListXtraTabControl.SuspendLayout()
        CType(Me.FuelRequirementsTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelRequirementsTabControl.SuspendLayout()
        Me.FuelRequirementsXtraTabPage.SuspendLayout()
        CType(Me.FuelReqsLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelReqsLayoutControl.SuspendLayout()
        CType(Me.IntervalComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TowerM3ForFuelReqsProgressBarControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeIntervalNumericUpDown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FuelRequirementsLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelSupplyXtraTabPage.SuspendLayout()
        CType(Me.FuelSupplyLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelSupplyLayoutControl.SuspendLayout()
        CType(Me.FuelSupplyLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemBottomOfFuelSupplyLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelCostsXtraTabPage.SuspendLayout()
        CType(Me.FuelCostsLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FuelCostsLayoutControl.SuspendLayout()
        CType(Me.FuelCostsLayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemBottonOfFuelCostsLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FuelTabsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu
        Me.RibbonControl.ApplicationCaption = "My POS"
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.cassa_logo_64x64
        Me.RibbonControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonControl.Images = Me.ImageCollection
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.InternetSpaceGameButton, Me.StatusBarStaticText, Me.AddTowerMenuBarButtonItem, Me.ClearTowerBarButtonItem, Me.ClearAllTowersBarButtonItem, Me.AddATowerBarButtonItem, Me.ClearTowersMainMenuBarButtonItem, Me.SaveAllTowersBarButtonItem, Me.SaveSingleTowerBarButtonItem, Me.SaveTowerFittingBarButtonItem, Me.SaveTowersMainMenuBarButtonItem, Me.LoadTowersMainMenuBarButtonItem, Me.LoadTowersBarButtonItem, Me.LoadandAddtoExistingBarButtonItem, Me.LoadFittingtoCurrentTowerBarButtonItem, Me.OptionsMainMenuBarButtonItem, Me.AboutBarButtonItem, Me.IgnoreChartersBarCheckItem, Me.SavePriceChangesBarCheckItem, Me.LoadPOSDataBarButtonItem, Me.ExportTowerMenuBarSubItem, Me.ExportAsPlainTextBarButtonItem, Me.ExportAsBBCodeBarButtonItem, Me.ResetSettingsBarButtonItem, Me.ChangeSkinBarSubItem, Me.SettingsMenuBarSubItem, Me.ExportAsExcelBarButtonItem})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 60
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Size = New System.Drawing.Size(742, 52)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.AddTowerMenuBarButtonItem)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.ClearTowersMainMenuBarButtonItem)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.SaveTowersMainMenuBarButtonItem)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.LoadTowersMainMenuBarButtonItem)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.OptionsMainMenuBarButtonItem)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.AboutBarButtonItem)
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Above
        Me.RibbonControl.ToolTipController = Me.DefaultToolTipController1.DefaultController
        '
        'ApplicationMenu
        '
        Me.ApplicationMenu.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu.ItemLinks.Add(Me.InternetSpaceGameButton)
        Me.ApplicationMenu.Name = "ApplicationMenu"
        Me.ApplicationMenu.Ribbon = Me.RibbonControl
        Me.ApplicationMenu.RightPaneControlContainer = Nothing
        '
        'InternetSpaceGameButton
        '
        Me.InternetSpaceGameButton.Caption = "Old School Non Internet Spaceship Game"
        Me.InternetSpaceGameButton.Description = "Click here to play."
        Me.InternetSpaceGameButton.Id = 0
        Me.InternetSpaceGameButton.Name = "InternetSpaceGameButton"
        '
        'ImageCollection
        '
        Me.ImageCollection.ImageStream = CType(resources.GetObject("ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'StatusBarStaticText
        '
        Me.StatusBarStaticText.Caption = "Ready."
        Me.StatusBarStaticText.Id = 5
        Me.StatusBarStaticText.Name = "StatusBarStaticText"
        Me.StatusBarStaticText.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'AddTowerMenuBarButtonItem
        '
        Me.AddTowerMenuBarButtonItem.ActAsDropDown = True
        Me.AddTowerMenuBarButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.AddTowerMenuBarButtonItem.Caption = "Add a Tower"
        Me.AddTowerMenuBarButtonItem.DropDownControl = Me.AddTowersPopupMenu
        Me.AddTowerMenuBarButtonItem.Id = 20
        Me.AddTowerMenuBarButtonItem.ImageIndex = 0
        Me.AddTowerMenuBarButtonItem.Name = "AddTowerMenuBarButtonItem"
        ToolTipTitleItem1.Text = "Add Tower"
        ToolTipItem1.Appearance.Image = My.Resources.Resources.NewFolderHS
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.Image = My.Resources.Resources.NewFolderHS
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Use this option to add a tower to your fitting screen."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AddTowerMenuBarButtonItem.SuperTip = SuperToolTip1
        '
        'AddTowersPopupMenu
        '
        Me.AddTowersPopupMenu.ItemLinks.Add(Me.AddATowerBarButtonItem)
        Me.AddTowersPopupMenu.Name = "AddTowersPopupMenu"
        Me.AddTowersPopupMenu.Ribbon = Me.RibbonControl
        '
        'AddATowerBarButtonItem
        '
        Me.AddATowerBarButtonItem.Caption = "Add a Tower"
        Me.AddATowerBarButtonItem.Id = 27
        Me.AddATowerBarButtonItem.ImageIndex = 0
        Me.AddATowerBarButtonItem.Name = "AddATowerBarButtonItem"
        '
        'ClearTowerBarButtonItem
        '
        Me.ClearTowerBarButtonItem.Caption = "Clear Tower"
        Me.ClearTowerBarButtonItem.Enabled = False
        Me.ClearTowerBarButtonItem.Id = 23
        Me.ClearTowerBarButtonItem.ImageIndex = 1
        Me.ClearTowerBarButtonItem.Name = "ClearTowerBarButtonItem"
        '
        'ClearAllTowersBarButtonItem
        '
        Me.ClearAllTowersBarButtonItem.Caption = "Clear All Towers"
        Me.ClearAllTowersBarButtonItem.Enabled = False
        Me.ClearAllTowersBarButtonItem.Id = 24
        Me.ClearAllTowersBarButtonItem.ImageIndex = 2
        Me.ClearAllTowersBarButtonItem.Name = "ClearAllTowersBarButtonItem"
        '
        'ClearTowersMainMenuBarButtonItem
        '
        Me.ClearTowersMainMenuBarButtonItem.ActAsDropDown = True
        Me.ClearTowersMainMenuBarButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.ClearTowersMainMenuBarButtonItem.Caption = "Clear Towers"
        Me.ClearTowersMainMenuBarButtonItem.DropDownControl = Me.ClearTowersPopupMenu
        Me.ClearTowersMainMenuBarButtonItem.Enabled = False
        Me.ClearTowersMainMenuBarButtonItem.Id = 28
        Me.ClearTowersMainMenuBarButtonItem.ImageIndex = 1
        Me.ClearTowersMainMenuBarButtonItem.Name = "ClearTowersMainMenuBarButtonItem"
        ToolTipTitleItem2.Text = "Clear Tower"
        ToolTipItem2.Appearance.Image = My.Resources.Resources.DeleteHS
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = My.Resources.Resources.DeleteHS
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Use these options to clear out the displayed tower or all towers from the fitting" & _
            " screen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ClearTowersMainMenuBarButtonItem.SuperTip = SuperToolTip2
        '
        'ClearTowersPopupMenu
        '
        Me.ClearTowersPopupMenu.ItemLinks.Add(Me.ClearTowerBarButtonItem)
        Me.ClearTowersPopupMenu.ItemLinks.Add(Me.ClearAllTowersBarButtonItem)
        Me.ClearTowersPopupMenu.Name = "ClearTowersPopupMenu"
        Me.ClearTowersPopupMenu.Ribbon = Me.RibbonControl
        '
        'SaveAllTowersBarButtonItem
        '
        Me.SaveAllTowersBarButtonItem.Caption = "Save All Towers"
        Me.SaveAllTowersBarButtonItem.Id = 29
        Me.SaveAllTowersBarButtonItem.ImageIndex = 3
        Me.SaveAllTowersBarButtonItem.Name = "SaveAllTowersBarButtonItem"
        '
        'SaveSingleTowerBarButtonItem
        '
        Me.SaveSingleTowerBarButtonItem.Caption = "Save Single Tower"
        Me.SaveSingleTowerBarButtonItem.Enabled = False
        Me.SaveSingleTowerBarButtonItem.Id = 30
        Me.SaveSingleTowerBarButtonItem.ImageIndex = 4
        Me.SaveSingleTowerBarButtonItem.Name = "SaveSingleTowerBarButtonItem"
        '
        'SaveTowerFittingBarButtonItem
        '
        Me.SaveTowerFittingBarButtonItem.Caption = "Save Tower Fitting"
        Me.SaveTowerFittingBarButtonItem.Enabled = False
        Me.SaveTowerFittingBarButtonItem.Id = 31
        Me.SaveTowerFittingBarButtonItem.ImageIndex = 5
        Me.SaveTowerFittingBarButtonItem.Name = "SaveTowerFittingBarButtonItem"
        '
        'SaveTowersMainMenuBarButtonItem
        '
        Me.SaveTowersMainMenuBarButtonItem.ActAsDropDown = True
        Me.SaveTowersMainMenuBarButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.SaveTowersMainMenuBarButtonItem.Caption = "Save Towers"
        Me.SaveTowersMainMenuBarButtonItem.DropDownControl = Me.SaveTowersPopupMenu
        Me.SaveTowersMainMenuBarButtonItem.Enabled = False
        Me.SaveTowersMainMenuBarButtonItem.Id = 32
        Me.SaveTowersMainMenuBarButtonItem.ImageIndex = 3
        Me.SaveTowersMainMenuBarButtonItem.Name = "SaveTowersMainMenuBarButtonItem"
        ToolTipTitleItem3.Text = "Save Towers"
        ToolTipItem3.Appearance.Image = My.Resources.Resources.SaveAllHS
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = My.Resources.Resources.SaveAllHS
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Use these options to save all the towers, save the current tower only, or save ju" & _
            "st the fitting for the displayed tower."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveTowersMainMenuBarButtonItem.SuperTip = SuperToolTip3
        '
        'SaveTowersPopupMenu
        '
        Me.SaveTowersPopupMenu.ItemLinks.Add(Me.SaveAllTowersBarButtonItem)
        Me.SaveTowersPopupMenu.ItemLinks.Add(Me.SaveSingleTowerBarButtonItem)
        Me.SaveTowersPopupMenu.ItemLinks.Add(Me.SaveTowerFittingBarButtonItem)
        Me.SaveTowersPopupMenu.ItemLinks.Add(Me.ExportTowerMenuBarSubItem)
        Me.SaveTowersPopupMenu.Name = "SaveTowersPopupMenu"
        Me.SaveTowersPopupMenu.Ribbon = Me.RibbonControl
        '
        'ExportTowerMenuBarSubItem
        '
        Me.ExportTowerMenuBarSubItem.Caption = "Export Tower As..."
        Me.ExportTowerMenuBarSubItem.Id = 51
        Me.ExportTowerMenuBarSubItem.ImageIndex = 12
        Me.ExportTowerMenuBarSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportAsPlainTextBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportAsBBCodeBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.ExportAsExcelBarButtonItem, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.ExportTowerMenuBarSubItem.Name = "ExportTowerMenuBarSubItem"
        '
        'ExportAsPlainTextBarButtonItem
        '
        Me.ExportAsPlainTextBarButtonItem.Caption = "Plain Text"
        Me.ExportAsPlainTextBarButtonItem.Id = 52
        Me.ExportAsPlainTextBarButtonItem.ImageIndex = 13
        Me.ExportAsPlainTextBarButtonItem.Name = "ExportAsPlainTextBarButtonItem"
        '
        'ExportAsBBCodeBarButtonItem
        '
        Me.ExportAsBBCodeBarButtonItem.Caption = "BBCode"
        Me.ExportAsBBCodeBarButtonItem.Id = 53
        Me.ExportAsBBCodeBarButtonItem.ImageIndex = 14
        Me.ExportAsBBCodeBarButtonItem.Name = "ExportAsBBCodeBarButtonItem"
        '
        'ExportAsExcelBarButtonItem
        '
        Me.ExportAsExcelBarButtonItem.Caption = "Excel Document"
        Me.ExportAsExcelBarButtonItem.Id = 58
        Me.ExportAsExcelBarButtonItem.ImageIndex = 17
        Me.ExportAsExcelBarButtonItem.Name = "ExportAsExcelBarButtonItem"
        '
        'LoadTowersMainMenuBarButtonItem
        '
        Me.LoadTowersMainMenuBarButtonItem.ActAsDropDown = True
        Me.LoadTowersMainMenuBarButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.LoadTowersMainMenuBarButtonItem.Caption = "Load Towers"
        Me.LoadTowersMainMenuBarButtonItem.DropDownControl = Me.LoadTowersPopupMenu
        Me.LoadTowersMainMenuBarButtonItem.Id = 33
        Me.LoadTowersMainMenuBarButtonItem.ImageIndex = 6
        Me.LoadTowersMainMenuBarButtonItem.Name = "LoadTowersMainMenuBarButtonItem"
        ToolTipTitleItem4.Text = "Load Towers"
        ToolTipItem4.Appearance.Image = My.Resources.Resources.OpenSelectedItemHS
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = My.Resources.Resources.OpenSelectedItemHS
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Use these options to load a tower file, load and append to the displayed towers, " & _
            "or load a fitting to the displayed tower."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.LoadTowersMainMenuBarButtonItem.SuperTip = SuperToolTip4
        '
        'LoadTowersPopupMenu
        '
        Me.LoadTowersPopupMenu.ItemLinks.Add(Me.LoadTowersBarButtonItem)
        Me.LoadTowersPopupMenu.ItemLinks.Add(Me.LoadandAddtoExistingBarButtonItem)
        Me.LoadTowersPopupMenu.ItemLinks.Add(Me.LoadFittingtoCurrentTowerBarButtonItem)
        Me.LoadTowersPopupMenu.Name = "LoadTowersPopupMenu"
        Me.LoadTowersPopupMenu.Ribbon = Me.RibbonControl
        '
        'LoadTowersBarButtonItem
        '
        Me.LoadTowersBarButtonItem.Caption = "Load Towers"
        Me.LoadTowersBarButtonItem.Id = 34
        Me.LoadTowersBarButtonItem.ImageIndex = 6
        Me.LoadTowersBarButtonItem.Name = "LoadTowersBarButtonItem"
        '
        'LoadandAddtoExistingBarButtonItem
        '
        Me.LoadandAddtoExistingBarButtonItem.Caption = "Load and Add to Existing"
        Me.LoadandAddtoExistingBarButtonItem.Enabled = False
        Me.LoadandAddtoExistingBarButtonItem.Id = 35
        Me.LoadandAddtoExistingBarButtonItem.ImageIndex = 7
        Me.LoadandAddtoExistingBarButtonItem.Name = "LoadandAddtoExistingBarButtonItem"
        '
        'LoadFittingtoCurrentTowerBarButtonItem
        '
        Me.LoadFittingtoCurrentTowerBarButtonItem.Caption = "Load Fitting to Current Tower"
        Me.LoadFittingtoCurrentTowerBarButtonItem.Enabled = False
        Me.LoadFittingtoCurrentTowerBarButtonItem.Id = 36
        Me.LoadFittingtoCurrentTowerBarButtonItem.ImageIndex = 8
        Me.LoadFittingtoCurrentTowerBarButtonItem.Name = "LoadFittingtoCurrentTowerBarButtonItem"
        '
        'OptionsMainMenuBarButtonItem
        '
        Me.OptionsMainMenuBarButtonItem.ActAsDropDown = True
        Me.OptionsMainMenuBarButtonItem.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.OptionsMainMenuBarButtonItem.Caption = "Options"
        Me.OptionsMainMenuBarButtonItem.DropDownControl = Me.OptionsPopupMenu
        Me.OptionsMainMenuBarButtonItem.Id = 37
        Me.OptionsMainMenuBarButtonItem.ImageIndex = 9
        Me.OptionsMainMenuBarButtonItem.Name = "OptionsMainMenuBarButtonItem"
        ToolTipTitleItem5.Text = "Options"
        ToolTipItem5.Appearance.Image = My.Resources.Resources.OptionsHS
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = My.Resources.Resources.OptionsHS
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Use these options to change how the program acts."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.OptionsMainMenuBarButtonItem.SuperTip = SuperToolTip5
        '
        'OptionsPopupMenu
        '
        Me.OptionsPopupMenu.ItemLinks.Add(Me.SettingsMenuBarSubItem)
        Me.OptionsPopupMenu.ItemLinks.Add(Me.ChangeSkinBarSubItem)
        Me.OptionsPopupMenu.ItemLinks.Add(Me.LoadPOSDataBarButtonItem)
        Me.OptionsPopupMenu.Name = "OptionsPopupMenu"
        Me.OptionsPopupMenu.Ribbon = Me.RibbonControl
        '
        'SettingsMenuBarSubItem
        '
        Me.SettingsMenuBarSubItem.Caption = "Settings"
        Me.SettingsMenuBarSubItem.Id = 56
        Me.SettingsMenuBarSubItem.ImageIndex = 9
        Me.SettingsMenuBarSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.IgnoreChartersBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SavePriceChangesBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetSettingsBarButtonItem)})
        Me.SettingsMenuBarSubItem.Name = "SettingsMenuBarSubItem"
        '
        'IgnoreChartersBarCheckItem
        '
        Me.IgnoreChartersBarCheckItem.Caption = "Ignore Charters in Calculations"
        Me.IgnoreChartersBarCheckItem.Checked = True
        Me.IgnoreChartersBarCheckItem.Description = "Ignores charaters in calculations"
        Me.IgnoreChartersBarCheckItem.Id = 43
        Me.IgnoreChartersBarCheckItem.Name = "IgnoreChartersBarCheckItem"
        '
        'SavePriceChangesBarCheckItem
        '
        Me.SavePriceChangesBarCheckItem.Caption = "Save Price Changes"
        Me.SavePriceChangesBarCheckItem.Checked = True
        Me.SavePriceChangesBarCheckItem.Description = "Saves changes made to the fuel prices on shutdown"
        Me.SavePriceChangesBarCheckItem.Id = 44
        Me.SavePriceChangesBarCheckItem.Name = "SavePriceChangesBarCheckItem"
        '
        'ResetSettingsBarButtonItem
        '
        Me.ResetSettingsBarButtonItem.Caption = "Reset Settings"
        Me.ResetSettingsBarButtonItem.Id = 54
        Me.ResetSettingsBarButtonItem.ImageIndex = 15
        Me.ResetSettingsBarButtonItem.Name = "ResetSettingsBarButtonItem"
        '
        'ChangeSkinBarSubItem
        '
        Me.ChangeSkinBarSubItem.Caption = "Change Skin"
        Me.ChangeSkinBarSubItem.Id = 55
        Me.ChangeSkinBarSubItem.ImageIndex = 16
        Me.ChangeSkinBarSubItem.Name = "ChangeSkinBarSubItem"
        '
        'LoadPOSDataBarButtonItem
        '
        Me.LoadPOSDataBarButtonItem.Caption = "Load POS Data From EVE Servers"
        Me.LoadPOSDataBarButtonItem.Id = 45
        Me.LoadPOSDataBarButtonItem.ImageIndex = 11
        Me.LoadPOSDataBarButtonItem.Name = "LoadPOSDataBarButtonItem"
        '
        'AboutBarButtonItem
        '
        Me.AboutBarButtonItem.Caption = "About My POS"
        Me.AboutBarButtonItem.Id = 39
        Me.AboutBarButtonItem.ImageIndex = 10
        Me.AboutBarButtonItem.Name = "AboutBarButtonItem"
        ToolTipTitleItem6.Text = "About"
        ToolTipItem6.Appearance.Image = My.Resources.Resources.Help
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = My.Resources.Resources.Help
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Select this item to display the About box with information about this program."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.AboutBarButtonItem.SuperTip = SuperToolTip6
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.StatusBarStaticText)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 486)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(742, 23)
        '
        'ClientPanel
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.ClientPanel, DevExpress.Utils.DefaultBoolean.[Default])
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.TowerNameHolderTextEdit)
        Me.ClientPanel.Controls.Add(Me.EntireFormLayoutControl)
        Me.ClientPanel.Controls.Add(Me.SovereigntyHolderComboBox)
        Me.ClientPanel.Controls.Add(Me.CPUHolderTextBox)
        Me.ClientPanel.Controls.Add(Me.LocationHolderTextBox)
        Me.ClientPanel.Controls.Add(Me.PGHolderTextBox)
        Me.ClientPanel.Controls.Add(Me.POSTypeHolderTextBox)
        Me.ClientPanel.Controls.Add(Me.FitmentListViewHolder)
        Me.ClientPanel.Controls.Add(Me.TowerIDHolderTextBox)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 52)
        Me.ClientPanel.LookAndFeel.SkinName = "Black"
        Me.ClientPanel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(742, 457)
        Me.ClientPanel.TabIndex = 2
        '
        'TowerNameHolderTextEdit
        '
        Me.TowerNameHolderTextEdit.Location = New System.Drawing.Point(1051, 203)
        Me.TowerNameHolderTextEdit.Name = "TowerNameHolderTextEdit"
        Me.TowerNameHolderTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.TowerNameHolderTextEdit.TabIndex = 57
        Me.TowerNameHolderTextEdit.TabStop = False
        Me.TowerNameHolderTextEdit.Visible = False
        '
        'EntireFormLayoutControl
        '
        Me.EntireFormLayoutControl.AllowCustomizationMenu = False
        Me.EntireFormLayoutControl.Controls.Add(Me.CPULabel2)
        Me.EntireFormLayoutControl.Controls.Add(Me.PGProgressBar)
        Me.EntireFormLayoutControl.Controls.Add(Me.CPUProgressBar)
        Me.EntireFormLayoutControl.Controls.Add(Me.POSListXtraTabControl)
        Me.EntireFormLayoutControl.Controls.Add(Me.PowergridLabel2)
        Me.EntireFormLayoutControl.Controls.Add(Me.FuelRequirementsTabControl)
        Me.EntireFormLayoutControl.Controls.Add(Me.CPUUsedLabel)
        Me.EntireFormLayoutControl.Controls.Add(Me.PGUsedLabel)
        Me.EntireFormLayoutControl.Controls.Add(Me.CPULabel)
        Me.EntireFormLayoutControl.Controls.Add(Me.PGLabel)
        Me.EntireFormLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntireFormLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.EntireFormLayoutControl.Margin = New System.Windows.Forms.Padding(0)
        Me.EntireFormLayoutControl.Name = "EntireFormLayoutControl"
        Me.EntireFormLayoutControl.Root = Me.LayoutControlGroup2
        Me.EntireFormLayoutControl.Size = New System.Drawing.Size(742, 457)
        Me.EntireFormLayoutControl.TabIndex = 55
        Me.EntireFormLayoutControl.Text = "LayoutControl2"
        '
        'CPULabel2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPULabel2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPULabel2.Location = New System.Drawing.Point(3, 209)
        Me.CPULabel2.Name = "CPULabel2"
        Me.CPULabel2.Size = New System.Drawing.Size(72, 27)
        Me.CPULabel2.TabIndex = 35
        Me.CPULabel2.Text = "CPU:"
        Me.CPULabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PGProgressBar
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PGProgressBar, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PGProgressBar.BorderColor = System.Drawing.Color.Black
        Me.PGProgressBar.FillStyle = MyPOS.XPProgressBar.FillStyles.Solid
        Me.PGProgressBar.Location = New System.Drawing.Point(339, 240)
        Me.PGProgressBar.Maximum = 100
        Me.PGProgressBar.Minimum = 0
        Me.PGProgressBar.Name = "PGProgressBar"
        Me.PGProgressBar.ProgressBarColor = System.Drawing.Color.Green
        Me.PGProgressBar.Size = New System.Drawing.Size(400, 27)
        Me.PGProgressBar.TabIndex = 42
        Me.PGProgressBar.Value = 0
        '
        'CPUProgressBar
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.CPUProgressBar, DevExpress.Utils.DefaultBoolean.[Default])
        Me.CPUProgressBar.BorderColor = System.Drawing.Color.Black
        Me.CPUProgressBar.FillStyle = MyPOS.XPProgressBar.FillStyles.Solid
        Me.CPUProgressBar.Location = New System.Drawing.Point(339, 209)
        Me.CPUProgressBar.Maximum = 100
        Me.CPUProgressBar.Minimum = 0
        Me.CPUProgressBar.Name = "CPUProgressBar"
        Me.CPUProgressBar.ProgressBarColor = System.Drawing.Color.Green
        Me.CPUProgressBar.Size = New System.Drawing.Size(400, 27)
        Me.CPUProgressBar.TabIndex = 54
        Me.CPUProgressBar.Value = 0
        '
        'POSListXtraTabControl
        '
        Me.POSListXtraTabControl.Location = New System.Drawing.Point(3, 3)
        Me.POSListXtraTabControl.Name = "POSListXtraTabControl"
        Me.POSListXtraTabControl.SelectedTabPage = Me.XtraTabPageForPOSFittings
        Me.POSListXtraTabControl.Size = New System.Drawing.Size(736, 202)
        Me.POSListXtraTabControl.TabIndex = 53
        Me.POSListXtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageForPOSFittings})
        '
        'XtraTabPageForPOSFittings
        '
        Me.XtraTabPageForPOSFittings.Name = "XtraTabPageForPOSFittings"
        Me.XtraTabPageForPOSFittings.Size = New System.Drawing.Size(729, 174)
        Me.XtraTabPageForPOSFittings.Text = "Click Add Tower to Begin"
        '
        'PowergridLabel2
        '
        Me.DefaultToolTipController1.SetAllowHtmlText(Me.PowergridLabel2, DevExpress.Utils.DefaultBoolean.[Default])
        Me.PowergridLabel2.Location = New System.Drawing.Point(3, 240)
        Me.PowergridLabel2.Name = "PowergridLabel2"
        Me.PowergridLabel2.Size = New System.Drawing.Size(72, 27)
        Me.PowergridLabel2.TabIndex = 36
        Me.PowergridLabel2.Text = "Powergrid:"
        Me.PowergridLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FuelRequirementsTabControl
        '
        Me.FuelRequirementsTabControl.Location = New System.Drawing.Point(3, 271)
        Me.FuelRequirementsTabControl.Name = "FuelRequirementsTabControl"
        Me.FuelRequirementsTabControl.SelectedTabPage = Me.FuelRequirementsXtraTabPage
        InitializeFuelRequirementsTab()
        InitializeFuelSupplyAndCostsTabs()
        InitializeLayoutAndTowerHolders()
    End Sub

End Class
