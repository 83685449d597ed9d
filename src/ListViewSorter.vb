''' <summary>
''' Compares two ListView items by the text of column ByColumn, in the order of the list's Sorting.
''' </summary>
Public Class ListViewSorter
    Implements System.Collections.IComparer

    Public ByColumn As Integer = 0
    Public LastSort As Integer = -1

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim a As ListViewItem = CType(x, ListViewItem)
        Dim b As ListViewItem = CType(y, ListViewItem)
        LastSort = ByColumn
        Dim sonuc As Integer = String.Compare(a.SubItems(ByColumn).Text, b.SubItems(ByColumn).Text)
        If a.ListView IsNot Nothing AndAlso a.ListView.Sorting = SortOrder.Descending Then Return -sonuc
        Return sonuc
    End Function
End Class
