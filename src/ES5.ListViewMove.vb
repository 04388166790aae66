Partial Module ES5
    Sub MoveListViewItemUp(ByVal _ListView As ListView, ByVal selectedIndex As Integer)
        ' Play it safe in case we get an exception for some reason.
        Try

            ' We get an exception when we try to go past a boundary.
            If _ListView.Items(selectedIndex).Index <> 0 Then

                ' Save the index and remove the item.
                Dim i As Integer = _ListView.Items(selectedIndex).Index
                ' The item must be removed before Insert, because a ListViewItem cannot be placed
                ' in a list twice.
                Dim itm As ListViewItem = _ListView.Items(selectedIndex)
                _ListView.Items.Remove(itm)

                ' Reinsert the item.
                _ListView.Items.Insert(i - 1, itm)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' After removal the list is one shorter, so inserting at i + 1 puts the item after its former
    ''' neighbour: index 2 of 5 ends at 3.
    ''' </summary>
    Sub MoveListViewItemDown(ByVal _ListView As ListView, ByVal selectedIndex As Integer)
        ' Play it safe in case we get an exception for some reason.
        Try

            ' We get an exception when we try to go past a boundary.
            If (_ListView.Items(selectedIndex).Index + 1) <> _ListView.Items.Count Then

                ' Save the index and remove the item.
                Dim i As Integer = _ListView.Items(selectedIndex).Index
                ' The item is removed first for the same reason as when moving up.
                Dim itm As ListViewItem = _ListView.Items(selectedIndex)
                _ListView.Items.Remove(itm)

                ' Reinsert the item.
                _ListView.Items.Insert(i + 1, itm)
            End If
        Catch ex As Exception
        End Try

    End Sub

End Module
