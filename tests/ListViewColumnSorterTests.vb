Imports System.Windows.Forms
Imports Xunit

Public Class ListViewColumnSorterTests
    <Fact>
    Public Sub SortsRowsOfAListViewByColumnBothWays()
        Dim view As New ListView()
        view.CreateControl()
        Dim sorter As New ListViewColumnSorter(1)
        view.ListViewItemSorter = sorter
        ' Column 0 is left empty so only column 1, holding "b", "C" and "a", can decide the order.
        Dim rows = {"b", "C", "a"}.Select(Function(text) New ListViewItem({"", text})).ToArray()
        view.Items.AddRange(rows)
        view.Sort()
        ' The order a, b, C puts "C" after "b", so the comparison ignores case.
        Assert.Equal({rows(2), rows(0), rows(1)}, view.Items.Cast(Of ListViewItem))
        ' Changing Order takes effect only at the next Sort call.
        sorter.Order = SortOrder.Descending
        view.Sort()
        Assert.Equal({rows(1), rows(0), rows(2)}, view.Items.Cast(Of ListViewItem))
    End Sub

    <Fact>
    Public Sub IgnoresCaseAndRowsWithoutTheSortColumn()
        Dim sorter As New ListViewColumnSorter(1)
        Assert.Equal(0, sorter.Compare(New ListViewItem({"x", "A"}), New ListViewItem({"y", "a"})))
        ' The row "z" has no column 1, so it compares equal to any row.
        Assert.Equal(0, sorter.Compare(New ListViewItem("z"), New ListViewItem({"a", "b"})))
    End Sub
End Class
