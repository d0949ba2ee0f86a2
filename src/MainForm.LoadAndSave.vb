' Loads the selected user's SQLite table into RecordsGridView, pads it with blank rows for entry,
' removes surplus empty rows and writes edits back. LoadTableFromDatabase and AddBlankRows each
' rebuild the shared RecordsAdapter with a command builder and bind a freshly filled table.
' SaveRecords validates the grid, converts dates to text and calls Update on that same adapter, so
' one of the two loaders must have run first. After a successful save the table is refilled from
' the database and rebound.
Partial Public Class MainForm

    ''' <summary>
    ''' 查询资料
    ''' </summary>
    Public Sub LoadTableFromDatabase()
        Try
            ' The database path comes from the name selected in the user list form; with no
            ' selection SelectedItem is Nothing, and the resulting exception is shown and logged
            ' by the Catch block.
            Dim databaseName = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folder = ResourceStrings.GetString(1172278060) & databaseName & ResourceStrings.GetString(1172278054)
            Dim databasePath = folder & ResourceStrings.GetString(1172278027) & databaseName & ResourceStrings.GetString(1172278032)
            Dim connectionString = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            ' RecordsAdapter is a form-level field, and SaveRecords calls Update on whichever
            ' adapter was created last, here or in AddBlankRows. The SQLiteCommandBuilder created
            ' right after it attaches itself to the adapter and supplies the insert, update and
            ' delete commands that Update needs, even though the builder variable is never read.
            RecordsAdapter = New SQLite.SQLiteDataAdapter(ResourceStrings.GetString(1172288157), connectionString)
            '设置为自动更新
            Dim builder As New SQLite.SQLiteCommandBuilder(RecordsAdapter)

            Dim table As New DataTable
            RecordsAdapter.Fill(table)

            RecordsGridView.DataSource = table
            table.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes blank rows only when there are at least two of them, passing the table to
    ''' RemoveEmptyRows and binding the table it returns; a single blank row is left in place. Right
    ''' after AddBlankRows the count is at least 1000, so the grid is rebound.
    ''' </summary>
    Private Sub RemoveEmptyGridRows(sender As Object, e As MouseEventArgs)
        Dim emptyCount As Integer
        Try
            SuspendLayout()
            Dim table = CType(RecordsGridView.DataSource, DataTable)
            ' With no DataTable bound, emptyCount stays 0 and nothing is removed.
            If table IsNot Nothing Then
                ' Deleted rows are skipped because their ItemArray cannot be read. A row counts as
                ' empty when every field is Nothing or converts to an empty string, which DBNull
                ' does.
                emptyCount = table.AsEnumerable.Where(Function(r) Not r.RowState = DataRowState.Deleted).Count(Function(r) r.ItemArray.All(Function(v) v Is Nothing OrElse String.IsNullOrEmpty(v.ToString)))
            End If
            If emptyCount >= 2 Then
                Dim cleaned = RemoveEmptyRows(table)
                RecordsGridView.DataSource = cleaned
            End If
            ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 保存并更新
    ''' </summary>
    Private Sub SaveRecords(sender As Object, e As EventArgs)
        Try
            SuspendLayout()
            '保存前检查计算
            For Each gridRow As DataGridViewRow In RecordsGridView.Rows
                ' Any row with a value under key 1172278537 also needs one under key 1172287972;
                ' the first row that lacks it cancels the whole save before anything is changed.
                ' Cells holding Nothing rather than DBNull pass both checks as filled.
                If Not gridRow.Cells(ResourceStrings.GetString(1172278537)).Value Is DBNull.Value Then
                    '已输入产品型号添加数量
                    If gridRow.Cells(ResourceStrings.GetString(1172287972)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172287951))
                        Exit Sub
                    End If
                End If
            Next
            ' The fill helpers receive the picker's date and the name text from the user list
            ' form. They run before the date check, so their changes stay in the grid even when
            ' the save is cancelled below.
            FillEmptyCellsWithDate(RecordsGridView, ResourceStrings.GetString(1172280321), EntryDatePicker.Value)
            FillEmptyCellsWithText(RecordsGridView, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            Dim latestDate = CDate(GetLatestDate())
            Dim hasEarlierRows = HasRowsBefore(RecordsGridView, latestDate)
            ' Exit Sub inside the Try still runs the Finally block, so ResumeLayout is called on
            ' every exit path.
            If hasEarlierRows Then
                MsgBox(ResourceStrings.GetString(1172283824))
                Exit Sub
            End If

            Dim table = CType(RecordsGridView.DataSource, DataTable)
            '转化本次输入的数据已方便保存
            For Each tableRow As DataRow In table.Rows
                ' Rows that are not deleted and have a non-null date cell get that cell replaced
                ' by text in the format from key 1172279175. ExportToExcel applies the same format
                ' to its eighth column.
                If tableRow.RowState <> DataRowState.Deleted Then
                    If Not tableRow.IsNull(ResourceStrings.GetString(1172280321)) Then
                        '日期格式化为字符
                        tableRow.Item(ResourceStrings.GetString(1172280321)) = CDate(tableRow.Item(ResourceStrings.GetString(1172280321))).ToString(ResourceStrings.GetString(1172279175))
                    End If
                End If
            Next

            ' Update sends the table's inserts, updates and deletes through the builder's
            ' commands. Filling a new DataTable afterwards makes the grid show what the database
            ' now holds.
            RecordsAdapter.Update(table)
            Dim refreshed As New DataTable
            RecordsAdapter.Fill(refreshed)
            '刷新显示
            RecordsGridView.DataSource = refreshed
            EditPanel.Visible = False

            MsgBox(ResourceStrings.GetString(1172287224))
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ResumeLayout()
        End Try
    End Sub
    ''' <summary>
    ''' 添加行
    ''' </summary>
    Private Sub AddBlankRows(sender As Object, e As EventArgs)
        Try
            Dim databaseName = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folder = ResourceStrings.GetString(1172278060) & databaseName & ResourceStrings.GetString(1172278054)
            Dim databasePath = folder & ResourceStrings.GetString(1172278027) & databaseName & ResourceStrings.GetString(1172278032)
            Dim connectionString = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            RecordsAdapter = New SQLite.SQLiteDataAdapter(ResourceStrings.GetString(1172288157), connectionString)
            '设置为自动更新
            Dim builder As New SQLite.SQLiteCommandBuilder(RecordsAdapter)
            Dim table As New DataTable
            RecordsAdapter.Fill(table)
            Dim rowCount = table.Rows.Count
            For i = rowCount To rowCount + 1000 - 1
                Dim newRow = table.NewRow()
                table.Rows.Add(newRow)
            Next
            RecordsGridView.DataSource = table
            table.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub


End Class
