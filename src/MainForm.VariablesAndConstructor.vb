' Holds the main ribbon form's state fields and its construction and disposal, which build the
' designer controls and later release them.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraBars.Ribbon
Imports System.Data.SqlClient
Imports EveApi
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "General Variables"
    Dim TowerCount As Integer = 0
    Dim CalculateAll As Boolean = False
    Dim CurrentFile As String = "Untitled"
    Dim myFuelLeftForCopy As String = ""

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not from the finalizer, and
        ' only if a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

End Class
