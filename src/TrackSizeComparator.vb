''' <summary>
''' This class is used to sort the track information dictionary in the same way 
''' the sorted list view items were sorted. This approach is necessary if the 
''' track list shall be updated and sorted as well when a new track list is fetched
''' from iTunes.
''' </summary>
''' <remarks></remarks>
Public Class TrackSizeComparator
    Implements IComparer
    Private key As String

    Public Sub New()
        key = "Size"
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements System.Collections.IComparer.Compare
        Dim dict1 As Dictionary(Of String, Object) = CType(x, Dictionary(Of String, Object))
        Dim dict2 As Dictionary(Of String, Object) = CType(y, Dictionary(Of String, Object))
        ' A record without "Size" compares equal to everything, so its final position is not
        ' defined.
        If Not dict1.ContainsKey(key) Or Not dict2.ContainsKey(key) Then Return 0
        Return Long.Parse(CStr(dict1.Item(key))).CompareTo(Long.Parse(CStr(dict2.Item(key))))
    End Function
End Class
