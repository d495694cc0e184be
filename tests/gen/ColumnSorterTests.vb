Imports Xunit
Imports gen.general

Public Class ColumnSorterTests

    Private Function Rows(lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray
    End Function

    Private Function NewList() As ListView
        Dim lv As New ListView With {.View = View.Details, .ListViewItemSorter = New gen.ColumnSorter}
        lv.CreateControl()
        Dim h = lv.Handle
        lv.Columns.Add("Name") : lv.Columns.Add("Date")
        For Each r In {({"b", "Beta", "1 Feb 2024", "2024-02-01"}), ({"a", "alpha", "10 Jan 2024", "2024-01-10"}), ({"c", "Gamma", "5 Mar 2023", "2023-03-05"})}
            Dim i = lv.Items.Add(r(0), r(1), -1)
            i.SubItems.Add(r(2)).Tag = Date.Parse(r(3))
        Next
        Return lv
    End Function

    <Fact>
    Sub SortsByTextAndTurnsRoundOnSecondClick()
        Using lv = NewList()
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(0))
            Assert.Equal({"a", "b", "c"}, Rows(lv))
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(0))
            Assert.Equal({"c", "b", "a"}, Rows(lv))
        End Using
    End Sub

    <Fact>
    Sub SortsByTheDateInTheCellTag()
        Using lv = NewList()
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(1))
            Assert.Equal({"c", "a", "b"}, Rows(lv))
        End Using
    End Sub

    <Fact>
    Sub SortsByTheNumberInTheCellTag()
        Using lv = NewList()
            For Each r In {({"a", 12}), ({"b", 3}), ({"c", 9})}
                lv.Items(CStr(r(0))).SubItems(1).Text = r(1) & " posts"
                lv.Items(CStr(r(0))).SubItems(1).Tag = r(1)
            Next
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(1))
            Assert.Equal({"b", "c", "a"}, Rows(lv))
        End Using
    End Sub

    <Fact>
    Sub AReloadLeavesTheRowsInSortOrderAndEachGroupItsOwn()
        Using lv = NewList()
            Dim weekend = lv.Groups.Add("w", "Weekend")
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(0))
            generalFunc.SortColumn(lv, New ColumnClickEventArgs(0))
            For reload = 1 To 2
                generalFunc.AddListViewItem(lv, {({"a", "alpha"}), ({"b", "Beta"}), ({"c", "Gamma"})}.ToList,
                                            Function(l, r) New ListViewItem(r(1), weekend) With {.Name = r(0)}, Nothing, False, Nothing)
            Next
            Assert.Equal({"c", "b", "a"}, Rows(lv))
            Assert.Equal({"c", "b", "a"}, weekend.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).OrderByDescending(Function(n) n))
        End Using
    End Sub
End Class
