#Region "ListViewColumnSorter Class"
''' <summary>
''' This class is an implementation of the 'IComparer' interface.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    ''' <summary>
    ''' Specifies the column to be sorted
    ''' </summary>
    Private mSortColumn As Integer
    ''' <summary>
    ''' Specifies the order in which to sort (i.e. 'Ascending').
    ''' </summary>
    Private mSortOrder As SortOrder
    ''' <summary>
    ''' Specifies the order in which to sort (i.e. 'Ascending').
    ''' </summary>
    Enum SortOrder
        ''' <summary>
        ''' Compare reverses only for Descending, so any other value, including an unset zero,
        ''' sorts ascending.
        ''' </summary>
        Ascending = 0
        Descending = 1
    End Enum
    ''' <summary>
    ''' Class constructor.  Initializes various elements
    ''' </summary>
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        ' Initialize the column and the sort order
        mSortColumn = sortColumn
        ' Inside this class SortOrder means the nested enum above, so callers must pass that
        ' type.
        mSortOrder = sortOrder
    End Sub
    ''' <summary>
    ''' This method is inherited from the IComparer interface.  It compares the two objects passed as dates.
    ''' </summary>
    ''' <param name="x">First object to be compared</param>
    ''' <param name="y">Second object to be compared</param>
    ''' <returns>The result of the comparison. "0" if equal, negative if 'x' is less than 'y' and positive if 'x' is greater than 'y'</returns>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim compareResult As Integer
        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem
        ' Cast the objects to be compared to ListViewItem objects
        listviewX = CType(x, ListViewItem)
        listviewY = CType(y, ListViewItem)
        ' Compare the two items

        If mSortColumn = 0 Then
            ' Column 0 is the item's own Text, and other columns come from SubItems. An index
            ' past the last sub-item throws. CDate reads the text with the current culture,
            ' and an empty or non-date cell throws out of the whole sort.
            compareResult = CDate(listviewX.Text).CompareTo(CDate(listviewY.Text))
        Else
            compareResult = CDate(listviewX.SubItems(mSortColumn).Text).CompareTo( _
                       CDate(listviewY.SubItems(mSortColumn).Text))
        End If

        ' Calculate correct return value based on object comparison
        If (mSortOrder = SortOrder.Descending) Then
            ' Descending sort is selected, return negative result of compare operation
            Return -compareResult
        Else
            ' Ascending sort is selected, return typical result of compare operation
            Return compareResult
        End If
    End Function

End Class
#End Region

Public Class ListViewStringSort
    Implements IComparer
    Private mSortColumn As Integer
    Private mSortOrder As SortOrder
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder _
        As SortOrder)
        mSortColumn = sortColumn
        mSortOrder = sortOrder
    End Sub
    ' Compare the items in the appropriate column 
    ' for objects x and y.
    Public Function Compare(ByVal x As Object, _
        ByVal y As Object) As Integer Implements IComparer.Compare
        ' Only ListViewItem arguments are accepted, and anything else fails the cast.
        Dim itemX As ListViewItem = DirectCast(x, ListViewItem)
        Dim itemY As ListViewItem = DirectCast(y, ListViewItem)

        Dim returnValue As Integer
        If mSortColumn = 0 Then
            ' String.CompareTo uses current-culture rules, not raw character codes.
            returnValue = itemX.Text.CompareTo(itemY.Text)
        Else
            returnValue = itemX.SubItems(mSortColumn).Text.CompareTo(itemY.SubItems(mSortColumn).Text)
        End If

        If mSortOrder = SortOrder.Descending Then
            ' Flipping the sign turns ascending into descending and leaves ties at zero.
            returnValue *= -1
        End If
        Return returnValue
    End Function
End Class

''' <summary>
''' Parses as Decimal, so "9" sorts before "10". As text, "10" would come first.
''' </summary>
Public Class ListViewNumericSort
    Implements IComparer
    Private mSortColumn As Integer
    Private mSortOrder As SortOrder
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        mSortColumn = sortColumn
        mSortOrder = sortOrder
    End Sub
    ' Compare the items in the appropriate column 
    ' for objects x and y.
    Public Function Compare(ByVal x As Object, _
        ByVal y As Object) As Integer Implements IComparer.Compare
        Dim itemX As ListViewItem = DirectCast(x, ListViewItem)
        Dim itemY As ListViewItem = DirectCast(y, ListViewItem)

        Dim returnValue As Integer
        If mSortColumn = 0 Then
            ' CDec uses the current culture's separators. An empty or non-numeric cell throws
            ' and stops the sort.
            returnValue = CDec(itemX.Text).CompareTo(CDec(itemY.Text))
        Else
            returnValue = CDec(itemX.SubItems(mSortColumn).Text).CompareTo( _
                                            CDec(itemY.SubItems(mSortColumn).Text))
        End If

        If mSortOrder = SortOrder.Descending Then _
                returnValue *= -1

        Return returnValue
    End Function
End Class

''' <summary>
''' Same date rule as ListViewColumnSorter, and only Descending reverses the order.
''' </summary>
Public Class ListViewDateSort
    Implements IComparer
    Private mSortColumn As Integer
    Private mSortOrder As SortOrder
    Public Sub New(ByVal sortColumn As Integer, ByVal sortOrder As SortOrder)
        mSortColumn = sortColumn
        mSortOrder = sortOrder
    End Sub
    ' Compare the items in the appropriate column 
    ' for objects x and y.
    Public Function Compare(ByVal x As Object, _
        ByVal y As Object) As Integer Implements IComparer.Compare
        Dim itemX As ListViewItem = DirectCast(x, ListViewItem)
        Dim itemY As ListViewItem = DirectCast(y, ListViewItem)

        Dim returnValue As Integer
        If mSortColumn = 0 Then
            returnValue = CDate(itemX.Text).CompareTo(CDate(itemY.Text))
        Else
            returnValue = CDate(itemX.SubItems(mSortColumn).Text).CompareTo(CDate(itemY.SubItems(mSortColumn).Text))
        End If

        If mSortOrder = SortOrder.Descending Then _
                returnValue *= -1

        Return returnValue
    End Function
End Class
