' Pastes clipboard text into RecordsGridView on Ctrl+V and exports the grid to an Excel workbook
' through EPPlus (OfficeOpenXml). The workbook goes in a folder derived from the user selected in
' the user list form.
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' 单元格粘贴事件
    ''' </summary>
    Public Sub PasteClipboardIntoGrid(sender As Object, e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim clipboardText = Clipboard.GetText
                ' The split below drops blank lines, so a value that follows an empty line lands
                ' one row higher than it sits in the clipboard text.
                If Not String.IsNullOrEmpty(clipboardText) Then
                    '换行符
                    Dim lines = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    '当前行列号
                    Dim rowIndex = RecordsGridView.CurrentCell.RowIndex
                    Dim columnIndex = RecordsGridView.CurrentCell.ColumnIndex
                    For i = 0 To lines.Length - 1
                        '制表符
                        Dim fields = lines(i).Split(New Char() {ControlChars.Tab})
                        ' Only the first tab-separated field of each line is written, moving down
                        ' the current column. With the current cell at row 5, column 2, the text
                        ' "A", tab, "B", newline, "C" puts A in row 5 and C in row 6. Lines that
                        ' would pass the last row are dropped.
                        If rowIndex + i < RecordsGridView.RowCount And columnIndex < RecordsGridView.ColumnCount Then
                            RecordsGridView.Rows.Item(rowIndex + i).Cells.Item(columnIndex).Value = fields(0)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Public Sub ExportToExcel()
        Dim excel As OfficeOpenXml.ExcelPackage = Nothing
        Try
            Dim databaseName = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim folder = ResourceStrings.GetString(1172278060) & databaseName & ResourceStrings.GetString(1172280973)
            ' The name joins the title text box and the current time in the format from key
            ' 1172278226. An existing file with the same name is deleted below so the package
            ' starts empty.
            Dim outputFile = New IO.FileInfo(folder & ResourceStrings.GetString(1172278234) & TitleTextBox.Text & Now.ToString(ResourceStrings.GetString(1172278226)) & ResourceStrings.GetString(1172281036))
            ' A missing folder is reported, not created. excel is still Nothing at this point,
            ' which the null-conditional Dispose in Finally allows.
            If Not IO.Directory.Exists(folder) Then
                MsgBox(ResourceStrings.GetString(1172281048) & folder)
                Exit Sub
            End If
            If outputFile.Exists Then
                outputFile.Delete()
            End If

            excel = New OfficeOpenXml.ExcelPackage(outputFile)
            excel.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim data = ExportGridToArray(RecordsGridView, True)
            ' The +1 turns the array's upper bounds into row and column counts for an array
            ' starting at index 0. With UBound 10 and 7, the values fill A1:H11.
            excel.Workbook.Worksheets(1).Cells.Item(1, 1, UBound(data, 1) + 1, UBound(data, 2) + 1).Value = data
            excel.Workbook.Worksheets(1).Cells(1, 8, UBound(data, 1) + 1, 8).Style.Numberformat.Format = ResourceStrings.GetString(1172279175)
            '自动调整所有
            excel.Workbook.Worksheets(1).Cells.AutoFitColumns()
            excel.Save()
            MsgBox(ResourceStrings.GetString(1172280638) & outputFile.FullName)
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            excel?.Dispose()
        End Try
    End Sub
End Class
