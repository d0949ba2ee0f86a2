' Loads one SQLite table into the main grid, lets the user paste clipboard lines into it, exports
' it to an Excel workbook, and writes edits back in one confirmed pass. LoadTableFromDatabase must
' run first: it stores the data adapter in _dataAdapter and binds its DataTable to the grid.
' RunFullUpdate later reads that same bound table and pushes it through the same adapter. Every
' path is built from the user currently selected in the user list form, so nothing works until a
' user is selected.
Imports System.Data.SQLite

Partial Public Class BatchUpdateForm

    Public Sub PasteClipboardCells(sender As Object, e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim clipboardText As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(clipboardText) Then
                    ' Splitting on NewLine with RemoveEmptyEntries drops blank lines, so they do
                    ' not use up a grid row.
                    Dim rows As String() = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim currentRow As Integer = GetMainGrid.CurrentCell.RowIndex
                    Dim currentCol As Integer = GetMainGrid.CurrentCell.ColumnIndex
                    For lineIndex As Integer = 0 To rows.Length - 1
                        ' Only the first tab field of each line is written, always into the
                        ' current column. For example, "a<tab>b" then "c", pasted at row 3 column
                        ' 2, puts "a" in row 3 and "c" in row 4.
                        Dim cells As String() = rows(lineIndex).Split(New Char() {vbTab})
                        ' Lines that would fall below the last grid row are skipped rather than
                        ' raising an error.
                        If (currentRow + lineIndex) < GetMainGrid.RowCount And currentCol < GetMainGrid.ColumnCount Then
                            GetMainGrid.Rows(currentRow + lineIndex).Cells(currentCol).Value = cells(0)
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
            Dim excelFile As New System.IO.FileInfo(f固定前缀 & ResourceStrings.GetString(1172278234) & GetTitleLabel.Text & Now.ToString(ResourceStrings.GetString(1172281058)) & ResourceStrings.GetString(1172281036))
            ' The folder is checked before anything is deleted or created. An early Exit Sub still
            ' runs the Finally block, where package is still Nothing.
            If Not IO.Directory.Exists(f固定前缀) Then
                MsgBox(ResourceStrings.GetString(1172281048) & f固定前缀)
                Exit Sub
            End If
            ' Any old file with the same name is removed so the package starts from an empty
            ' workbook.
            If excelFile.Exists Then excelFile.Delete()
            package = New OfficeOpenXml.ExcelPackage(excelFile)
            package.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim gridData = RecordGrid.ExportGridToArray(GetMainGrid, True)
            ' The target range is sized from the zero-based array bounds. An array with upper
            ' bounds 9 and 4 fills rows 1 to 10 and columns 1 to 5.
            package.Workbook.Worksheets(1).Cells(1, 1, UBound(gridData, 1) + 1, UBound(gridData, 2) + 1).Value = gridData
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
            ' The adapter is kept in a field so RunFullUpdate can later write changes back through
            ' it.
            _dataAdapter = New SQLiteDataAdapter(ResourceStrings.GetString(1172280577), connectionString)
            ' The command builder attaches to the adapter and generates its insert, update and
            ' delete commands from the select query. Update depends on this even though the
            ' variable is never read again.
            Dim builder As New SQLiteCommandBuilder(_dataAdapter)
            Dim dataTable As New DataTable
            _dataAdapter.Fill(dataTable)
            GetMainGrid.DataSource = dataTable
            dataTable.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Private Sub RunFullUpdate(sender As Object, e As EventArgs)
        Try
            Dim r As MsgBoxResult = MsgBox(ResourceStrings.GetString(1172285968), MsgBoxStyle.OkCancel)
            ' Cancel only hides the footer label; nothing is written.
            If r = MsgBoxResult.Cancel Then
                GetFooterLabel().Visible = False : Exit Sub
            End If
            Dim timer As New Stopwatch : timer.Start()
            ' The order matters: balances and differences are recalculated and empty rows are
            ' dropped before the bound table is handed to the adapter.
            RecordGrid.ExecuteSchemaCommand()
            SaveSelectedItem()
            RecordGrid.RecalculateBalances()
            ResetMarkColumn() : RecordGrid.RemoveEmptyRows(GetMainGrid.DataSource) : CalculateDifferences() : SetEntryDates() : SaveRecords() : ClearInputs()

            Dim t As DataTable = GetMainGrid.DataSource
            ' Update writes only rows whose state is added, modified or deleted, using the
            ' builder-generated commands.
            _dataAdapter.Update(t)
            GetFooterLabel().Visible = False

            Dim elapsed As TimeSpan = timer.Elapsed
            Dim elapsedText As String = String.Format(ResourceStrings.GetString(1172286041), elapsed.Minutes, elapsed.Seconds, elapsed.Milliseconds.ToString(ResourceStrings.GetString(1172286136)))
            MsgBox(ResourceStrings.GetString(1172286130) & elapsedText & ResourceStrings.GetString(1172286187))
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

End Class
