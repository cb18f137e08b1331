' Plain stand-in for Excel (a host program that is not to be had here), with only what My POS's
' export calls. It keeps the cells written and, while Visible, shows the newest sheet in a window:
' the sheet's name as its title and the cells in a grid.
Namespace Microsoft.Office.Interop.Excel
    Public Enum XlWindowState
        xlMaximized = -4137
        xlMinimized = -4140
        xlNormal = -4143
    End Enum

    <Global.System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Private mVisible As Boolean
        Friend Window As Form
        Friend Grid As DataGridView

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ''' <summary>
        ''' WindowState is only stored and never changes the window, while Excel's maximizes or
        ''' minimizes its own window.
        ''' </summary>
        Public Property WindowState As XlWindowState
        Public ReadOnly Property Workbooks As Workbooks

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If value AndAlso Window Is Nothing Then
                    Window = New Form With {.Text = "Excel", .Width = 640, .Height = 400}
                    Grid = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
                    Window.Controls.Add(Grid)
                End If
                If Window IsNot Nothing Then Window.Visible = value
            End Set
        End Property

        ''' <summary>Shows a sheet's cells in the window, when there is one.</summary>
        Friend Sub Show(ByVal sheet As Worksheet)
            If Window Is Nothing Then Return
            Window.Text = sheet.Name
            Grid.Rows.Clear()
            Grid.ColumnCount = Math.Max(1, sheet.ColumnCount)
            For row As Integer = 1 To sheet.RowCount
                Dim values(Grid.ColumnCount - 1) As Object
                For column As Integer = 1 To sheet.ColumnCount
                    values(column - 1) = sheet.Cells(row, column)
                Next
                Grid.Rows.Add(values)
            Next
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly mApplication As Application
        Friend Sub New(ByVal application As Application)
            mApplication = application
        End Sub
        Public Function Add() As Workbook
            Return New Workbook(mApplication)
        End Function
    End Class

    Public Class Workbook
        Friend Sub New(ByVal application As Application)
            Sheets = New Sheets(application)
        End Sub
        Public ReadOnly Property Sheets As Sheets
    End Class

    Public Class Sheets
        Private ReadOnly mApplication As Application
        Friend Sub New(ByVal application As Application)
            mApplication = application
        End Sub
        Private mCount As Integer
        Public Function Add() As Worksheet
            mCount += 1
            Dim sheet As New Worksheet(mApplication, "Sheet" & mCount)
            mApplication.Show(sheet)
            Return sheet
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly mApplication As Application
        Private ReadOnly mCells As New Dictionary(Of Point, Object)
        Private mName As String
        Friend RowCount, ColumnCount As Integer

        Friend Sub New(ByVal application As Application, ByVal name As String)
            mApplication = application
            mName = name
        End Sub

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
                mApplication.Show(Me)
            End Set
        End Property

        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                ' The getter gives the stored value itself, or Nothing for a cell never written,
                ' while Excel's Cells gives a Range object.
                Dim value As Object = Nothing
                mCells.TryGetValue(New Point(column, row), value)
                Return value
            End Get
            Set(ByVal value As Object)
                mCells(New Point(column, row)) = value
                RowCount = Math.Max(RowCount, row)
                ColumnCount = Math.Max(ColumnCount, column)
                mApplication.Show(Me)
            End Set
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(mApplication)
            End Get
        End Property

        Public Class Range
            Private ReadOnly mApplication As Application
            Friend Sub New(ByVal application As Application)
                mApplication = application
            End Sub
            ''' <summary>Widens the shown columns to their contents.</summary>
            Public Sub AutoFit()
                If mApplication.Grid IsNot Nothing Then mApplication.Grid.AutoResizeColumns()
            End Sub
        End Class
    End Class

    Friend Structure Point
        Friend Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.X = x
            Me.Y = y
        End Sub
        Friend X, Y As Integer
    End Structure
End Namespace
