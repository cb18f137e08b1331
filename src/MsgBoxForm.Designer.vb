<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MsgBoxForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MsgBoxForm))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.DisplayLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.CloseMegBoxFormSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DontShowMeThisAgainCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.DontShowMeThisAgainCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationIcon = Global.MyPOS.My.Resources.Resources.info
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Size = New System.Drawing.Size(397, 52)
        Me.RibbonControl.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.DisplayLabelControl)
        Me.ClientPanel.Controls.Add(Me.CloseMegBoxFormSimpleButton)
        Me.ClientPanel.Controls.Add(Me.DontShowMeThisAgainCheckEdit)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 52)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(397, 190)
        Me.ClientPanel.TabIndex = 2
        '
        'DisplayLabelControl
        '
        Me.DisplayLabelControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DisplayLabelControl.Location = New System.Drawing.Point(10, 6)
        Me.DisplayLabelControl.Name = "DisplayLabelControl"
        Me.DisplayLabelControl.Size = New System.Drawing.Size(375, 13)
        Me.DisplayLabelControl.TabIndex = 3
        Me.DisplayLabelControl.Text = "LabelControl1"
        '
        'CloseMegBoxFormSimpleButton
        '
        Me.CloseMegBoxFormSimpleButton.Location = New System.Drawing.Point(286, 155)
        Me.CloseMegBoxFormSimpleButton.Name = "CloseMegBoxFormSimpleButton"
        Me.CloseMegBoxFormSimpleButton.Size = New System.Drawing.Size(97, 23)
        Me.CloseMegBoxFormSimpleButton.TabIndex = 1
        Me.CloseMegBoxFormSimpleButton.Text = "&Close"
        '
        'DontShowMeThisAgainCheckEdit
        '
        Me.DontShowMeThisAgainCheckEdit.Location = New System.Drawing.Point(10, 160)
        Me.DontShowMeThisAgainCheckEdit.Name = "DontShowMeThisAgainCheckEdit"
        Me.DontShowMeThisAgainCheckEdit.Properties.Caption = "Don't show me this again"
        Me.DontShowMeThisAgainCheckEdit.Size = New System.Drawing.Size(162, 18)
        Me.DontShowMeThisAgainCheckEdit.TabIndex = 0
        '
        'MsgBoxForm
        '
        Me.AcceptButton = Me.CloseMegBoxFormSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(397, 242)
        Me.Controls.Add(Me.ClientPanel)
        Me.Controls.Add(Me.RibbonControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MsgBoxForm"
        Me.Ribbon = Me.RibbonControl
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DefaultDialogBox"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.DontShowMeThisAgainCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents DontShowMeThisAgainCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CloseMegBoxFormSimpleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DisplayLabelControl As DevExpress.XtraEditors.LabelControl
End Class
