<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogForm))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.YesSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.NoSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.OKSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.YesButtonLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.NoButtonLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.CancelButtonLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.OKButtonLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YesButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OKButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.info
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Size = New System.Drawing.Size(338, 52)
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 52)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(338, 174)
        Me.ClientPanel.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.YesSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.NoSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.CancelSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.OKSimpleButton)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(338, 174)
        Me.LayoutControl1.TabIndex = 13
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(8)
        Me.LabelControl1.MinimumSize = New System.Drawing.Size(0, 100)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(315, 118)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "LabelControl1"
        '
        'YesSimpleButton
        '
        Me.YesSimpleButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.YesSimpleButton.Location = New System.Drawing.Point(96, 146)
        Me.YesSimpleButton.Name = "YesSimpleButton"
        Me.YesSimpleButton.Size = New System.Drawing.Size(68, 22)
        Me.YesSimpleButton.StyleController = Me.LayoutControl1
        Me.YesSimpleButton.TabIndex = 9
        Me.YesSimpleButton.Text = "&Yes"
        '
        'NoSimpleButton
        '
        Me.NoSimpleButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NoSimpleButton.Location = New System.Drawing.Point(175, 146)
        Me.NoSimpleButton.Name = "NoSimpleButton"
        Me.NoSimpleButton.Size = New System.Drawing.Size(68, 22)
        Me.NoSimpleButton.StyleController = Me.LayoutControl1
        Me.NoSimpleButton.TabIndex = 11
        Me.NoSimpleButton.Text = "&No"
        '
        'CancelSimpleButton
        '
        Me.CancelSimpleButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelSimpleButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelSimpleButton.Location = New System.Drawing.Point(254, 146)
        Me.CancelSimpleButton.Name = "CancelSimpleButton"
        Me.CancelSimpleButton.Size = New System.Drawing.Size(68, 22)
        Me.CancelSimpleButton.StyleController = Me.LayoutControl1
        Me.CancelSimpleButton.TabIndex = 10
        Me.CancelSimpleButton.Text = "&Cancel"
        '
        'OKSimpleButton
        '
        Me.OKSimpleButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OKSimpleButton.Location = New System.Drawing.Point(17, 146)
        Me.OKSimpleButton.Name = "OKSimpleButton"
        Me.OKSimpleButton.Size = New System.Drawing.Size(68, 22)
        Me.OKSimpleButton.StyleController = Me.LayoutControl1
        Me.OKSimpleButton.TabIndex = 12
        Me.OKSimpleButton.Text = "&OK"
        Me.OKSimpleButton.Visible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.YesButtonLayoutControlItem, Me.NoButtonLayoutControlItem, Me.LayoutControlItem5, Me.CancelButtonLayoutControlItem, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.OKButtonLayoutControlItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(338, 174)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'YesButtonLayoutControlItem
        '
        Me.YesButtonLayoutControlItem.Control = Me.YesSimpleButton
        Me.YesButtonLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.YesButtonLayoutControlItem.CustomizationFormText = "LayoutControlItem2"
        Me.YesButtonLayoutControlItem.Location = New System.Drawing.Point(89, 139)
        Me.YesButtonLayoutControlItem.Name = "YesButtonLayoutControlItem"
        Me.YesButtonLayoutControlItem.ShowInCustomizationForm = False
        Me.YesButtonLayoutControlItem.Size = New System.Drawing.Size(79, 33)
        Me.YesButtonLayoutControlItem.Text = "YesButtonLayoutControlItem"
        Me.YesButtonLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.YesButtonLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.YesButtonLayoutControlItem.TextToControlDistance = 0
        Me.YesButtonLayoutControlItem.TextVisible = False
        '
        'NoButtonLayoutControlItem
        '
        Me.NoButtonLayoutControlItem.Control = Me.NoSimpleButton
        Me.NoButtonLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.NoButtonLayoutControlItem.CustomizationFormText = "LayoutControlItem3"
        Me.NoButtonLayoutControlItem.Location = New System.Drawing.Point(168, 139)
        Me.NoButtonLayoutControlItem.Name = "NoButtonLayoutControlItem"
        Me.NoButtonLayoutControlItem.ShowInCustomizationForm = False
        Me.NoButtonLayoutControlItem.Size = New System.Drawing.Size(79, 33)
        Me.NoButtonLayoutControlItem.Text = "NoButtonLayoutControlItem"
        Me.NoButtonLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NoButtonLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NoButtonLayoutControlItem.TextToControlDistance = 0
        Me.NoButtonLayoutControlItem.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControl1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.ShowInCustomizationForm = False
        Me.LayoutControlItem5.Size = New System.Drawing.Size(336, 139)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'CancelButtonLayoutControlItem
        '
        Me.CancelButtonLayoutControlItem.Control = Me.CancelSimpleButton
        Me.CancelButtonLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.CancelButtonLayoutControlItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelButtonLayoutControlItem.Location = New System.Drawing.Point(247, 139)
        Me.CancelButtonLayoutControlItem.Name = "CancelButtonLayoutControlItem"
        Me.CancelButtonLayoutControlItem.ShowInCustomizationForm = False
        Me.CancelButtonLayoutControlItem.Size = New System.Drawing.Size(79, 33)
        Me.CancelButtonLayoutControlItem.Text = "CancelButtonLayoutControlItem"
        Me.CancelButtonLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CancelButtonLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonLayoutControlItem.TextToControlDistance = 0
        Me.CancelButtonLayoutControlItem.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.ShowInCustomizationForm = False
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(326, 139)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.ShowInCustomizationForm = False
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'OKButtonLayoutControlItem
        '
        Me.OKButtonLayoutControlItem.Control = Me.OKSimpleButton
        Me.OKButtonLayoutControlItem.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.OKButtonLayoutControlItem.CustomizationFormText = "LayoutControlItem4"
        Me.OKButtonLayoutControlItem.Location = New System.Drawing.Point(10, 139)
        Me.OKButtonLayoutControlItem.Name = "OKButtonLayoutControlItem"
        Me.OKButtonLayoutControlItem.ShowInCustomizationForm = False
        Me.OKButtonLayoutControlItem.Size = New System.Drawing.Size(79, 33)
        Me.OKButtonLayoutControlItem.Text = "OKButtonLayoutControlItem"
        Me.OKButtonLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.OKButtonLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OKButtonLayoutControlItem.TextToControlDistance = 0
        Me.OKButtonLayoutControlItem.TextVisible = False
        '
        'DialogForm
        '
        Me.AcceptButton = Me.OKSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelSimpleButton
        Me.ClientSize = New System.Drawing.Size(338, 226)
        Me.ControlBox = False
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogForm"
        Me.Ribbon = Me.RibbonControl
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogForm"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YesButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OKButtonLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NoSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents YesSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OKSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents YesButtonLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NoButtonLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OKButtonLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonLayoutControlItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
