' Sorts ListView items by the case-insensitive text of one subitem column, ascending or descending
' as Order says; Order starts Ascending.
Imports System.Collections
Imports System.Windows.Forms

Friend NotInheritable Class ListViewColumnSorter
    Implements IComparer


    Public Order As SortOrder
    Public SortColumn As Integer

    Public Sub New(ByVal ColumnId As Integer)

        Me.SortColumn = ColumnId
        Me.Order = SortOrder.Ascending


    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim x_ As ListViewItem
        Dim y_ As ListViewItem

        x_ = CType(x, ListViewItem)
        y_ = CType(y, ListViewItem)

        ' Items lacking the sort column compare as equal to anything.
        If x_.SubItems.Count <= Me.SortColumn Or y_.SubItems.Count <= Me.SortColumn Then Return 0

        ' Any Order other than Ascending negates the result, e.g. "a" vs "B" gives -1 ascending
        ' and 1 descending.
        Return If(Order = SortOrder.Ascending, 1, -1) * String.Compare(x_.SubItems(Me.SortColumn).Text, y_.SubItems(Me.SortColumn).Text, True)
    End Function
End Class
