' Manages one tower as a tab page. It looks up the tower's CPU and PG capacity in the towers table
' and keeps a list of fitted structures, each with PG, CPU and status columns. A category tree
' lets the user add structures to that list. SetupTowerStats rebuilds a page from saved strings,
' and each edit marks the file modified and passes the list view to MainForm.CalculatePGandCPU. On
' every paint, and whenever the tower changes, the page copies its tower, capacities and list into
' the main form's holder controls, so the main form reads whichever page painted last.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Controls.EditorButton

Public Class XtraPOSTabPage
    Inherits DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Filled by GetTowerCPU from the towers table's CPU column, or 0 when the tower is not found;
    ''' the paint handler uses it as the main form's CPU progress bar maximum.
    ''' </summary>
    Dim mTowerCPU As Integer = 0
    ''' <summary>
    ''' Counterpart of mTowerCPU for the PG column, set by GetTowerPG and used as the PG progress
    ''' bar maximum.
    ''' </summary>
    Dim mTowerPG As Integer = 0

    ''' <summary>
    '''  The Tower's CPU
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property TowerCPU() As Integer
        Get
            TowerCPU = mTowerCPU
        End Get
        Set(ByVal value As Integer)
            mTowerCPU = value

        End Set
    End Property

    ''' <summary>
    '''  The Tower's PowerGrid
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Property TowerPG() As Integer
        Get
            TowerPG = mTowerPG
        End Get
        Set(ByVal value As Integer)
            mTowerPG = value
        End Set
    End Property

    ''' <summary>
    ''' Restores a page from stored strings. Tower capacities are looked up before the fittings are
    ''' loaded, and the statuses must come after the fittings because PopulateFittingsStatus
    ''' addresses rows by position.
    ''' </summary>
    Friend Sub SetupTowerStats(ByVal myTowerName As String, ByVal myLocation As String, ByVal mySOV As String, ByVal myStructures As String, ByVal myStatus As String, ByVal myTowerID As String)
        TowerIDTextEdit.Text = myTowerID
        POSListComboBox.Text = myTowerName
        POSLocationTextBox.Text = myLocation
        ' A stored value of "True" becomes "Level 1" and "False" becomes "None"; any other text,
        ' such as "Level 3", is shown unchanged.
        If mySOV = "True" Then
            SovereigntyComboBox.Text = "Level 1"
        ElseIf mySOV = "False" Then
            SovereigntyComboBox.Text = "None"
        Else
            SovereigntyComboBox.Text = mySOV
        End If
        ' Both lookups go by ItemId, which is resolved from the tower name each time. A name with
        ' no matching row gives Nothing, so no row matches and both capacities end up 0.
        GetTowerCPU(GetTowerItemID(myTowerName))
        GetTowerPG(GetTowerItemID(myTowerName))
        PopulateFittingsListView(myStructures)
        PopulateFittingsStatus(myStatus)
    End Sub

    ''' <summary>
    ''' Expects a comma-separated list of structure ItemIds and appends one row per id, without
    ''' clearing existing rows. For "a,b,a" it adds three rows in that order, each starting
    ''' "Online". An empty string adds nothing.
    ''' </summary>
    Friend Sub PopulateFittingsListView(ByVal myStructures As String)
        If myStructures = "" Then Exit Sub
        Dim myStructureList() As String = Split(myStructures, ",")

        For i = 0 To UBound(myStructureList)
            FitmentListView.Items.Add(GetStructureItemName(myStructureList(i)))
            ' The row's text is the display name, so the ItemId is kept in Tag; the status toggle
            ' and the removal paths leave Tag untouched.
            FitmentListView.Items(FitmentListView.Items.Count - 1).Tag = myStructureList(i)
            ' Sub-item 1 is PG and sub-item 2 is CPU. The status goes in sub-item 3, which the
            ' status handlers read by that index.
            FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add(GetStructurePG(myStructureList(i)).ToString)
            FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add(GetStructureCPU(myStructureList(i)).ToString)
            FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add("Online")
        Next
    End Sub

    ''' <summary>
    ''' Applies a comma-separated status list by position: entry i sets row i's status. "0" maps to
    ''' "Online" and any other text is copied as is, so "0,Offline" gives row 0 Online and row 1
    ''' Offline. The list must not have more entries than there are rows.
    ''' </summary>
    Friend Sub PopulateFittingsStatus(ByVal myStatus As String)
        If myStatus = "" Then Exit Sub
        Dim myStatusList() As String = Split(myStatus, ",")
        For i = 0 To UBound(myStatusList)
            If myStatusList(i) = "0" Then
                FitmentListView.Items(i).SubItems(3).Text = "Online"
            Else
                FitmentListView.Items(i).SubItems(3).Text = myStatusList(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a two-level tree: one root per entry of FittingCatagories, each holding that
    ''' category's structures sorted by ItemName. Roots are added in the same order as the second
    ''' loop walks the categories, so Nodes(i) is always category i's root.
    ''' </summary>
    Private Sub PopulateStructuresTreeView()
        Dim myItemsView As DataView
        With StructuresTreeView
            .Nodes.Clear()
            For i = 0 To UBound(GeneralFunctions.FittingCatagories)
                .Nodes.Add(GeneralFunctions.FittingCatagories(i))
            Next
            For i = 0 To UBound(GeneralFunctions.FittingCatagories)
                myItemsView = New DataView(MyPOS.GeneralFunctions.StructuresDataSet.Tables(0), "CatagoryName='" & GeneralFunctions.FittingCatagories(i) & "'", "ItemName", DataViewRowState.CurrentRows)
                For j = 0 To myItemsView.Count - 1
                    ' The node key is the ItemId and the text is the ItemName. The double-click
                    ' handler reads the key back through SelectedNode.Name.
                    .Nodes(i).Nodes.Add(myItemsView.Item(j)("ItemId").ToString, myItemsView.Item(j)("ItemName").ToString)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    '''  Given the name of a Tower, this function will return the ItemId 
    ''' </summary>
    ''' <param name="ItemName">The ItemName to Search For</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Private Function GetTowerItemID(ByVal ItemName As String) As String
        ' Returns the ItemId of the first row whose ItemName equals the given name, or Nothing
        ' when no row matches.
        Dim myItemsView As New DataView(MyPOS.GeneralFunctions.TowersDataset.Tables(0), "ItemName='" & ItemName & "'", "ItemName", DataViewRowState.CurrentRows)
        If myItemsView.Count > 0 Then
            Return myItemsView.Item(0).Item("ItemId").ToString
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    '''  Given an ItemId of a Tower, this function will find the Tower's PG 
    ''' </summary>
    ''' <param name="ItemId">The ItemId to Search for</param>
    ''' <remarks></remarks>
    Private Sub GetTowerPG(ByVal ItemId As String)
        Dim myItemsView As New DataView(MyPOS.GeneralFunctions.TowersDataset.Tables(0), "ItemId='" & ItemId & "'", "ItemName", DataViewRowState.CurrentRows)
        If myItemsView.Count > 0 Then
            ' Val reads the leading number in the text, so "1250" gives 1250 and text with no
            ' leading digits gives 0.
            mTowerPG = Val(myItemsView.Item(0).Item("PG").ToString)
        Else
            mTowerPG = 0
        End If
    End Sub

    ''' <summary>
    '''  Given an ItemId of a Tower, this function will find the Tower's CPU 
    ''' </summary>
    ''' <param name="ItemId">The ItemId to Search for</param>
    ''' <remarks></remarks>
    Private Sub GetTowerCPU(ByVal ItemId As String)
        Dim myItemsView As New DataView(MyPOS.GeneralFunctions.TowersDataset.Tables(0), "ItemId='" & ItemId & "'", "ItemName", DataViewRowState.CurrentRows)
        If myItemsView.Count > 0 Then
            mTowerCPU = Val(myItemsView.Item(0).Item("CPU").ToString)
        Else
            mTowerCPU = 0
        End If
    End Sub

    ''' <summary>
    '''  Double clicking on an Item in the Fitment ListView will remove that item from the ListView 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FitmentListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FitmentListView.DoubleClick
        ' Removes only the first selected row. The recalculation below still runs when nothing was
        ' selected.
        If FitmentListView.SelectedItems.Count > 0 Then
            FitmentListView.Items.Remove(FitmentListView.SelectedItems(0))
            GeneralFunctions.FileModified = True
            MainForm.UpdateCaption()

        End If
        MainForm.CalculatePGandCPU(Me.FitmentListView)
    End Sub

    Private Sub StructuresTreeView_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles StructuresTreeView.AfterSelect
        Try
            ' With the default "\" path separator, only child nodes have a separator in FullPath.
            ' The add-multiple menu is therefore enabled for structures but not for category
            ' roots.
            If StructuresTreeView.SelectedNode.FullPath.Contains("\") Then
                AddMultipleItemsToTowerToolStripMenuItem.Enabled = True
            Else
                AddMultipleItemsToTowerToolStripMenuItem.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds one row for the selected structure, built the same way as PopulateFittingsListView
    ''' builds its rows. It then re-sorts by the last sorted column, keeping the current order,
    ''' because the list holds no sorter between sorts.
    ''' </summary>
    Private Sub StructuresTreeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StructuresTreeView.DoubleClick
        Try
            If StructuresTreeView.SelectedNode.FullPath.Contains("\") Then
                FitmentListView.Items.Add(StructuresTreeView.SelectedNode.Text.ToString)
                FitmentListView.Items(FitmentListView.Items.Count - 1).Tag = StructuresTreeView.SelectedNode.Name.ToString
                FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add(GetStructurePG(StructuresTreeView.SelectedNode.Name).ToString)
                FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add(GetStructureCPU(StructuresTreeView.SelectedNode.Name).ToString)
                FitmentListView.Items(FitmentListView.Items.Count - 1).SubItems.Add("Online")
                ' Resort=True keeps the current direction, so adding an item does not flip
                ' ascending and descending.
                SortFitmentListView(myLastColumn, True)
                GeneralFunctions.FileModified = True
                MainForm.UpdateCaption()
                MainForm.CalculatePGandCPU(Me.FitmentListView)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first matching structure's ItemName, or Nothing when the id is not in the table.
    ''' </summary>
    Private Function GetStructureItemName(ByVal ItemId As String) As String
        Dim myItemView As New DataView(GeneralFunctions.StructuresDataSet.Tables(0), "ItemId='" & ItemId & "'", "ItemId", DataViewRowState.CurrentRows)
        If myItemView.Count > 0 Then
            Return myItemView.Item(0)("ItemName").ToString
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the structure's PG, parsed with Val, or 0 for an unknown id; GetStructureCPU below
    ''' works the same way for CPU.
    ''' </summary>
    Private Function GetStructurePG(ByVal ItemId As String) As Integer
        Dim myItemsView As New DataView(MyPOS.GeneralFunctions.StructuresDataSet.Tables(0), "ItemId='" & ItemId & "'", "ItemName", DataViewRowState.CurrentRows)
        If myItemsView.Count > 0 Then
            Return Val(myItemsView.Item(0).Item("PG").ToString)
        Else
            Return 0
        End If
    End Function

    Private Function GetStructureCPU(ByVal ItemId As String) As Integer
        Dim myItemsView As New DataView(MyPOS.GeneralFunctions.StructuresDataSet.Tables(0), "ItemId='" & ItemId & "'", "ItemName", DataViewRowState.CurrentRows)
        If myItemsView.Count > 0 Then
            Return Val(myItemsView.Item(0).Item("CPU").ToString)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The controls are attached to this page by hand after InitializeComponent. The tree and tower
    ''' list are filled before the first calculation, which runs on an empty fitting list.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Controls.Add(SplitContainerControl)
        Me.Controls.Add(POSListComboBox)
        Me.Controls.Add(POSLocationTextBox)
        Me.Controls.Add(TowerIDTextEdit)

        SplitContainerControl.Panel1.Controls.Add(StructuresTreeView)
        SplitContainerControl.Panel2.Controls.Add(FitmentListView)
        Me.Controls.Add(SovereigntyComboBox)
        PopulateStructuresTreeView()
        PopulateTowerCombo()
        Me.Controls.Add(POSEquipmentLayoutControl)
        MainForm.CalculatePGandCPU(Me.FitmentListView)
    End Sub

    ''' <summary>
    ''' Runs on every repaint and copies this page's tower, location, sovereignty and totals into
    ''' the main form's holders.
    ''' </summary>
    Friend Sub POSTabPage_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Paint
        MainForm.TowerIDHolderTextBox.Text = TowerIDTextEdit.Text
        ' A tower id longer than one character locks the tower choice and relabels the field
        ' "Tower (API):". An empty or one-character id leaves the combo editable.
        If TowerIDTextEdit.Text.Length > 1 Then
            POSListComboBox.Enabled = False
            TowerListLayoutControlItem.Text = "Tower (API):"
        Else
            POSListComboBox.Enabled = True
            TowerListLayoutControlItem.Text = "Tower:"
        End If
        MainForm.POSTypeHolderTextBox.Text = POSListComboBox.Text
        MainForm.LocationHolderTextBox.Text = POSLocationTextBox.Text
        MainForm.TowerNameHolderTextEdit.Text = Me.Text
        MainForm.SovereigntyHolderComboBox.Text = SovereigntyComboBox.Text
        MainForm.CPUHolderTextBox.Text = mTowerCPU.ToString
        MainForm.PGHolderTextBox.Text = mTowerPG.ToString
        ' The progress bar maxima follow this page's capacities, so an unknown tower sets both to
        ' 0.
        MainForm.CPUProgressBar.Maximum = mTowerCPU
        MainForm.PGProgressBar.Maximum = mTowerPG
        MainForm.CPULabel.Text = mTowerCPU.ToString
        MainForm.PGLabel.Text = mTowerPG.ToString
        ' Hands the main form this page's list view, so later main-form work acts on whichever
        ' page painted last.
        MainForm.FitmentListViewHolder = FitmentListView
        MainForm.CalculatePGandCPU(Me.FitmentListView)
    End Sub

    Private Sub POSLocationTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles POSLocationTextBox.TextChanged
        MainForm.LocationHolderTextBox.Text = POSLocationTextBox.Text
    End Sub

    Private Sub SovereigntyComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SovereigntyComboBox.SelectedIndexChanged
        ' Mirrors the selection by index, so both combos must list their items in the same order.
        MainForm.SovereigntyHolderComboBox.SelectedIndex = SovereigntyComboBox.SelectedIndex
    End Sub

    ''' <summary>
    ''' Updates the context menu for the selection: the toggle caption names the status the first
    ''' selected row would switch to, and the remove entry is shown only when a row is selected.
    ''' </summary>
    Private Sub FitmentListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FitmentListView.SelectedIndexChanged
        If FitmentListView.SelectedItems.Count > 0 Then
            RemoveItemToolStripMenuItem.Enabled = True
            RemoveItemToolStripMenuItem.Visible = True
            RemoveItemToolStripSeparator.Visible = True
            If FitmentListView.SelectedItems(0).SubItems(3).Text = "Online" Then
                OnlineOfflineToggleFitmentMenuItem.Text = "Offline"
            Else
                OnlineOfflineToggleFitmentMenuItem.Text = "Online"
            End If
        Else
            OnlineOfflineToggleFitmentMenuItem.Text = "Nothing Selected"
            RemoveItemToolStripMenuItem.Enabled = False
            RemoveItemToolStripMenuItem.Visible = False
            RemoveItemToolStripSeparator.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Toggles only the first selected row between "Online" and "Offline"; any other status text,
    ''' such as a stored value, becomes "Online".
    ''' </summary>
    Private Sub OnlineOfflineToggleFitmentMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineOfflineToggleFitmentMenuItem.Click
        If FitmentListView.SelectedItems.Count > 0 Then
            If FitmentListView.SelectedItems(0).SubItems(3).Text = "Online" Then
                FitmentListView.SelectedItems(0).SubItems(3).Text = "Offline"
            Else
                FitmentListView.SelectedItems(0).SubItems(3).Text = "Online"
            End If
            ' Calls the selection handler directly so the toggle caption matches the new status.
            FitmentListView_SelectedIndexChanged(Me, New System.EventArgs)
            GeneralFunctions.FileModified = True
            MainForm.UpdateCaption()
            MainForm.CalculatePGandCPU(Me.FitmentListView)
        End If
    End Sub


    Private Sub FitmentListView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles FitmentListView.ColumnClick
        ' Clicking the same column again reverses the direction, and clicking a new column sorts
        ' ascending.
        SortFitmentListView(e.Column)
    End Sub

    ''' <summary>
    ''' Copy of the last sorted column that the double-click handler can read to re-sort after
    ''' adding a row. It starts at 0.
    ''' </summary>
    Private myLastColumn As Integer = 0
    ''' <summary>
    ''' Sorts the list once by the given column. The Static locals keep the last column and
    ''' direction for each page. Resort reuses the stored direction. Otherwise a repeat column flips
    ''' it: column 1 clicked twice sorts ascending, then descending, and then column 2 sorts
    ''' ascending.
    ''' </summary>
    Private Sub SortFitmentListView(ByVal ColumnNumber As Integer, Optional ByVal Resort As Boolean = False)
        'A static variable to hold which was the last column
        Static mLastColumn As Integer = -1
        'A static variable to hold the order (ascending vs descending
        Static mOrder As SortOrder = SortOrder.Ascending
        Dim mNewOrder As SortOrder

        If Resort Then
            mNewOrder = mOrder
        ElseIf mLastColumn = ColumnNumber Then
            'If we're sorting by the same column as last time
            'To toggle the order
            If mOrder = Windows.Forms.SortOrder.Ascending Then
                mNewOrder = SortOrder.Descending
            Else
                mNewOrder = SortOrder.Ascending
            End If
        Else
            'New column, default to ascending
            mNewOrder = SortOrder.Ascending
        End If
        ' The column's Tag picks the comparer. "Numeric" and "String" are handled; any other tag
        ' assigns no sorter, so no sort happens.
        Dim columnType As String = FitmentListView.Columns(ColumnNumber).Tag.ToString()
        If columnType = "Numeric" Then
            ' Assigning ListViewItemSorter makes the ListView sort at once.
            FitmentListView.ListViewItemSorter = New ListViewNumericSort(ColumnNumber, mNewOrder)
        ElseIf columnType = "String" Then
            FitmentListView.ListViewItemSorter = New ListViewStringSort(ColumnNumber, mNewOrder)
        End If
        myLastColumn = ColumnNumber
        'Save the static variables for later
        mLastColumn = ColumnNumber
        mOrder = mNewOrder
        ' Clearing the sorter means rows added later stay where they are added until the list is
        ' sorted again.
        FitmentListView.ListViewItemSorter = Nothing

    End Sub

    Private Sub RemoveItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemToolStripMenuItem.Click
        If FitmentListView.SelectedItems.Count > 0 Then
            ' Same removal path as a double-click on a row.
            FitmentListView.Items.Remove(FitmentListView.SelectedItems(0))
            GeneralFunctions.FileModified = True
            MainForm.UpdateCaption()
        End If
        MainForm.CalculatePGandCPU(Me.FitmentListView)
    End Sub

    ''' <summary>
    ''' Shared handler for the one-to-eight menu items. The clicked item is matched by its ToString
    ''' text, so each item's text must be distinct. An unmatched sender leaves the count at 0 and
    ''' adds nothing.
    ''' </summary>
    Private Sub AddMultiples_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddOneItemToTowerToolStripMenuItem.Click, AddTwoItemsToTowerToolStripMenuItem.Click, AddThreeItemsToTowerToolStripMenuItem.Click, AddFourItemsToTowerToolStripMenuItem.Click, AddFiveItemsToTowerToolStripMenuItem.Click, AddSixItemsToTowerToolStripMenuItem.Click, AddSevenItemsToTowerToolStripMenuItem.Click, AddEightItemsToTowerToolStripMenuItem.Click
        Dim myNumberToAdd As Integer
        Select Case sender.ToString
            Case AddOneItemToTowerToolStripMenuItem.ToString
                myNumberToAdd = 1
            Case AddTwoItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 2
            Case AddThreeItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 3
            Case AddFourItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 4
            Case AddFiveItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 5
            Case AddSixItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 6
            Case AddSevenItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 7
            Case AddEightItemsToTowerToolStripMenuItem.ToString
                myNumberToAdd = 8
        End Select

        For i = 1 To myNumberToAdd
            ' Each pass repeats a tree double-click, so picking "three" adds three rows of the
            ' selected structure and re-sorts after each one.
            StructuresTreeView_DoubleClick(Me, New System.EventArgs)
        Next
    End Sub

    ''' <summary>
    ''' Recomputes the capacities for the new tower, then calls the paint handler directly to push
    ''' them to the main form straight away.
    ''' </summary>
    Private Sub POSListComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles POSListComboBox.SelectedIndexChanged
        GetTowerCPU(GetTowerItemID(POSListComboBox.Text))
        GetTowerPG(GetTowerItemID(POSListComboBox.Text))
        POSTabPage_Paint(Me, New System.EventArgs)
        MainForm.CalculatePGandCPU(Me.FitmentListView)
    End Sub

    ''' <summary>
    ''' Lists only tower names that contain "Control Tower", sorted alphabetically.
    ''' </summary>
    Private Sub PopulateTowerCombo()
        Me.POSListComboBox.Properties.Items.Clear()
        For i As Integer = 0 To MyPOS.GeneralFunctions.TowersDataset.Tables("Towers").Rows.Count - 1
            If InStr(MyPOS.GeneralFunctions.TowersDataset.Tables("Towers").Rows(i)("ItemName").ToString, "Control Tower") > 0 Then
                POSListComboBox.Properties.Items.Add(MyPOS.GeneralFunctions.TowersDataset.Tables("Towers").Rows(i)("ItemName").ToString)
            End If
        Next
        POSListComboBox.Properties.Sorted = True

    End Sub


    Private Sub RenameTabToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenameTabToolStripMenuItem.Click
        Dim NewNameInputBox As New InputBoxForm
        With NewNameInputBox
            .DialogTitle = "New Tower Name"
            .TowerNameTextEdit.Text = Me.Text
            .StringToDisplay = "Enter a new tower name:"
            .ShowDialog()
            ' The page caption takes whatever text the dialog returns.
            Me.Text = .StringToReturn
            .Dispose()
        End With
        ' Updates the main form's holder at once rather than waiting for the next paint.
        MainForm.TowerNameHolderTextEdit.Text = Me.Text
    End Sub

End Class
