''' <summary>
''' Orders ListView rows by one column: by the date or number kept in the cell's Tag when both cells
''' hold one, else by number or date when both texts read as one, else by text. generalFunc.SortColumn
''' sets the column and the order.
''' </summary>
Public Class ColumnSorter
    Implements IComparer

    Public SortColumn As Integer = 0
    Public Order As SortOrder = SortOrder.None

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return 0
        Dim a = Cell(x), b = Cell(y)
        Dim r As Integer
        Dim da, db As Date, na, nb As Double
        If a IsNot Nothing AndAlso b IsNot Nothing AndAlso TypeOf a.Tag Is Date AndAlso TypeOf b.Tag Is Date Then
            r = Date.Compare(a.Tag, b.Tag)
        ElseIf a IsNot Nothing AndAlso b IsNot Nothing AndAlso IsNumber(a.Tag) AndAlso IsNumber(b.Tag) Then
            r = CDbl(a.Tag).CompareTo(CDbl(b.Tag))
        Else
            Dim ta = If(a Is Nothing, "", a.Text), tb = If(b Is Nothing, "", b.Text)
            If Double.TryParse(ta, na) AndAlso Double.TryParse(tb, nb) Then
                r = na.CompareTo(nb)
            ElseIf Date.TryParse(ta, da) AndAlso Date.TryParse(tb, db) Then
                r = Date.Compare(da, db)
            Else
                r = String.Compare(ta, tb, StringComparison.CurrentCultureIgnoreCase)
            End If
        End If
        Return If(Order = SortOrder.Descending, -r, r)
    End Function

    Private Function IsNumber(tag As Object) As Boolean
        Return tag IsNot Nothing AndAlso Not TypeOf tag Is String AndAlso IsNumeric(tag)
    End Function

    Private Function Cell(row As Object) As ListViewItem.ListViewSubItem
        Dim i = CType(row, ListViewItem)
        If SortColumn < i.SubItems.Count Then Return i.SubItems(SortColumn)
        Return Nothing
    End Function

End Class
