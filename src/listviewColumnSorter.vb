Option Strict Off
Option Explicit On
''' <summary>
''' Sorts the items of a ListView by the text of the column SortColumn, in the direction Order
''' (None leaves the order as it is).
''' </summary>
Public Class listviewColumnSorter
    Implements System.Collections.IComparer

    Public SortColumn As Integer = 0
    Public Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim result As Integer = String.Compare(CType(x, ListViewItem).SubItems(SortColumn).Text, CType(y, ListViewItem).SubItems(SortColumn).Text, True)
        If Order = SortOrder.Descending Then Return -result
        If Order = SortOrder.Ascending Then Return result
        Return 0
    End Function
End Class
