<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TowerAPIForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TowerAPIForm))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.APIKeyTextBox = New DevExpress.XtraEditors.TextEdit
        Me.APIInfoLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.UserIDTextBox = New DevExpress.XtraEditors.TextEdit
        Me.CharacterIDTextBox = New DevExpress.XtraEditors.TextEdit
        Me.LookupAccountSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.CharactersComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.MyEVEAPILinkLabel = New System.Windows.Forms.LinkLabel
        Me.CorpIDTextBox = New System.Windows.Forms.TextBox
        Me.CorpNameTextBox = New System.Windows.Forms.TextBox
        Me.HeaderInfoLabel = New System.Windows.Forms.Label
        Me.APIInfoGroupControl = New DevExpress.XtraEditors.GroupControl
        Me.TowerInfoGroupControl = New DevExpress.XtraEditors.GroupControl
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.TowerCheckedListBoxControl = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.AddSelectedTowersSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.FindTowerDataSimpleButton = New DevExpress.XtraEditors.SimpleButton
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItemForTowerInfo = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ProxyInfoGroupControl = New DevExpress.XtraEditors.GroupControl
        Me.ProxyInfoLayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.ProxySettingsRadioGroup = New DevExpress.XtraEditors.RadioGroup
        Me.HTTPProxyTextBox = New DevExpress.XtraEditors.TextEdit
        Me.HTTPPortTextBox = New DevExpress.XtraEditors.TextEdit
        Me.DomainandUserTextBox = New DevExpress.XtraEditors.TextEdit
        Me.PasswordTextBox = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ProxyInfoEmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LastTowerAPICallLabelControl = New DevExpress.XtraEditors.LabelControl
        CType(Me.APIKeyTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APIInfoLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.APIInfoLayoutControl.SuspendLayout()
        CType(Me.UserIDTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CharacterIDTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CharactersComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.APIInfoGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.APIInfoGroupControl.SuspendLayout()
        CType(Me.TowerInfoGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TowerInfoGroupControl.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TowerCheckedListBoxControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemForTowerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyInfoGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProxyInfoGroupControl.SuspendLayout()
        CType(Me.ProxyInfoLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProxyInfoLayoutControl.SuspendLayout()
        CType(Me.ProxySettingsRadioGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HTTPProxyTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HTTPPortTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DomainandUserTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyInfoEmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.cassa_logo_64x64
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Size = New System.Drawing.Size(601, 52)
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'APIKeyTextBox
        '
        Me.APIKeyTextBox.Location = New System.Drawing.Point(97, 40)
        Me.APIKeyTextBox.Name = "APIKeyTextBox"
        Me.APIKeyTextBox.Size = New System.Drawing.Size(468, 20)
        Me.APIKeyTextBox.StyleController = Me.APIInfoLayoutControl
        Me.APIKeyTextBox.TabIndex = 1
        '
        'APIInfoLayoutControl
        '
        Me.APIInfoLayoutControl.AllowCustomizationMenu = False
        Me.APIInfoLayoutControl.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.APIInfoLayoutControl.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.APIInfoLayoutControl.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.APIInfoLayoutControl.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.APIInfoLayoutControl.Controls.Add(Me.UserIDTextBox)
        Me.APIInfoLayoutControl.Controls.Add(Me.CharacterIDTextBox)
        Me.APIInfoLayoutControl.Controls.Add(Me.LookupAccountSimpleButton)
        Me.APIInfoLayoutControl.Controls.Add(Me.CharactersComboBox)
        Me.APIInfoLayoutControl.Controls.Add(Me.APIKeyTextBox)
        Me.APIInfoLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.APIInfoLayoutControl.Location = New System.Drawing.Point(2, 20)
        Me.APIInfoLayoutControl.Name = "APIInfoLayoutControl"
        Me.APIInfoLayoutControl.Root = Me.LayoutControlGroup2
        Me.APIInfoLayoutControl.Size = New System.Drawing.Size(571, 98)
        Me.APIInfoLayoutControl.TabIndex = 46
        Me.APIInfoLayoutControl.Text = "APIInfoLayoutControl"
        '
        'UserIDTextBox
        '
        Me.UserIDTextBox.Location = New System.Drawing.Point(97, 7)
        Me.UserIDTextBox.Name = "UserIDTextBox"
        Me.UserIDTextBox.Size = New System.Drawing.Size(368, 20)
        Me.UserIDTextBox.StyleController = Me.APIInfoLayoutControl
        Me.UserIDTextBox.TabIndex = 0
        '
        'CharacterIDTextBox
        '
        Me.CharacterIDTextBox.Location = New System.Drawing.Point(434, 71)
        Me.CharacterIDTextBox.Name = "CharacterIDTextBox"
        Me.CharacterIDTextBox.Size = New System.Drawing.Size(131, 20)
        Me.CharacterIDTextBox.StyleController = Me.APIInfoLayoutControl
        Me.CharacterIDTextBox.TabIndex = 3
        '
        'LookupAccountSimpleButton
        '
        Me.LookupAccountSimpleButton.Location = New System.Drawing.Point(476, 7)
        Me.LookupAccountSimpleButton.Name = "LookupAccountSimpleButton"
        Me.LookupAccountSimpleButton.Size = New System.Drawing.Size(89, 22)
        Me.LookupAccountSimpleButton.StyleController = Me.APIInfoLayoutControl
        ToolTipTitleItem1.Text = "Lookup Account"
        ToolTipItem1.Appearance.Image = My.Resources.Resources.search4people
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.Image = My.Resources.Resources.search4people
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Looks up the characters associated with the User ID and API key you have entered."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LookupAccountSimpleButton.SuperTip = SuperToolTip1
        Me.LookupAccountSimpleButton.TabIndex = 43
        Me.LookupAccountSimpleButton.Text = "Lookup Account"
        '
        'CharactersComboBox
        '
        Me.CharactersComboBox.Location = New System.Drawing.Point(97, 71)
        Me.CharactersComboBox.Name = "CharactersComboBox"
        Me.CharactersComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CharactersComboBox.Size = New System.Drawing.Size(236, 20)
        Me.CharactersComboBox.StyleController = Me.APIInfoLayoutControl
        Me.CharactersComboBox.TabIndex = 2
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowCustomizeChildren = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(571, 98)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UserIDTextBox
        Me.LayoutControlItem6.CustomizationFormText = "Uesr ID:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.ShowInCustomizationForm = False
        Me.LayoutControlItem6.Size = New System.Drawing.Size(469, 33)
        Me.LayoutControlItem6.Text = "User ID:"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LookupAccountSimpleButton
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(469, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.ShowInCustomizationForm = False
        Me.LayoutControlItem7.Size = New System.Drawing.Size(100, 33)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.APIKeyTextBox
        Me.LayoutControlItem8.CustomizationFormText = "API Key:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.ShowInCustomizationForm = False
        Me.LayoutControlItem8.Size = New System.Drawing.Size(569, 31)
        Me.LayoutControlItem8.Text = "API Key:"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CharacterIDTextBox
        Me.LayoutControlItem10.CustomizationFormText = "ID:"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(337, 64)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.ShowInCustomizationForm = False
        Me.LayoutControlItem10.Size = New System.Drawing.Size(232, 32)
        Me.LayoutControlItem10.Text = "ID:"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CharactersComboBox
        Me.LayoutControlItem9.CustomizationFormText = "Character to use:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.ShowInCustomizationForm = False
        Me.LayoutControlItem9.Size = New System.Drawing.Size(337, 32)
        Me.LayoutControlItem9.Text = "Character to use:"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(85, 13)
        '
        'MyEVEAPILinkLabel
        '
        Me.MyEVEAPILinkLabel.AutoSize = True
        Me.MyEVEAPILinkLabel.Location = New System.Drawing.Point(11, 79)
        Me.MyEVEAPILinkLabel.Name = "MyEVEAPILinkLabel"
        Me.MyEVEAPILinkLabel.Size = New System.Drawing.Size(225, 13)
        Me.MyEVEAPILinkLabel.TabIndex = 39
        Me.MyEVEAPILinkLabel.TabStop = True
        Me.MyEVEAPILinkLabel.Text = "http://myeve.eve-online.com/api/default.asp"
        '
        'CorpIDTextBox
        '
        Me.CorpIDTextBox.Location = New System.Drawing.Point(393, 75)
        Me.CorpIDTextBox.Name = "CorpIDTextBox"
        Me.CorpIDTextBox.Size = New System.Drawing.Size(71, 21)
        Me.CorpIDTextBox.TabIndex = 38
        Me.CorpIDTextBox.Visible = False
        '
        'CorpNameTextBox
        '
        Me.CorpNameTextBox.Location = New System.Drawing.Point(272, 75)
        Me.CorpNameTextBox.Name = "CorpNameTextBox"
        Me.CorpNameTextBox.Size = New System.Drawing.Size(91, 21)
        Me.CorpNameTextBox.TabIndex = 37
        Me.CorpNameTextBox.Visible = False
        '
        'HeaderInfoLabel
        '
        Me.HeaderInfoLabel.Location = New System.Drawing.Point(12, 56)
        Me.HeaderInfoLabel.Name = "HeaderInfoLabel"
        Me.HeaderInfoLabel.Size = New System.Drawing.Size(543, 23)
        Me.HeaderInfoLabel.TabIndex = 28
        Me.HeaderInfoLabel.Text = "To retrieve corp information you must use a Full Access API Key for a character t" & _
            "hat has director or CEO roles"
        '
        'APIInfoGroupControl
        '
        Me.APIInfoGroupControl.Controls.Add(Me.APIInfoLayoutControl)
        Me.APIInfoGroupControl.Location = New System.Drawing.Point(8, 103)
        Me.APIInfoGroupControl.Name = "APIInfoGroupControl"
        Me.APIInfoGroupControl.Size = New System.Drawing.Size(575, 120)
        Me.APIInfoGroupControl.TabIndex = 46
        Me.APIInfoGroupControl.Text = "API Information"
        '
        'TowerInfoGroupControl
        '
        Me.TowerInfoGroupControl.Controls.Add(Me.LayoutControl1)
        Me.TowerInfoGroupControl.Location = New System.Drawing.Point(8, 248)
        Me.TowerInfoGroupControl.Name = "TowerInfoGroupControl"
        Me.TowerInfoGroupControl.Size = New System.Drawing.Size(575, 150)
        Me.TowerInfoGroupControl.TabIndex = 47
        Me.TowerInfoGroupControl.Text = "Tower Information"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.TowerCheckedListBoxControl)
        Me.LayoutControl1.Controls.Add(Me.AddSelectedTowersSimpleButton)
        Me.LayoutControl1.Controls.Add(Me.FindTowerDataSimpleButton)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 20)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup3
        Me.LayoutControl1.Size = New System.Drawing.Size(571, 128)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TowerCheckedListBoxControl
        '
        Me.TowerCheckedListBoxControl.Location = New System.Drawing.Point(7, 7)
        Me.TowerCheckedListBoxControl.Name = "TowerCheckedListBoxControl"
        Me.TowerCheckedListBoxControl.Size = New System.Drawing.Size(558, 82)
        Me.TowerCheckedListBoxControl.StyleController = Me.LayoutControl1
        Me.TowerCheckedListBoxControl.TabIndex = 2
        '
        'AddSelectedTowersSimpleButton
        '
        Me.AddSelectedTowersSimpleButton.Enabled = False
        Me.AddSelectedTowersSimpleButton.Location = New System.Drawing.Point(451, 100)
        Me.AddSelectedTowersSimpleButton.Name = "AddSelectedTowersSimpleButton"
        Me.AddSelectedTowersSimpleButton.Size = New System.Drawing.Size(114, 22)
        Me.AddSelectedTowersSimpleButton.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Save Tower Data"
        ToolTipItem2.Appearance.Image = My.Resources.Resources.SaveAsWebPageHS
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = My.Resources.Resources.SaveAsWebPageHS
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Attempts to retrieve the towers you have selected from CCP and add them to the fit" & _
            "ting screen."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddSelectedTowersSimpleButton.SuperTip = SuperToolTip2
        Me.AddSelectedTowersSimpleButton.TabIndex = 1
        Me.AddSelectedTowersSimpleButton.Text = "Add Selected Towers"
        '
        'FindTowerDataSimpleButton
        '
        Me.FindTowerDataSimpleButton.Enabled = False
        Me.FindTowerDataSimpleButton.Location = New System.Drawing.Point(7, 100)
        Me.FindTowerDataSimpleButton.Name = "FindTowerDataSimpleButton"
        Me.FindTowerDataSimpleButton.Size = New System.Drawing.Size(92, 22)
        Me.FindTowerDataSimpleButton.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Find Tower Data"
        ToolTipItem3.Appearance.Image = My.Resources.Resources.search4files
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = My.Resources.Resources.search4files
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Once a valid API account is entered this will attempt to retrieve tower informatio" & _
            "n for your corporation."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "CCP does not provide fitting data, only basic items such as tower type and locatio" & _
            "n."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.FindTowerDataSimpleButton.SuperTip = SuperToolTip3
        Me.FindTowerDataSimpleButton.TabIndex = 0
        Me.FindTowerDataSimpleButton.Text = "Find Tower Data"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AllowCustomizeChildren = False
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.EmptySpaceItemForTowerInfo, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(571, 128)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.TowerCheckedListBoxControl
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.ShowInCustomizationForm = False
        Me.LayoutControlItem13.Size = New System.Drawing.Size(569, 93)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItemForTowerInfo
        '
        Me.EmptySpaceItemForTowerInfo.CustomizationFormText = "EmptySpaceItemForTowerInfo"
        Me.EmptySpaceItemForTowerInfo.Location = New System.Drawing.Point(103, 93)
        Me.EmptySpaceItemForTowerInfo.Name = "EmptySpaceItemForTowerInfo"
        Me.EmptySpaceItemForTowerInfo.ShowInCustomizationForm = False
        Me.EmptySpaceItemForTowerInfo.Size = New System.Drawing.Size(341, 33)
        Me.EmptySpaceItemForTowerInfo.Text = "EmptySpaceItemForTowerInfo"
        Me.EmptySpaceItemForTowerInfo.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.AddSelectedTowersSimpleButton
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(444, 93)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.ShowInCustomizationForm = False
        Me.LayoutControlItem11.Size = New System.Drawing.Size(125, 33)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.FindTowerDataSimpleButton
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.ShowInCustomizationForm = False
        Me.LayoutControlItem12.Size = New System.Drawing.Size(103, 33)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'ProxyInfoGroupControl
        '
        Me.ProxyInfoGroupControl.Controls.Add(Me.ProxyInfoLayoutControl)
        Me.ProxyInfoGroupControl.Location = New System.Drawing.Point(8, 404)
        Me.ProxyInfoGroupControl.Name = "ProxyInfoGroupControl"
        Me.ProxyInfoGroupControl.Size = New System.Drawing.Size(575, 104)
        Me.ProxyInfoGroupControl.TabIndex = 49
        Me.ProxyInfoGroupControl.Text = "Proxy Information"
        '
        'ProxyInfoLayoutControl
        '
        Me.ProxyInfoLayoutControl.AllowCustomizationMenu = False
        Me.ProxyInfoLayoutControl.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ProxyInfoLayoutControl.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.ProxyInfoLayoutControl.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ProxyInfoLayoutControl.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.ProxyInfoLayoutControl.Controls.Add(Me.ProxySettingsRadioGroup)
        Me.ProxyInfoLayoutControl.Controls.Add(Me.HTTPProxyTextBox)
        Me.ProxyInfoLayoutControl.Controls.Add(Me.HTTPPortTextBox)
        Me.ProxyInfoLayoutControl.Controls.Add(Me.DomainandUserTextBox)
        Me.ProxyInfoLayoutControl.Controls.Add(Me.PasswordTextBox)
        Me.ProxyInfoLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProxyInfoLayoutControl.Location = New System.Drawing.Point(2, 20)
        Me.ProxyInfoLayoutControl.Name = "ProxyInfoLayoutControl"
        Me.ProxyInfoLayoutControl.Root = Me.LayoutControlGroup1
        Me.ProxyInfoLayoutControl.Size = New System.Drawing.Size(571, 82)
        Me.ProxyInfoLayoutControl.TabIndex = 23
        Me.ProxyInfoLayoutControl.Text = "LayoutControl1"
        '
        'ProxySettingsRadioGroup
        '
        Me.ProxySettingsRadioGroup.EditValue = 0
        Me.ProxySettingsRadioGroup.Location = New System.Drawing.Point(7, 7)
        Me.ProxySettingsRadioGroup.Name = "ProxySettingsRadioGroup"
        Me.ProxySettingsRadioGroup.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProxySettingsRadioGroup.Properties.Appearance.Options.UseBackColor = True
        Me.ProxySettingsRadioGroup.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProxySettingsRadioGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "&Direct connection"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "&Auto-detect proxy settings"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "&Manual proxy configuration")})
        Me.ProxySettingsRadioGroup.Size = New System.Drawing.Size(171, 69)
        Me.ProxySettingsRadioGroup.StyleController = Me.ProxyInfoLayoutControl
        Me.ProxySettingsRadioGroup.TabIndex = 0
        '
        'HTTPProxyTextBox
        '
        Me.HTTPProxyTextBox.Location = New System.Drawing.Point(265, 25)
        Me.HTTPProxyTextBox.Name = "HTTPProxyTextBox"
        Me.HTTPProxyTextBox.Size = New System.Drawing.Size(118, 20)
        Me.HTTPProxyTextBox.StyleController = Me.ProxyInfoLayoutControl
        Me.HTTPProxyTextBox.TabIndex = 1
        '
        'HTTPPortTextBox
        '
        Me.HTTPPortTextBox.Location = New System.Drawing.Point(470, 25)
        Me.HTTPPortTextBox.Name = "HTTPPortTextBox"
        Me.HTTPPortTextBox.Size = New System.Drawing.Size(95, 20)
        Me.HTTPPortTextBox.StyleController = Me.ProxyInfoLayoutControl
        Me.HTTPPortTextBox.TabIndex = 2
        '
        'DomainandUserTextBox
        '
        Me.DomainandUserTextBox.Location = New System.Drawing.Point(265, 56)
        Me.DomainandUserTextBox.Name = "DomainandUserTextBox"
        Me.DomainandUserTextBox.Size = New System.Drawing.Size(118, 20)
        Me.DomainandUserTextBox.StyleController = Me.ProxyInfoLayoutControl
        Me.DomainandUserTextBox.TabIndex = 3
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(470, 56)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(95, 20)
        Me.PasswordTextBox.StyleController = Me.ProxyInfoLayoutControl
        Me.PasswordTextBox.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AllowCustomizeChildren = False
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.ProxyInfoEmptySpaceItem, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(571, 82)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ProxySettingsRadioGroup
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.ShowInCustomizationForm = False
        Me.LayoutControlItem1.Size = New System.Drawing.Size(182, 80)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.HTTPProxyTextBox
        Me.LayoutControlItem2.CustomizationFormText = "Proxy:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(182, 18)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.ShowInCustomizationForm = False
        Me.LayoutControlItem2.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem2.Text = "Proxy:"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'ProxyInfoEmptySpaceItem
        '
        Me.ProxyInfoEmptySpaceItem.CustomizationFormText = "ProxyInfoEmptySpaceItem"
        Me.ProxyInfoEmptySpaceItem.Location = New System.Drawing.Point(182, 0)
        Me.ProxyInfoEmptySpaceItem.Name = "ProxyInfoEmptySpaceItem"
        Me.ProxyInfoEmptySpaceItem.ShowInCustomizationForm = False
        Me.ProxyInfoEmptySpaceItem.Size = New System.Drawing.Size(387, 18)
        Me.ProxyInfoEmptySpaceItem.Text = "ProxyInfoEmptySpaceItem"
        Me.ProxyInfoEmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.HTTPPortTextBox
        Me.LayoutControlItem3.CustomizationFormText = "Port:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(387, 18)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(182, 31)
        Me.LayoutControlItem3.Text = "Port:"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DomainandUserTextBox
        Me.LayoutControlItem4.CustomizationFormText = "Domain \ User:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(182, 49)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(205, 31)
        Me.LayoutControlItem4.Text = "Domain \ User:"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PasswordTextBox
        Me.LayoutControlItem5.CustomizationFormText = "Password:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(387, 49)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(182, 31)
        Me.LayoutControlItem5.Text = "Password:"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'LastTowerAPICallLabelControl
        '
        Me.LastTowerAPICallLabelControl.Location = New System.Drawing.Point(15, 229)
        Me.LastTowerAPICallLabelControl.Name = "LastTowerAPICallLabelControl"
        Me.LastTowerAPICallLabelControl.Size = New System.Drawing.Size(365, 13)
        Me.LastTowerAPICallLabelControl.TabIndex = 51
        Me.LastTowerAPICallLabelControl.Text = "The API for tower data is only available every 6 hours.  Last call was: Never"
        '
        'TowerAPIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 520)
        Me.Controls.Add(Me.ProxyInfoGroupControl)
        Me.Controls.Add(Me.TowerInfoGroupControl)
        Me.Controls.Add(Me.CorpIDTextBox)
        Me.Controls.Add(Me.APIInfoGroupControl)
        Me.Controls.Add(Me.LastTowerAPICallLabelControl)
        Me.Controls.Add(Me.RibbonControl)
        Me.Controls.Add(Me.CorpNameTextBox)
        Me.Controls.Add(Me.HeaderInfoLabel)
        Me.Controls.Add(Me.MyEVEAPILinkLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TowerAPIForm"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Get Tower Info"
        CType(Me.APIKeyTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APIInfoLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.APIInfoLayoutControl.ResumeLayout(False)
        CType(Me.UserIDTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CharacterIDTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CharactersComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.APIInfoGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.APIInfoGroupControl.ResumeLayout(False)
        CType(Me.TowerInfoGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TowerInfoGroupControl.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TowerCheckedListBoxControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemForTowerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyInfoGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProxyInfoGroupControl.ResumeLayout(False)
        CType(Me.ProxyInfoLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProxyInfoLayoutControl.ResumeLayout(False)
        CType(Me.ProxySettingsRadioGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HTTPProxyTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HTTPPortTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DomainandUserTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyInfoEmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents MyEVEAPILinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents CorpIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CorpNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeaderInfoLabel As System.Windows.Forms.Label
    Friend WithEvents APIKeyTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserIDTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookupAccountSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CharacterIDTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CharactersComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents APIInfoGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TowerInfoGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FindTowerDataSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddSelectedTowersSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProxyInfoGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HTTPPortTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HTTPProxyTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DomainandUserTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProxySettingsRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProxyInfoLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProxyInfoEmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents APIInfoLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TowerCheckedListBoxControl As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastTowerAPICallLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItemForTowerInfo As DevExpress.XtraLayout.EmptySpaceItem
End Class
