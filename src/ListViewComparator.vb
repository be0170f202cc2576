''' <summary>
''' This class is used to sort the entries in the list view control.
''' It compares string or integer objects when the column were clicked on the form.
''' If numeric columns are compared the comparison is done via parsing the text of the requested column to integers.
''' Otherwise apply the same method used for comparing strings.
''' If the list is to be sorted in ascending order the comparison is done on x and y.
''' On the opposite way it is done on y and x. (Inverting the order of the comparison elements means that the resulting 
''' list is ordered in reverse way.)
''' </summary>
''' <remarks></remarks>
Public Class ListViewComparator
    Implements IComparer
    ''' <summary>
    ''' Index into SubItems. Index 0 is the item's own text.
    ''' </summary>
    Private col As Integer
    ''' <summary>
    ''' 0 sorts ascending. Any other value sorts descending.
    ''' </summary>
    Private sort As Integer

    Public Sub New(ByVal column As Integer, ByVal sorting As Integer)
        col = column
        sort = sorting
    End Sub

    ''' <summary>
    ''' Descending order swaps the arguments rather than negating the result. Long.Parse throws
    ''' if a cell's text is not a whole number.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements System.Collections.IComparer.Compare
        'This condition is necessary in order to force sorting by time in case
        'of sorting the Length-column (TotalTime is in fact a String not a number)
        If col = 5 Then col = 9
        'This condition is necessary in order to force sorting by bitrate in case
        'of sorting the KBits column (BitRate is in fact a String not a number)
        If col = 6 Then col = 8
        'get the comparison starting from listviews' x and y Items or from y and x.
        If sort = 0 Then
            'sort ascending
            If col = 3 Or col = 4 Or col = 8 Then
                ' The remapping of 5 and 6 above is stored back into the field, so later calls
                ' already see 9 or 8. Because 9 and 8 are never remapped again, repeating it is
                ' harmless.
                Return Long.Parse(CType(x, ListViewItem).SubItems(col).Text).CompareTo( _
                    Long.Parse(CType(y, ListViewItem).SubItems(col).Text))
            ElseIf col = 9 Then
                Return TimeSpan.Parse(CType(x, ListViewItem).SubItems(col).Text).CompareTo( _
                    TimeSpan.Parse(CType(y, ListViewItem).SubItems(col).Text))
            Else
                ' String.Compare with no options compares by the current culture, so "10" sorts
                ' before "9".
                Return String.Compare(CType(x, ListViewItem).SubItems(col).Text, _
                   CType(y, ListViewItem).SubItems(col).Text)
            End If
        Else
            'sort descending
            If col = 3 Or col = 4 Or col = 8 Then
                Return Long.Parse(CType(y, ListViewItem).SubItems(col).Text).CompareTo( _
                    Long.Parse(CType(x, ListViewItem).SubItems(col).Text))
            ElseIf col = 9 Then
                Return TimeSpan.Parse(CType(y, ListViewItem).SubItems(col).Text).CompareTo( _
                    TimeSpan.Parse(CType(x, ListViewItem).SubItems(col).Text))
            Else
                Return String.Compare(CType(y, ListViewItem).SubItems(col).Text, _
                  CType(x, ListViewItem).SubItems(col).Text)
            End If
        End If
    End Function
End Class
