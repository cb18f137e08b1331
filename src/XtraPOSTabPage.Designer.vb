<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraPOSTabPage
    Inherits DevExpress.XtraTab.XtraTabPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.POSEquipmentLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.POSLocationTextBox = New DevExpress.XtraEditors.TextEdit
        Me.SovereigntyComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.SplitContainerControl = New DevExpress.XtraEditors.SplitContainerControl
        Me.StructuresTreeView = New System.Windows.Forms.TreeView
        Me.StructuresContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMultipleItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddOneItemToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddTwoItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddThreeItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddFourItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddFiveItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddSixItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddSevenItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddEightItemsToTowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FitmentListView = New System.Windows.Forms.ListView
        Me.ItemColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.PowergridColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.CPUColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.StatusColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.FitmentContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnlineOfflineToggleFitmentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveItemToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.POSListComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TowerListLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SovereigntyLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LocationLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.TowerIDTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.TabRenameContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.POSEquipmentLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.POSEquipmentLayoutControl.SuspendLayout()
        CType(Me.POSLocationTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SovereigntyComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl.SuspendLayout()
        Me.StructuresContextMenuStrip.SuspendLayout()
        Me.FitmentContextMenuStrip.SuspendLayout()
        CType(Me.POSListComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TowerListLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SovereigntyLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TowerIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRenameContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'POSEquipmentLayoutControl
        '
        Me.POSEquipmentLayoutControl.AllowCustomizationMenu = False
        Me.POSEquipmentLayoutControl.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.POSEquipmentLayoutControl.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.POSEquipmentLayoutControl.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.POSEquipmentLayoutControl.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.POSEquipmentLayoutControl.Controls.Add(Me.POSLocationTextBox)
        Me.POSEquipmentLayoutControl.Controls.Add(Me.SovereigntyComboBox)
        Me.POSEquipmentLayoutControl.Controls.Add(Me.SplitContainerControl)
        Me.POSEquipmentLayoutControl.Controls.Add(Me.POSListComboBox)
        Me.POSEquipmentLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.POSEquipmentLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.POSEquipmentLayoutControl.Name = "POSEquipmentLayoutControl"
        Me.POSEquipmentLayoutControl.Root = Me.LayoutControlGroup1
        Me.POSEquipmentLayoutControl.Size = New System.Drawing.Size(680, 454)
        Me.POSEquipmentLayoutControl.TabIndex = 0
        Me.POSEquipmentLayoutControl.Text = "LayoutControl1"
        '
        'POSLocationTextBox
        '
        Me.POSLocationTextBox.Location = New System.Drawing.Point(406, 7)
        Me.POSLocationTextBox.Name = "POSLocationTextBox"
        Me.POSLocationTextBox.Size = New System.Drawing.Size(102, 20)
        Me.POSLocationTextBox.StyleController = Me.POSEquipmentLayoutControl
        Me.POSLocationTextBox.TabIndex = 1
        '
        'SovereigntyComboBox
        '
        Me.SovereigntyComboBox.Location = New System.Drawing.Point(586, 7)
        Me.SovereigntyComboBox.Name = "SovereigntyComboBox"
        Me.SovereigntyComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SovereigntyComboBox.Properties.Items.AddRange(New Object() {"None", "Level 1", "Level 2", "Level 3", "Level 4"})
        Me.SovereigntyComboBox.Size = New System.Drawing.Size(88, 20)
        Me.SovereigntyComboBox.StyleController = Me.POSEquipmentLayoutControl
        Me.SovereigntyComboBox.TabIndex = 7
        '
        'SplitContainerControl
        '
        Me.SplitContainerControl.Location = New System.Drawing.Point(7, 38)
        Me.SplitContainerControl.Name = "SplitContainerControl"
        '
        'SplitContainerControl.Panel1
        '
        Me.SplitContainerControl.Panel1.Controls.Add(Me.StructuresTreeView)
        Me.SplitContainerControl.Panel1.MinSize = 200
        Me.SplitContainerControl.Panel1.Text = "Panel1"
        '
        'SplitContainerControl.Panel2
        '
        Me.SplitContainerControl.Panel2.Controls.Add(Me.FitmentListView)
        Me.SplitContainerControl.Panel2.MinSize = 200
        Me.SplitContainerControl.Panel2.Text = "Panel2"
        Me.SplitContainerControl.Size = New System.Drawing.Size(667, 410)
        Me.SplitContainerControl.SplitterPosition = 300
        Me.SplitContainerControl.TabIndex = 5
        Me.SplitContainerControl.Text = "SplitContainerControl1"
        '
        'StructuresTreeView
        '
        Me.StructuresTreeView.ContextMenuStrip = Me.StructuresContextMenuStrip
        Me.StructuresTreeView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StructuresTreeView.Location = New System.Drawing.Point(0, 0)
        Me.StructuresTreeView.Name = "StructuresTreeView"
        Me.StructuresTreeView.Size = New System.Drawing.Size(300, 410)
        Me.StructuresTreeView.TabIndex = 0
        '
        'StructuresContextMenuStrip
        '
        Me.StructuresContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMultipleItemsToTowerToolStripMenuItem})
        Me.StructuresContextMenuStrip.Name = "StructuresContextMenuStrip"
        Me.StructuresContextMenuStrip.Size = New System.Drawing.Size(149, 26)
        '
        'AddMultipleItemsToTowerToolStripMenuItem
        '
        Me.AddMultipleItemsToTowerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddOneItemToTowerToolStripMenuItem, Me.AddTwoItemsToTowerToolStripMenuItem, Me.AddThreeItemsToTowerToolStripMenuItem, Me.AddFourItemsToTowerToolStripMenuItem, Me.AddFiveItemsToTowerToolStripMenuItem, Me.AddSixItemsToTowerToolStripMenuItem, Me.AddSevenItemsToTowerToolStripMenuItem, Me.AddEightItemsToTowerToolStripMenuItem})
        Me.AddMultipleItemsToTowerToolStripMenuItem.Enabled = False
        Me.AddMultipleItemsToTowerToolStripMenuItem.Name = "AddMultipleItemsToTowerToolStripMenuItem"
        Me.AddMultipleItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AddMultipleItemsToTowerToolStripMenuItem.Text = "Add Multiples"
        '
        'AddOneItemToTowerToolStripMenuItem
        '
        Me.AddOneItemToTowerToolStripMenuItem.Name = "AddOneItemToTowerToolStripMenuItem"
        Me.AddOneItemToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddOneItemToTowerToolStripMenuItem.Text = "Add 1 to Tower"
        '
        'AddTwoItemsToTowerToolStripMenuItem
        '
        Me.AddTwoItemsToTowerToolStripMenuItem.Name = "AddTwoItemsToTowerToolStripMenuItem"
        Me.AddTwoItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddTwoItemsToTowerToolStripMenuItem.Text = "Add 2 to Tower"
        '
        'AddThreeItemsToTowerToolStripMenuItem
        '
        Me.AddThreeItemsToTowerToolStripMenuItem.Name = "AddThreeItemsToTowerToolStripMenuItem"
        Me.AddThreeItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddThreeItemsToTowerToolStripMenuItem.Text = "Add 3 to Tower"
        '
        'AddFourItemsToTowerToolStripMenuItem
        '
        Me.AddFourItemsToTowerToolStripMenuItem.Name = "AddFourItemsToTowerToolStripMenuItem"
        Me.AddFourItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddFourItemsToTowerToolStripMenuItem.Text = "Add 4 to Tower"
        '
        'AddFiveItemsToTowerToolStripMenuItem
        '
        Me.AddFiveItemsToTowerToolStripMenuItem.Name = "AddFiveItemsToTowerToolStripMenuItem"
        Me.AddFiveItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddFiveItemsToTowerToolStripMenuItem.Text = "Add 5 to Tower"
        '
        'AddSixItemsToTowerToolStripMenuItem
        '
        Me.AddSixItemsToTowerToolStripMenuItem.Name = "AddSixItemsToTowerToolStripMenuItem"
        Me.AddSixItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddSixItemsToTowerToolStripMenuItem.Text = "Add 6 to Tower"
        '
        'AddSevenItemsToTowerToolStripMenuItem
        '
        Me.AddSevenItemsToTowerToolStripMenuItem.Name = "AddSevenItemsToTowerToolStripMenuItem"
        Me.AddSevenItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddSevenItemsToTowerToolStripMenuItem.Text = "Add 7 to Tower"
        '
        'AddEightItemsToTowerToolStripMenuItem
        '
        Me.AddEightItemsToTowerToolStripMenuItem.Name = "AddEightItemsToTowerToolStripMenuItem"
        Me.AddEightItemsToTowerToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddEightItemsToTowerToolStripMenuItem.Text = "Add 8 to Tower"
        '
        'FitmentListView
        '
        Me.FitmentListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ItemColumnHeader, Me.PowergridColumnHeader, Me.CPUColumnHeader, Me.StatusColumnHeader})
        Me.FitmentListView.ContextMenuStrip = Me.FitmentContextMenuStrip
        Me.FitmentListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FitmentListView.FullRowSelect = True
        Me.FitmentListView.Location = New System.Drawing.Point(0, 0)
        Me.FitmentListView.MultiSelect = False
        Me.FitmentListView.Name = "FitmentListView"
        Me.FitmentListView.Size = New System.Drawing.Size(361, 410)
        Me.FitmentListView.TabIndex = 0
        Me.FitmentListView.UseCompatibleStateImageBehavior = False
        Me.FitmentListView.View = System.Windows.Forms.View.Details
        '
        'ItemColumnHeader
        '
        Me.ItemColumnHeader.Tag = "String"
        Me.ItemColumnHeader.Text = "Item"
        Me.ItemColumnHeader.Width = 160
        '
        'PowergridColumnHeader
        '
        Me.PowergridColumnHeader.Tag = "Numeric"
        Me.PowergridColumnHeader.Text = "Powergrid"
        Me.PowergridColumnHeader.Width = 73
        '
        'CPUColumnHeader
        '
        Me.CPUColumnHeader.Tag = "Numeric"
        Me.CPUColumnHeader.Text = "CPU"
        Me.CPUColumnHeader.Width = 72
        '
        'StatusColumnHeader
        '
        Me.StatusColumnHeader.Tag = "String"
        Me.StatusColumnHeader.Text = "Status"
        '
        'FitmentContextMenuStrip
        '
        Me.FitmentContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineOfflineToggleFitmentMenuItem, Me.RemoveItemToolStripSeparator, Me.RemoveItemToolStripMenuItem})
        Me.FitmentContextMenuStrip.Name = "FitmentContextMenuStrip"
        Me.FitmentContextMenuStrip.Size = New System.Drawing.Size(167, 54)
        '
        'OnlineOfflineToggleFitmentMenuItem
        '
        Me.OnlineOfflineToggleFitmentMenuItem.Name = "OnlineOfflineToggleFitmentMenuItem"
        Me.OnlineOfflineToggleFitmentMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.OnlineOfflineToggleFitmentMenuItem.Text = "Nothing Selected"
        '
        'RemoveItemToolStripSeparator
        '
        Me.RemoveItemToolStripSeparator.Name = "RemoveItemToolStripSeparator"
        Me.RemoveItemToolStripSeparator.Size = New System.Drawing.Size(163, 6)
        Me.RemoveItemToolStripSeparator.Visible = False
        '
        'RemoveItemToolStripMenuItem
        '
        Me.RemoveItemToolStripMenuItem.Name = "RemoveItemToolStripMenuItem"
        Me.RemoveItemToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RemoveItemToolStripMenuItem.Text = "Remove"
        Me.RemoveItemToolStripMenuItem.Visible = False
        '
        'POSListComboBox
        '
        Me.POSListComboBox.Location = New System.Drawing.Point(74, 7)
        Me.POSListComboBox.Name = "POSListComboBox"
        Me.POSListComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.POSListComboBox.Size = New System.Drawing.Size(192, 20)
        Me.POSListComboBox.StyleController = Me.POSEquipmentLayoutControl
        Me.POSListComboBox.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TowerListLayoutControlItem, Me.LayoutControlItem2, Me.SovereigntyLayoutControlItem, Me.EmptySpaceItem1, Me.LocationLayoutControlItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(680, 454)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TowerListLayoutControlItem
        '
        Me.TowerListLayoutControlItem.Control = Me.POSListComboBox
        Me.TowerListLayoutControlItem.CustomizationFormText = "Tower:"
        Me.TowerListLayoutControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TowerListLayoutControlItem.Name = "TowerListLayoutControlItem"
        Me.TowerListLayoutControlItem.Size = New System.Drawing.Size(270, 31)
        Me.TowerListLayoutControlItem.Text = "Tower:"
        Me.TowerListLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.TowerListLayoutControlItem.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SplitContainerControl
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(678, 421)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'SovereigntyLayoutControlItem
        '
        Me.SovereigntyLayoutControlItem.Control = Me.SovereigntyComboBox
        Me.SovereigntyLayoutControlItem.CustomizationFormText = "Sovereignty:"
        Me.SovereigntyLayoutControlItem.Location = New System.Drawing.Point(512, 0)
        Me.SovereigntyLayoutControlItem.Name = "SovereigntyLayoutControlItem"
        Me.SovereigntyLayoutControlItem.Size = New System.Drawing.Size(166, 31)
        Me.SovereigntyLayoutControlItem.Text = "Sovereignty:"
        Me.SovereigntyLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.SovereigntyLayoutControlItem.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(270, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(62, 31)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LocationLayoutControlItem
        '
        Me.LocationLayoutControlItem.Control = Me.POSLocationTextBox
        Me.LocationLayoutControlItem.CustomizationFormText = "Location:"
        Me.LocationLayoutControlItem.Location = New System.Drawing.Point(332, 0)
        Me.LocationLayoutControlItem.Name = "LocationLayoutControlItem"
        Me.LocationLayoutControlItem.Size = New System.Drawing.Size(180, 31)
        Me.LocationLayoutControlItem.Text = "Location:"
        Me.LocationLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.LocationLayoutControlItem.TextSize = New System.Drawing.Size(62, 13)
        '
        'TowerIDTextEdit
        '
        Me.TowerIDTextEdit.EditValue = "0"
        Me.TowerIDTextEdit.Enabled = False
        Me.TowerIDTextEdit.Location = New System.Drawing.Point(0, 0)
        Me.TowerIDTextEdit.Name = "TowerIDTextEdit"
        Me.TowerIDTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.TowerIDTextEdit.TabIndex = 0
        Me.TowerIDTextEdit.TabStop = False
        Me.TowerIDTextEdit.Visible = False
        '
        'TabRenameContextMenuStrip
        '
        Me.TabRenameContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameTabToolStripMenuItem})
        Me.TabRenameContextMenuStrip.Name = "TabRenameContextMenuStrip"
        Me.TabRenameContextMenuStrip.Size = New System.Drawing.Size(180, 26)
        '
        'RenameTabToolStripMenuItem
        '
        Me.RenameTabToolStripMenuItem.Name = "RenameTabToolStripMenuItem"
        Me.RenameTabToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.RenameTabToolStripMenuItem.Text = "Rename This Tower"
        '
        'Appearance
        '
        Me.Appearance.PageClient.BackColor = System.Drawing.SystemColors.Window
        Me.Appearance.PageClient.Options.UseBackColor = True
        Me.ContextMenuStrip = Me.TabRenameContextMenuStrip
        Me.Size = New System.Drawing.Size(651, 350)
        CType(Me.POSEquipmentLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.POSEquipmentLayoutControl.ResumeLayout(False)
        CType(Me.POSLocationTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SovereigntyComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl.ResumeLayout(False)
        Me.StructuresContextMenuStrip.ResumeLayout(False)
        Me.FitmentContextMenuStrip.ResumeLayout(False)
        CType(Me.POSListComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TowerListLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SovereigntyLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TowerIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRenameContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents POSEquipmentLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents POSLocationTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SovereigntyComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SplitContainerControl As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents POSListComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TowerListLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SovereigntyLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LocationLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StructuresTreeView As System.Windows.Forms.TreeView
    Friend WithEvents FitmentListView As System.Windows.Forms.ListView
    Friend WithEvents ItemColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowergridColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents CPUColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents FitmentContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnlineOfflineToggleFitmentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveItemToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StructuresContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddMultipleItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddOneItemToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTwoItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddThreeItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFourItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFiveItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddSixItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddSevenItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddEightItemsToTowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TowerIDTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabRenameContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenameTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
