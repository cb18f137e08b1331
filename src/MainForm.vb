' Declares the ribbon form's layout items, labels, progress bar, text editor and ribbon export
' button as WithEvents fields, so that Handles clauses in the class can bind to their events.
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
#Region " Windows Form Designer generated code "

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, and WithEvents lets
    ''' Handles clauses attach to their events.
    ''' </summary>
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TowerM3ForFuelReqsProgressBarControl As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TowerNameHolderTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportAsExcelBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CurrentTowerStatusLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
#End Region

    ''' <summary>
    ''' This field sits outside the designer region and holds 0.0 until something assigns it, since
    ''' Double fields default to zero.
    ''' </summary>
    Private SpaceTaken As Double
End Class
