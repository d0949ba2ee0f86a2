' Serves as the data-entry screen for one SQLite table: it loads the table into DataGridView1,
' accepts pasted clipboard lines, exports to Excel, removes blank rows, pads the grid with blank
' rows, and validates and saves edits. LoadTableFromDatabase and 补充新行 both rebuild the shared da0
' adapter and rebind the grid. 保存数据 then uses that adapter to write the bound table back and
' reload it. The connection is built from the user selected in the user list form.
Imports System.Data.SQLite

Partial Public Class DataEntryForm

    Public Sub PasteClipboardCells(sender As Object, e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim clipboardText As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(clipboardText) Then
                    Dim rows As String() = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim currentRow As Integer = DataGridView1.CurrentCell.RowIndex
                    Dim currentCol As Integer = DataGridView1.CurrentCell.ColumnIndex
                    For lineIndex As Integer = 0 To rows.Length - 1
                        Dim cells As String() = rows(lineIndex).Split(New Char() {ControlChars.Tab})
                        ' Lines beyond the last grid row are ignored, and only the first
                        ' tab-separated field of each line is stored in the current column.
                        If (currentRow + lineIndex) < DataGridView1.RowCount And currentCol < DataGridView1.ColumnCount Then
                            DataGridView1.Rows(currentRow + lineIndex).Cells(currentCol).Value = cells(0)
                        End If
                    Next lineIndex
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
            Exit Sub
        End Try
    End Sub

    Public Sub ExportToExcel()
        Dim package As OfficeOpenXml.ExcelPackage = Nothing
        Try
            Dim tname As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim f固定前缀 As String = ResourceStrings.GetString(1172278060) & tname & ResourceStrings.GetString(1172280973)
            ' The file name joins the export folder, the text of TextBox27, a formatted timestamp
            ' and an extension.
            Dim excelFile As New System.IO.FileInfo(f固定前缀 & ResourceStrings.GetString(1172278234) & TextBox27.Text & Now.ToString(ResourceStrings.GetString(1172278226)) & ResourceStrings.GetString(1172281036))
            If Not IO.Directory.Exists(f固定前缀) Then
                MsgBox(ResourceStrings.GetString(1172281048) & f固定前缀)
                Exit Sub
            End If
            If excelFile.Exists Then excelFile.Delete()
            package = New OfficeOpenXml.ExcelPackage(excelFile)
            package.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim gridData = RecordGrid.ExportGridToArray(DataGridView1, True)
            package.Workbook.Worksheets(1).Cells(1, 1, UBound(gridData, 1) + 1, UBound(gridData, 2) + 1).Value = gridData
            ' Column 10 gets the same format string that 保存数据 uses to rewrite the date column as
            ' text.
            package.Workbook.Worksheets(1).Cells(1, 10, UBound(gridData, 1) + 1, 10).Style.Numberformat.Format = ResourceStrings.GetString(1172279175)
            package.Workbook.Worksheets(1).Cells.AutoFitColumns()
            package.Save()
            MsgBox(ResourceStrings.GetString(1172280638) & excelFile.FullName)
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            package?.Dispose()
        End Try
    End Sub

    Public Sub LoadTableFromDatabase()
        Try
            Dim tname As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folderPath As String = ResourceStrings.GetString(1172278060) & tname & ResourceStrings.GetString(1172278054)
            Dim databasePath As String = folderPath & ResourceStrings.GetString(1172278027) & tname & ResourceStrings.GetString(1172278032)
            Dim connectionString As String = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            ' Stored in da0 so 保存数据 can later update and refill through the same select and
            ' generated commands.
            da0 = New SQLiteDataAdapter(ResourceStrings.GetString(1172291003), connectionString)
            Dim builder As New SQLiteCommandBuilder(da0)
            Dim dataTable As New DataTable
            da0.Fill(dataTable)
            DataGridView1.DataSource = dataTable
            dataTable.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Private Sub 清理空行(sender As Object, e As MouseEventArgs)
        Dim emptyCount As Integer = 0
        Try
            SuspendLayout()
            Dim table As DataTable = DataGridView1.DataSource
            If table IsNot Nothing Then
                ' Rows marked deleted are skipped. A field counts as empty when it is Nothing or
                ' its text is empty, so DBNull fields count as empty too.
                emptyCount = table.AsEnumerable().Where(Function(r) Not (r.RowState = DataRowState.Deleted)).Count(Function(r) r.ItemArray.All(Function(v) v Is Nothing OrElse String.IsNullOrEmpty(v.ToString())))
            End If
            ' Cleanup runs only when at least two blank rows exist. A single trailing blank row is
            ' left in place.
            If emptyCount >= 2 Then
                Dim cleaned As DataTable = RecordGrid.RemoveEmptyRows(table)
                DataGridView1.DataSource = cleaned
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ResumeLayout()
        End Try
    End Sub

    Private Sub 保存数据(sender As Object, e As EventArgs)
        Try
            SuspendLayout()
            ' First check: any row with a value in the first checked column must also have one in
            ' the second, otherwise the save stops.
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.Cells(ResourceStrings.GetString(1172278537)).Value IsNot DBNull.Value Then
                    If row.Cells(ResourceStrings.GetString(1172284125)).Value Is DBNull.Value Then MsgBox(ResourceStrings.GetString(1172283684)) : Exit Sub
                End If
            Next
            ' Blank date cells take the picker's date, and blank cells in the name column take the
            ' current user name. This happens before the date check, so the filled dates are
            ' included in it.
            RecordGrid.FillEmptyCellsWithDate(DataGridView1, ResourceStrings.GetString(1172280321), DateTimePicker1.Value)
            RecordGrid.FillEmptyCellsWithText(DataGridView1, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            Dim latestDate As Date = RecordGrid.GetLatestDate
            ' Rows dated before the latest stored date are rejected before anything is written.
            If RecordGrid.HasRowsBefore(DataGridView1, latestDate) Then MsgBox(ResourceStrings.GetString(1172283824)) : Exit Sub
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.Cells(ResourceStrings.GetString(1172284125)).Value IsNot DBNull.Value Then
                    ' Second check: a row with the second column filled also needs both of the
                    ' other two columns. Or evaluates both sides, which is harmless here.
                    If row.Cells(ResourceStrings.GetString(1172286680)).Value Is DBNull.Value Or row.Cells(ResourceStrings.GetString(1172283799)).Value Is DBNull.Value Then MsgBox(ResourceStrings.GetString(1172283878)) : Exit Sub
                End If
            Next
            Dim table As DataTable = DataGridView1.DataSource
            For Each row As DataRow In table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                ' Deleted rows are skipped because reading their fields would throw. Each date
                ' value is rewritten as text in the fixed format before saving.
                If Not row.IsNull(ResourceStrings.GetString(1172280321)) Then
                    row(ResourceStrings.GetString(1172280321)) = CDate(row(ResourceStrings.GetString(1172280321))).ToString(ResourceStrings.GetString(1172279175))
                End If
            Next row
            ' Exit Sub inside the Try still reaches Finally, so ResumeLayout runs on every path.
            da0.Update(table)
            Dim dataTable2 As New DataTable
            ' Refilling a fresh table shows what the database now holds, including any
            ' database-assigned values.
            da0.Fill(dataTable2)
            DataGridView1.DataSource = dataTable2
            ListBox1.Visible = False
            MsgBox(ResourceStrings.GetString(1172287224))
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
            Exit Sub
        Finally
            ResumeLayout()
        End Try
    End Sub

    Private Sub 补充新行(sender As Object, e As EventArgs)
        Try
            Dim tname As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folderPath As String = ResourceStrings.GetString(1172278060) & tname & ResourceStrings.GetString(1172278054)
            Dim databasePath As String = folderPath & ResourceStrings.GetString(1172278027) & tname & ResourceStrings.GetString(1172278032)
            Dim connectionString As String = ResourceStrings.GetString(1172278141) & databasePath & ResourceStrings.GetString(1172278080)
            da0 = New SQLiteDataAdapter(ResourceStrings.GetString(1172291003), connectionString)
            Dim builder As New SQLiteCommandBuilder(da0)
            Dim dataTable As New DataTable
            da0.Fill(dataTable)
            Dim existingCount As Integer = dataTable.Rows.Count
            ' i is only a counter here, so the loop always appends 5000 rows. With 120 loaded
            ' rows, the new rows occupy indexes 120 to 5119.
            For i As Integer = existingCount To existingCount + 5000 - 1
                Dim newrow As DataRow = dataTable.NewRow
                ' Rows added this way are in the Added state, so any of them still present when
                ' da0.Update runs would be sent as inserts.
                dataTable.Rows.Add(newrow)
            Next
            DataGridView1.DataSource = dataTable
            dataTable.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

End Class
