Partial Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents LoadTowersBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LoadandAddtoExistingBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LoadFittingtoCurrentTowerBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OptionsMainMenuBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveTowersPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents LoadTowersPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents OptionsPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents AboutBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents IgnoreChartersBarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SavePriceChangesBarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItemBottonOfFuelCostsLayout As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LoadPOSDataBarButtonItem As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents TowerIDHolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FillFuelReqsSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DownloadFuelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExportTowerMenuBarSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportAsPlainTextBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportAsBBCodeBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ResetSettingsBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ChangeSkinBarSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SettingsMenuBarSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents EmptySpaceItemBottomOfFuelSupplyLayout As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem

    Friend WithEvents MechanicalPartsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IsotopesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RoboticsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CoolantLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EnrichedUraniumLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OxygenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LiquidOzoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeavyWaterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartersLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents IntervalComboBox As DevExpress.XtraEditors.ComboBoxEdit
End Class
