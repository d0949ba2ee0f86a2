' Edits a per-user record table in a DataGridView: rows are loaded from a SQLite database through
' a shared SQLiteDataAdapter, optionally padded with blank rows, typed or pasted into, then
' validated and written back. The grid can also be exported to an Excel workbook through
' OfficeOpenXml. LoadGridFromDatabase or LoadGridWithBlankRows must run before SaveRecords,
' because the adapter they create is what SaveRecords uses to push changes and reload the grid.
' Database and export paths are built from the user selected on the user list form. Each method
' reports failures with a message box and logs them instead of rethrowing.
Imports System.Data.SQLite
Imports OfficeOpenXml

Partial Public NotInheritable Class GridEditorForm
    Inherits Form

    ''' <summary>
    ''' Handles Ctrl+V: line i of the clipboard goes to row startRow + i in the current column, and
    ''' only the first tab-separated field of each line is used, so pasting "a&lt;tab&gt;b" and "c"
    ''' at row 3, column 2 sets row 3 to "a" and row 4 to "c" in column 2.
    ''' </summary>
    Public Sub PasteClipboardIntoGrid(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' 查看是否输入的是Ctrl+V
            If e.Control AndAlso e.KeyCode = Keys.V Then
                ' 从Clipboard取得剪贴板内容
                Dim clipboardText As String = Clipboard.GetText()

                ' 非空
                If Not String.IsNullOrEmpty(clipboardText) Then

                    ' 将每行的字符串取得，再按照\t来分割
                    Dim lines As String() = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    ' RemoveEmptyEntries has already dropped blank lines, so they do not move the
                    ' target row down; if no cell is current, this line throws and the catch
                    ' reports it.
                    Dim startRow As Integer = RecordsGridView.CurrentCell.RowIndex
                    Dim startColumn As Integer = RecordsGridView.CurrentCell.ColumnIndex

                    ' 开始循环填充
                    Dim lineIndex As Integer = 0
                    While lineIndex <= lines.Length - 1
                        ' 获得一行的数据及单个的单元格的数据
                        Dim cellValues As String() = lines(lineIndex).Split(New Char() {ControlChars.Tab})

                        '复制的内容要跟随当前单元格，从当前的单元格开始赋值
                        If startRow + lineIndex < RecordsGridView.RowCount And startColumn < RecordsGridView.ColumnCount Then
                            ' Reached only when the target row exists, so lines past the last row
                            ' are dropped and a paste never adds rows.
                            RecordsGridView.Rows(startRow + lineIndex).Cells(startColumn).Value = cellValues(0)
                        End If
                        lineIndex += 1
                    End While

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the array from RecordGrid.ExportGridToArray into a new workbook named from
    ''' ExportNameTextBox plus a timestamp, inside a folder derived from the selected user; the
    ''' folder must already exist.
    ''' </summary>
    Public Sub ExportGridToExcel()
        Dim package As ExcelPackage = Nothing
        Try
            Dim userName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim folderPath As String = ResourceStrings.GetString(1172278060) & userName & ResourceStrings.GetString(1172280973)
            Dim excelFile As New IO.FileInfo(folderPath & ResourceStrings.GetString(1172278234) & ExportNameTextBox.Text & Now.ToString(ResourceStrings.GetString(1172278226)) & ResourceStrings.GetString(1172281036))
            If (Not System.IO.Directory.Exists(folderPath)) Then
                MsgBox(ResourceStrings.GetString(1172281048) & folderPath)
                Exit Sub
            End If
            ' The old file is deleted so ExcelPackage starts from an empty workbook instead of
            ' loading the existing one.
            If excelFile.Exists Then
                excelFile.Delete()
            End If
            package = New ExcelPackage(excelFile)
            package.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim gridData As Object(,) = RecordGrid.ExportGridToArray(RecordsGridView, True)
            ' The upper bounds are zero-based, so a 3 by 4 array (bounds 2 and 3) fills rows 1 to
            ' 3 and columns 1 to 4.
            package.Workbook.Worksheets.Item(1).Cells(1, 1, UBound(gridData, 1) + 1, UBound(gridData, 2) + 1).Value = gridData
            ' Column 10 of every filled row gets the same format string that SaveRecords uses when
            ' it rewrites date cells.
            package.Workbook.Worksheets.Item(1).Cells(1, 10, UBound(gridData, 1) + 1, 10).Style.Numberformat.Format = ResourceStrings.GetString(1172279175)
            package.Workbook.Worksheets.Item(1).Cells.AutoFitColumns()
            package.Save()
            MsgBox(ResourceStrings.GetString(1172280638) & excelFile.FullName)

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ' Runs after errors and the early return too; package is still Nothing if the failure
            ' came before it was created.
            package?.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Set by LoadGridFromDatabase and LoadGridWithBlankRows and used by SaveRecords to update and
    ''' refill, so it must belong to the table currently bound to the grid.
    ''' </summary>
    Private dataAdapter As SQLiteDataAdapter

    Public Sub LoadGridFromDatabase()
        Try
            Dim userName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim folderPath As String = ResourceStrings.GetString(1172278060) & userName & ResourceStrings.GetString(1172278054)
            ' Folder, a fixed part, the user name and an extension are joined, so each user has a
            ' separate database file.
            Dim databasePath As String = folderPath & ResourceStrings.GetString(1172278027) & userName & ResourceStrings.GetString(1172278032)
            Dim connectionString As String = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            dataAdapter = New SQLiteDataAdapter(ResourceStrings.GetString(1172286739), connectionString)
            ' The builder attaches to the adapter and supplies the insert, update and delete
            ' commands that dataAdapter.Update later needs; it is not referenced again.
            Dim commandBuilder As New SQLiteCommandBuilder(dataAdapter)
            Dim table As New DataTable()
            dataAdapter.Fill(table)
            RecordsGridView.DataSource = table
            table.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts non-deleted rows whose every field is Nothing or prints as empty (DBNull prints as an
    ''' empty string), and only with two or more such rows binds the table from
    ''' RecordGrid.RemoveEmptyRows; a single blank row is left alone.
    ''' </summary>
    Private Sub RemoveExtraEmptyRows(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            SuspendLayout()
            Dim table As DataTable = CType(RecordsGridView.DataSource, DataTable)

            If table IsNot Nothing Then
                ' Deleted rows are filtered out first because reading ItemArray on a deleted row
                ' throws.
                Dim emptyRowCount = table.AsEnumerable().Where(Function(row) row.RowState <> DataRowState.Deleted).Count(Function(row) row.ItemArray.All(Function(item) item Is Nothing OrElse String.IsNullOrEmpty(item.ToString())))
                If emptyRowCount >= 2 Then
                    Dim cleanedTable As DataTable = RecordGrid.RemoveEmptyRows(table)
                    RecordsGridView.DataSource = cleanedTable
                End If
            End If
            ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: paired required cells, default filling of two columns, the date check
    ''' against RecordGrid.GetLatestDate, three more required cells, then date rewriting, Update and
    ''' a fresh Fill; any failed check returns before anything is written.
    ''' </summary>
    Private Sub SaveRecords(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SuspendLayout()
            For Each gridRow As DataGridViewRow In RecordsGridView.Rows
                ' When this cell holds a value, the second one must too; a DBNull there aborts the
                ' whole save with a message.
                If gridRow.Cells(ResourceStrings.GetString(1172278537)).Value IsNot DBNull.Value Then
                    If gridRow.Cells(ResourceStrings.GetString(1172286583)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172286546))
                        Exit Sub
                    End If
                End If
            Next
            ' Defaults are filled after the first check, so these columns never block it, and
            ' before the date check, so defaulted rows are checked too.
            RecordGrid.FillEmptyCellsWithDate(RecordsGridView, ResourceStrings.GetString(1172280321), PurchaseDatePicker.Value)
            RecordGrid.FillEmptyCellsWithText(RecordsGridView, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            Dim latestDate As Date = CDate(RecordGrid.GetLatestDate())
            If RecordGrid.HasRowsBefore(RecordsGridView, latestDate) = True Then
                MsgBox(ResourceStrings.GetString(1172286645))
                Exit Sub
            End If
            For Each checkedRow As DataGridViewRow In RecordsGridView.Rows
                '需要检查所有必填信息，数据、批次、数量是否都已填写
                If checkedRow.Cells(ResourceStrings.GetString(1172286583)).Value IsNot DBNull.Value Then
                    If checkedRow.Cells(ResourceStrings.GetString(1172286680)).Value Is DBNull.Value Or checkedRow.Cells(ResourceStrings.GetString(1172286677)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172284198))
                        Exit Sub
                    End If
                End If
            Next

            Dim table As DataTable = CType(RecordsGridView.DataSource, DataTable)
            For Each dataRow As DataRow In table.Rows
                If dataRow.RowState <> DataRowState.Deleted AndAlso dataRow.IsNull(ResourceStrings.GetString(1172280321)) = False Then
                    ' Each date is stored back as text in one shared format; CDate throws on text
                    ' it cannot parse and the catch reports it.
                    dataRow(ResourceStrings.GetString(1172280321)) = CDate(dataRow(ResourceStrings.GetString(1172280321))).ToString(ResourceStrings.GetString(1172279175))
                End If
            Next
            ' Update runs the generated commands for each added, modified or deleted row; the grid
            ' is then rebound to a table refilled from the database, so it shows the stored
            ' values.
            dataAdapter.Update(table)
            Dim refreshedTable As New DataTable()
            dataAdapter.Fill(refreshedTable)
            RecordsGridView.DataSource = refreshedTable
            SaveButton.Visible = False
            MsgBox(ResourceStrings.GetString(1172287224))
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ' Because ResumeLayout is in Finally, the early Exit Sub returns inside Try also
            ' resume layout.
            ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the user's table as LoadGridFromDatabase does and then appends 5000 blank rows to type
    ''' or paste into.
    ''' </summary>
    Private Sub LoadGridWithBlankRows(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim userName = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim folderPath As String = ResourceStrings.GetString(1172278060) & userName & ResourceStrings.GetString(1172278054)
            Dim databasePath As String = folderPath & ResourceStrings.GetString(1172278027) & userName & ResourceStrings.GetString(1172278032)
            Dim connectionString As String = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)

            dataAdapter = New SQLiteDataAdapter(ResourceStrings.GetString(1172286739), connectionString)
            Dim commandBuilder As New SQLiteCommandBuilder(dataAdapter)
            Dim table As New DataTable()
            dataAdapter.Fill(table)

            Dim existingCount As Integer

            existingCount = table.Rows.Count
            ' With 12 stored rows this runs for indexes 12 to 5011; each new row is in the Added
            ' state, so Update would insert any still present when saving.
            For rowIndex = existingCount To existingCount + 5000 - 1
                Dim newRow As DataRow = table.NewRow()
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
