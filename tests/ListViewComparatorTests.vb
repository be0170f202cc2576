Public Class ListViewComparatorTests

    ''' <summary>
    ''' Two rows of the ten list columns; the first is the shorter, slower, smaller and later in
    ''' text order.
    ''' </summary>
    Private Shared ReadOnly first As New ListViewItem(New String() {"b", "", "", "900", "9", "1380:00", "96 kbps", "", "96", "23:00:00"})
    Private Shared ReadOnly second As New ListViewItem(New String() {"a", "", "", "3000000000", "10", "1440:00", "128 kbps", "", "128", "1.00:00:00"})

    <Theory>
    <InlineData(3, -1)>
    <InlineData(4, -1)>
    <InlineData(5, -1)>
    <InlineData(6, -1)>
    <InlineData(0, 1)>
    Public Sub ComparesByTheColumnsKindInBothOrders(ByVal column As Integer, ByVal ascending As Integer)
        Assert.Equal(ascending, Math.Sign(New ListViewComparator(column, 0).Compare(first, second)))
        Assert.Equal(-ascending, Math.Sign(New ListViewComparator(column, 1).Compare(first, second)))
    End Sub

End Class
