' Caches lookup records from the selected user's SQLite database and uses them to fill cells of a
' grid row from one key cell in that row. LoadRecords replaces the module-level Items list with
' one NamedItem per result row. Each fill method builds a filter object from one cell's text,
' filters the list it is given, and copies the first match's fields into other cells of the row.
' When nothing matches, it writes an empty string instead.
Partial Module RecordGrid
    ''' <summary>
    ''' 获取自动搜索数据
    ''' </summary>
    Friend Sub LoadRecords()
        Try
            ' Items is replaced before anything is read, so after a failure it holds only the
            ' records read before the error, possibly none.
            Items = New List(Of NamedItem)
            Dim databaseName = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folder = ResourceStrings.GetString(1172278060) & databaseName & ResourceStrings.GetString(1172278054)
            Dim databasePath = folder & ResourceStrings.GetString(1172278027) & databaseName & ResourceStrings.GetString(1172278032)
            Dim connectionString = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            Dim connection As New SQLite.SQLiteConnection(connectionString)
            ' The outer Using disposes the connection after the inner Usings have closed the
            ' reader and the command.
            Using connection
                connection.Open()
                Using command As New SQLite.SQLiteCommand(ResourceStrings.GetString(1172293173), connection)
                    Using reader = command.ExecuteReader
                        While reader.Read
                            Dim item As New NamedItem
                            ' Fields are read by position, so the query must return code, name,
                            ' specification, unit and category as its first five columns, in that
                            ' order, each readable as a string.
                            item.Code = reader.GetString(0)
                            item.Name = reader.GetString(1)
                            item.Specification = reader.GetString(2)
                            item.Unit = reader.GetString(3)
                            item.Category = reader.GetString(4)
                            Items.Add(item)
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
    Public Sub FillRowCells(ByVal grid As DataGridView, ByVal row As DataGridViewRow, ByVal records As List(Of NamedItem))
        Try
            Dim filter As New CodeMatchFilter
            ' If this cell's Value is Nothing, ToString throws and the Catch ends the method
            ' before any cell is written.
            filter.Code = row.Cells.Item(ResourceStrings.GetString(1172278997)).Value.ToString
            ' All four lists use the same Code but a different predicate of the filter, and only
            ' the first value of each list is written. When two records match, the one earlier in
            ' the records list wins.
            Dim names = records.Where(AddressOf filter.MatchesCode).Select(Function(n) n.Name).ToList
            Dim specifications = records.Where(AddressOf filter.MatchesCodeRecord).Select(Function(n) n.Specification).ToList
            Dim units = records.Where(AddressOf filter.MatchesCodeEntry).Select(Function(n) n.Unit).ToList
            Dim categories = records.Where(AddressOf filter.MatchesCodeItem).Select(Function(n) n.Category).ToList

            If names.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278537)).Value = names.Item(0)
            Else
                ' Writing String.Empty clears values left by an earlier lookup. Because
                ' String.Empty is not DBNull, SaveRecords then also requires a value in the cell
                ' it pairs with this one.
                row.Cells.Item(ResourceStrings.GetString(1172278537)).Value = String.Empty
            End If

            If specifications.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278625)).Value = specifications.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172278625)).Value = String.Empty
            End If

            If units.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278599)).Value = units.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172278599)).Value = String.Empty
            End If

            ' Only this method fills the category cell; the other two fill methods stop at the
            ' unit.
            If categories.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172279037)).Value = categories.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172279037)).Value = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as FillRowCells, but the key cell under 1172291354 feeds a
    ''' NameFilter's Title, and the results go to three different target cells with no category.
    ''' </summary>
    Public Sub FillRowCellsByKey(ByVal grid As DataGridView, ByVal row As DataGridViewRow, ByVal records As List(Of NamedItem))
        Try
            Dim filter As New NameFilter
            filter.Title = row.Cells.Item(ResourceStrings.GetString(1172291354)).Value.ToString
            Dim names = records.Where(AddressOf filter.MatchesTitle).Select(Function(n) n.Name).ToList
            Dim specifications = records.Where(AddressOf filter.MatchesTitleRecord).Select(Function(n) n.Specification).ToList
            Dim units = records.Where(AddressOf filter.MatchesTitleEntry).Select(Function(n) n.Unit).ToList

            If names.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172291498)).Value = names.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172291498)).Value = String.Empty
            End If

            If specifications.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172291509)).Value = specifications.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172291509)).Value = String.Empty
            End If

            If units.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172291484)).Value = units.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172291484)).Value = String.Empty
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the same source cell as FillRowCells but matches through a CodeFilter's Name
    ''' predicates. It writes the same name, specification and unit cells and leaves the category
    ''' cell unchanged.
    ''' </summary>
    Public Sub FillRowCellsByCode(ByVal grid As DataGridView, ByVal row As DataGridViewRow, ByVal records As List(Of NamedItem))
        Try
            Dim filter As New CodeFilter
            filter.Name = row.Cells.Item(ResourceStrings.GetString(1172278997)).Value.ToString
            Dim names = records.Where(AddressOf filter.MatchesName).Select(Function(n) n.Name).ToList
            Dim specifications = records.Where(AddressOf filter.MatchesNameRecord).Select(Function(n) n.Specification).ToList
            Dim units = records.Where(AddressOf filter.MatchesNameEntry).Select(Function(n) n.Unit).ToList

            If names.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278537)).Value = names.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172278537)).Value = String.Empty
            End If

            If specifications.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278625)).Value = specifications.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172278625)).Value = String.Empty
            End If

            If units.Count > 0 Then
                row.Cells.Item(ResourceStrings.GetString(1172278599)).Value = units.Item(0)
            Else
                row.Cells.Item(ResourceStrings.GetString(1172278599)).Value = String.Empty
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
End Module
