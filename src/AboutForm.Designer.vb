<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Me.ClientPanel = New DevExpress.XtraEditors.PanelControl()
        Me.NameLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.VersionLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.AuthorLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.CloseAboutSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClientPanel
        '
        Me.ClientPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ClientPanel.Controls.Add(Me.NameLabelControl)
        Me.ClientPanel.Controls.Add(Me.VersionLabelControl)
        Me.ClientPanel.Controls.Add(Me.AuthorLabelControl)
        Me.ClientPanel.Controls.Add(Me.CloseAboutSimpleButton)
        Me.ClientPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientPanel.Location = New System.Drawing.Point(0, 0)
        Me.ClientPanel.Name = "ClientPanel"
        Me.ClientPanel.Size = New System.Drawing.Size(300, 130)
        Me.ClientPanel.TabIndex = 0
        '
        'NameLabelControl
        '
        Me.NameLabelControl.Location = New System.Drawing.Point(12, 12)
        Me.NameLabelControl.Name = "NameLabelControl"
        Me.NameLabelControl.TabIndex = 1
        Me.NameLabelControl.Text = "My POS"
        '
        'VersionLabelControl
        '
        Me.VersionLabelControl.Location = New System.Drawing.Point(12, 36)
        Me.VersionLabelControl.Name = "VersionLabelControl"
        Me.VersionLabelControl.TabIndex = 2
        Me.VersionLabelControl.Text = "Version"
        '
        'AuthorLabelControl
        '
        Me.AuthorLabelControl.Location = New System.Drawing.Point(12, 60)
        Me.AuthorLabelControl.Name = "AuthorLabelControl"
        Me.AuthorLabelControl.TabIndex = 3
        Me.AuthorLabelControl.Text = "My POS by Example Studio"
        '
        'CloseAboutSimpleButton
        '
        Me.CloseAboutSimpleButton.Location = New System.Drawing.Point(191, 95)
        Me.CloseAboutSimpleButton.Name = "CloseAboutSimpleButton"
        Me.CloseAboutSimpleButton.Size = New System.Drawing.Size(97, 23)
        Me.CloseAboutSimpleButton.TabIndex = 0
        Me.CloseAboutSimpleButton.Text = "&Close"
        '
        'AboutForm
        '
        Me.AcceptButton = Me.CloseAboutSimpleButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 130)
        Me.Controls.Add(Me.ClientPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About My POS"
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClientPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NameLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VersionLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AuthorLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseAboutSimpleButton As DevExpress.XtraEditors.SimpleButton
End Class
