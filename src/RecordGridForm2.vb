' Lets the user edit the 销售数据 table of the database picked in the user list form through the
' ViewData grid, and export the grid to an Excel workbook. LoadDataFromDatabase and RowAdd_Click
' each build a new SQLite adapter with a command builder and store it in myDataApk.
' DatabaseSave_Click depends on that stored adapter to write the bound DataTable back and then
' reload it. HandleGridMouse removes surplus blank rows, and PasteClipboardIntoGrid handles
' Ctrl+V.
Imports System.IO
Imports System.Data.SQLite
Imports OfficeOpenXml

Partial Public NotInheritable Class RecordGridForm2
    Inherits Form

    Public Sub PasteClipboardIntoGrid(sender As Object, e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim clipboardText As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(clipboardText) Then
                    ' Blank lines are dropped, so each remaining clipboard line fills one grid
                    ' row.
                    Dim Rows As String() = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim i0, i1, i As Integer
                    i0 = ViewData.CurrentCell.RowIndex
                    i1 = ViewData.CurrentCell.ColumnIndex
                    For i = 0 To Rows.Length - 1
                        Dim Cols As String() = Rows(i).Split(vbTab)
                        If i0 + i < ViewData.RowCount And i1 < ViewData.ColumnCount Then
                            ' Only the first tab-separated field of each line is written, into the
                            ' current column. For example, with the current cell at row 3, column
                            ' 2, pasting "a<tab>b" then "c" puts "a" in row 3 and "c" in row 4,
                            ' and ignores "b". Lines that run past the last row are ignored.
                            ViewData.Rows(i0 + i).Cells(i1).Value = Cols(0)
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
        Dim ep As ExcelPackage = Nothing
        Try
            Dim dbName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim folder As String = DBUtil.GetDBPath & dbName & "/"
            ' The file name is the ImportDataFileName text plus today's date as yyyyMMdd, saved in
            ' the selected user's database folder.
            Dim f As FileInfo = New FileInfo(folder & ImportDataFileName.Text & Now.ToString("yyyyMMdd") & ".xlsx")
            If Not Directory.Exists(folder) Then
                MsgBox("数据库文件不存在" & folder)
                Exit Sub
            End If
            If f.Exists Then
                ' Deleting an existing file of the same name means the package starts as an empty
                ' workbook and not an edit of the old one.
                f.Delete()
            End If
            ep = New ExcelPackage(f)
            ep.Workbook.Worksheets.Add("数据")
            Dim data As Object(,) = RecordGrid.ExportGridToArray(ViewData, True)
            ' UBound plus one turns the array's upper bounds into the 1-based end cell. For
            ' example, UBound 9 fills sheet rows 1 to 10.
            ep.Workbook.Worksheets(1).Cells(1, 1, UBound(data, 1) + 1, UBound(data, 2) + 1).Value = data
            ' The eighth column of every written row gets a yyyy/MM/dd date format.
            ep.Workbook.Worksheets(1).Cells(1, 8, UBound(data, 1) + 1, 8).Style.Numberformat.Format = "yyyy/MM/dd"
            ep.Workbook.Worksheets(1).Cells.AutoFitColumns()
            ep.Save()
            MsgBox("导出数据到文档" & f.FullName)
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ep?.Dispose()
        End Try
    End Sub

    Public Sub LoadDataFromDatabase()
        Try
            Dim dbName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim database As String = DBUtil.GetDBPath & dbName & "/"
            Dim maindatabase As String = database & dbName & "main.db"
            Dim ConnectionString As String = DBUtil.GetConnectionString(maindatabase)
            ' The adapter is kept in the field so that DatabaseSave_Click can later call Update on
            ' it.
            myDataApk = New SQLiteDataAdapter("SELECT * FROM 销售数据", ConnectionString)
            ' The command builder attaches to the adapter and supplies the insert, update and
            ' delete commands that Update uses.
            Dim cmd As New SQLiteCommandBuilder(myDataApk)
            Dim dt As DataTable = New DataTable()
            myDataApk.Fill(dt)
            ViewData.DataSource = dt
            dt.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Private Sub HandleGridMouse(sender As Object, e As MouseEventArgs)
        Try
            SuspendLayout()
            Dim dt As DataTable = ViewData.DataSource
            Dim iCount As Integer
            If dt IsNot Nothing Then
                ' This counts rows that are not deleted and whose every field is Nothing or
                ' renders as an empty string, which includes DBNull.
                iCount = (From dr As DataRow In dt Where dr.RowState <> DataRowState.Deleted).Count(Function(dr1) dr1.ItemArray.All(Function(s0) s0 Is Nothing OrElse String.IsNullOrEmpty(s0.ToString)))
            End If
            ' With only one blank row, the grid is left alone. Two or more cause the table to be
            ' replaced by the result of RemoveEmptyRows.
            If iCount >= 2 Then
                Dim dt1 As DataTable = RecordGrid.RemoveEmptyRows(dt)
                ViewData.DataSource = dt1
            End If
            ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Private Sub DatabaseSave_Click(sender As Object, e As EventArgs)
        Try
            SuspendLayout()
            ' Saving stops if any row has a product but no count.
            For Each dr As DataGridViewRow In ViewData.Rows
                If Not dr.Cells(ColProduct.Name).Value Is DBNull.Value Then
                    If dr.Cells(ColCount.Name).Value Is DBNull.Value Then
                        MsgBox("选项中有货物，未选择数量，无法保存")
                        Exit Sub
                    End If
                End If
            Next
            RecordGrid.FillEmptyCellsWithDate(ViewData, ColDate.Name, ValueBuyerName.Value)
            RecordGrid.FillEmptyCellsWithText(ViewData, ColOperator.Name, AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            ' If rows dated before the latest recorded date are found, the save is refused.
            Dim dateVal As Date = CDate(RecordGrid.GetLatestDate())
            If RecordGrid.HasRowsBefore(ViewData, dateVal) Then
                MsgBox("已经找到日期一样的销售数据保存")
                Exit Sub
            End If
            Dim dt As DataTable = ViewData.DataSource
            For Each dr As DataRow In dt.Rows
                If dr.RowState <> DataRowState.Deleted Then
                    If Not dr.IsNull(ColDate.Name) Then
                        ' Non-null dates are rewritten as yyyy/MM/dd text before the adapter
                        ' writes them.
                        dr(ColDate.Name) = CDate(dr(ColDate.Name)).ToString("yyyy/MM/dd")
                    End If
                End If
            Next
            myDataApk.Update(dt)
            Dim dt1 As DataTable = New DataTable()
            ' Refilling a new table after Update rebinds the grid to freshly stored rows.
            myDataApk.Fill(dt1)
            ViewData.DataSource = dt1
            ColAmount.Visible = False
            MsgBox("已经保存数据")
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ResumeLayout()
        End Try
    End Sub

    Private Sub RowAdd_Click(sender As Object, e As EventArgs)
        Try
            Dim dbName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString()
            Dim database As String = DBUtil.GetDBPath & dbName & "/"
            Dim maindatabase As String = database & dbName & "main.db"
            Dim ConnectionString As String = DBUtil.GetConnectionString(maindatabase)
            myDataApk = New SQLiteDataAdapter("SELECT * FROM 销售数据", ConnectionString)
            Dim cmd As New SQLiteCommandBuilder(myDataApk)
            Dim dt As DataTable = New DataTable()
            myDataApk.Fill(dt)
            Dim iRowCount As Integer = dt.Rows.Count
            ' The loop runs from iRowCount to iRowCount + 999, which appends exactly 1000 blank
            ' rows in the Added state after the existing data.
            For iRow As Integer = iRowCount To iRowCount + 1000 - 1
                Dim dr As DataRow = dt.NewRow()
                dt.Rows.Add(dr)
            Next
            ViewData.DataSource = dt
            dt.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

End Class
