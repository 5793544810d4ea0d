' Selection, ordering and text helpers for the program's ListViews.
Public Class ListViewTools

    Private ReadOnly random As New Random

    Friend Sub SelectNone(ByVal view As ListView)
        For Each item As ListViewItem In view.Items : item.Selected = False : Next
    End Sub

    Friend Sub SelectAll(ByVal view As ListView)
        For Each item As ListViewItem In view.Items : item.Selected = True : Next
    End Sub

    Friend Sub SelectInvert(ByVal view As ListView)
        For Each item As ListViewItem In view.Items : item.Selected = Not item.Selected : Next
    End Sub

    ' Adds to the selection every row whose cells hold all the terms.
    Friend Sub SelectFind(ByVal view As ListView, ByVal terms() As String)
        For Each item As ListViewItem In view.Items
            Dim cells As String = String.Join(vbTab, item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))
            If terms.All(Function(t) cells.IndexOf(t, StringComparison.OrdinalIgnoreCase) >= 0) Then item.Selected = True
        Next
    End Sub

    ' Adds count random unselected rows to the selection.
    Friend Sub SelectRandom(ByVal view As ListView, ByVal count As Integer)
        Dim free = view.Items.Cast(Of ListViewItem).Where(Function(i) Not i.Selected).OrderBy(Function(i) random.Next()).Take(count).ToList()
        For Each item As ListViewItem In free : item.Selected = True : Next
    End Sub

    Friend Function FirstSelectedItem(ByVal view As ListView) As Integer
        Return Selected(view).Select(Function(r) r.Index).DefaultIfEmpty(-1).First()
    End Function

    Friend Function LastSelectedItem(ByVal view As ListView) As Integer
        Return Selected(view).Select(Function(r) r.Index).DefaultIfEmpty(-1).Last()
    End Function

    Friend Sub SendSelectedToTop(ByVal view As ListView)
        Reorder(view, Function(rows) rows.Where(Function(r) r.Selected).Concat(rows.Where(Function(r) Not r.Selected)))
    End Sub

    Friend Sub SendSelectedToBottom(ByVal view As ListView)
        Reorder(view, Function(rows) rows.Where(Function(r) Not r.Selected).Concat(rows.Where(Function(r) r.Selected)))
    End Sub

    ' Each selected row moves one place up past an unselected row; a block at the top stays.
    Friend Sub SendSelectedUp(ByVal view As ListView)
        Reorder(view, Function(rows) StepOnce(rows.ToList()))
    End Sub

    Friend Sub SendSelectedDown(ByVal view As ListView)
        Reorder(view, Function(rows) StepOnce(rows.Reverse().ToList()).AsEnumerable().Reverse())
    End Sub

    ' allRows False shuffles the selected rows among their own places.
    Friend Sub Shuffle(ByVal view As ListView, ByVal allRows As Boolean)
        Reorder(view, Function(rows)
                          Dim list = rows.ToList()
                          Dim places = Enumerable.Range(0, list.Count).Where(Function(i) allRows OrElse list(i).Selected).ToList()
                          Dim mixed = places.Select(Function(i) list(i)).OrderBy(Function(r) random.Next()).ToList()
                          For n As Integer = 0 To places.Count - 1 : list(places(n)) = mixed(n) : Next
                          Return list
                      End Function)
    End Sub

    Friend Sub Sort(ByVal view As ListView, ByVal order As SortOrder, ByVal e As ColumnClickEventArgs)
        Dim column As Integer = e.Column
        Reorder(view, Function(rows)
                          Dim sorted = rows.OrderBy(Function(r) If(column < r.SubItems.Count, r.SubItems(column).Text, ""), StringComparer.CurrentCultureIgnoreCase)
                          Return If(order = SortOrder.Descending, sorted.Reverse(), sorted)
                      End Function)
    End Sub

    ' Removes up to count selected rows from the top (-1: all of them).
    Friend Sub RemoveSelectedItems(ByVal view As ListView, ByVal count As Integer)
        Dim rows = Selected(view)
        If count >= 0 Then rows = rows.Take(count).ToList()
        For Each row As ListViewItem In rows : view.Items.Remove(row) : Next
    End Sub

    ' Rows whose path (column 1) carries a trailing "*" were copied elsewhere and go.
    Friend Sub RemoveMarkedRows(ByVal view As ListView)
        For Each row As ListViewItem In view.Items.Cast(Of ListViewItem).Where(Function(r) r.SubItems.Count > 1 AndAlso r.SubItems(1).Text.EndsWith("*")).ToList()
            view.Items.Remove(row)
        Next
    End Sub

    Friend Function SelectedToOneString(ByVal view As ListView, ByVal column As Integer, ByVal separator As String) As String
        Return String.Concat(Selected(view).Select(Function(r) r.SubItems(column).Text & separator))
    End Function

    Friend Function ListToString(ByVal view As ListView, ByVal column As Integer) As String
        Return String.Concat(view.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(column).Text & "|"))
    End Function

    Friend Function StringToStringList(ByVal text As String) As String()
        Return Split(text, "|").Where(Function(s) s <> "").ToArray()
    End Function

    Friend Sub AddBlankRow(ByVal view As ListView)
        view.Items.Add(BlankRow(view))
    End Sub

    ' A negative index appends.
    Friend Sub AddBlankRowAt(ByVal view As ListView, ByVal index As Integer)
        view.Items.Insert(If(index < 0, view.Items.Count, Math.Min(index, view.Items.Count)), BlankRow(view))
    End Sub

    ' Asks a new name for each selected row's file (path in column), renames it and returns the count.
    Friend Function RenameSelected(ByVal view As ListView, ByVal column As Integer) As Integer
        Dim renamed As Integer = 0
        For Each row As ListViewItem In Selected(view)
            Dim oldPath As String = row.SubItems(column).Text
            Dim oldName As String = IO.Path.GetFileName(oldPath)
            Dim newName As String = Trim(InputBox(UiText.RenamePrompt, Application.ProductName, oldName))
            If newName = "" OrElse newName = oldName OrElse Not IO.File.Exists(oldPath) Then Continue For
            Dim newPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(oldPath), newName)
            Try
                IO.File.Move(oldPath, newPath)
            Catch ex As Exception
                Continue For
            End Try
            row.SubItems(column).Text = newPath
            If row.Text = oldName Then row.Text = newName
            If row.Text = IO.Path.GetFileNameWithoutExtension(oldName) Then row.Text = IO.Path.GetFileNameWithoutExtension(newName)
            renamed += 1
        Next
        Return renamed
    End Function

    ' Index of the first playlist without rows, -1 when every list has some.
    Friend Function EmptyList() As Integer
        Return Array.FindIndex(Globals.PlaylistViews, Function(v) v.Items.Count = 0)
    End Function

    ' The selected rows in list order (read from the rows, which also works before the list has a handle).
    Private Shared Function Selected(ByVal view As ListView) As List(Of ListViewItem)
        Return view.Items.Cast(Of ListViewItem).Where(Function(r) r.Selected).ToList()
    End Function

    Private Shared Function BlankRow(ByVal view As ListView) As ListViewItem
        Return New ListViewItem(Enumerable.Repeat("", Math.Max(2, view.Columns.Count)).ToArray())
    End Function

    Private Shared Function StepOnce(ByVal rows As List(Of ListViewItem)) As List(Of ListViewItem)
        For i As Integer = 1 To rows.Count - 1
            If rows(i).Selected AndAlso Not rows(i - 1).Selected Then
                Dim above As ListViewItem = rows(i - 1)
                rows(i - 1) = rows(i) : rows(i) = above
            End If
        Next
        Return rows
    End Function

    ' Puts the rows in the order given, keeping each row's selection.
    Private Shared Sub Reorder(ByVal view As ListView, ByVal arrange As Func(Of IEnumerable(Of ListViewItem), IEnumerable(Of ListViewItem)))
        Dim rows = arrange(view.Items.Cast(Of ListViewItem).ToList()).ToList()
        Dim chosen = rows.Select(Function(r) r.Selected).ToList()
        view.BeginUpdate()
        view.Items.Clear()
        view.Items.AddRange(rows.ToArray())
        For i As Integer = 0 To rows.Count - 1 : rows(i).Selected = chosen(i) : Next
        view.EndUpdate()
    End Sub

End Class
