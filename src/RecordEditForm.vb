' Lets the user edit the 标签打印 table of the database picked in the user list, through a
' DataGridView bound to a DataTable. LoadTableWithDatabase and AppendBlankRows each build the
' shared _dataAdapter. ValidateAndSave relies on that adapter and its attached command builder to
' write the grid's changes back with Update. Paste, blank-row trimming and Excel export all act on
' whatever table is bound to the grid at that moment.
Imports System.Data.SQLite
Imports System.IO
Imports OfficeOpenXml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+V writes clipboard lines down one column from the current cell, using only the first
    ''' tab-separated field of each line. For "a&lt;tab&gt;b", newline, "c" pasted at row 3, column
    ''' 2, cell (3,2) gets "a" and cell (4,2) gets "c".
    ''' </summary>
    Public Sub PasteClipboardCells(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then

                Dim 剪贴板内容 As String = Clipboard.GetText

                If Not String.IsNullOrEmpty(剪贴板内容) Then

                    ' RemoveEmptyEntries drops blank lines. A trailing newline from a spreadsheet
                    ' copy therefore adds no row, and a blank line in the middle moves later lines
                    ' up by one.
                    Dim 数据列表 As String() = 剪贴板内容.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

                    Dim 起始行 As Integer = Me.GetDataGrid().CurrentCell.RowIndex
                    Dim 起始列 As Integer = Me.GetDataGrid().CurrentCell.ColumnIndex

                    For i = 0 To 数据列表.Length - 1

                        Dim 单行数据 As String() = 数据列表(i).Split(vbTab)

                        ' Lines that would land past the last grid row are skipped; no rows are
                        ' added.
                        If 起始行 + i < Me.GetDataGrid().RowCount And 起始列 < Me.GetDataGrid().ColumnCount Then

                            Me.GetDataGrid().Rows(起始行 + i).Cells(起始列).Value = 单行数据(0)

                        End If

                    Next

                End If

            End If
        Catch ex As Exception
            ' Any failure, such as having no current cell, is shown and logged, and cells already
            ' written keep their new values.
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bound grid to a new .xlsx whose name carries the title label and the current time
    ''' to the minute, so exports made in different minutes don't overwrite each other.
    ''' </summary>
    Public Sub ExportToExcelWithDate()
        Dim ep As ExcelPackage = Nothing
        Try

            Dim db名称 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim 导出路径 As String = DBUtil.GetDBPath + db名称 + "-导出文件/"
            Dim 导出文件 As New FileInfo(导出路径 + "标签打印-" + Me.GetTitleLabel().Text + Now.ToString(("yyyyMMdd-HHmm")) + ".xlsx")

            ' The folder is not created here. Exit Sub still runs the Finally, where ep is still
            ' Nothing, so ?. skips the Dispose.
            If Directory.Exists(导出路径) = False Then
                MsgBox("尚未创建导出文件夹，请前往" + 导出路径)
                Exit Sub
            End If

            ' A second export within the same minute produces the same name, so the older file is
            ' deleted first.
            If 导出文件.Exists Then
                导出文件.Delete()
            End If

            ep = New ExcelPackage(导出文件)
            ep.Workbook.Worksheets.Add("Sheet1")

            Dim data As Object(,) = RecordGrid.ExportGridToArray(GetDataGrid(), True)

            ' The array is 0-based and worksheet cells are 1-based, so UBound plus one gives the
            ' last row and column to fill.
            ep.Workbook.Worksheets(1).Cells(1, 1, UBound(data, 1) + 1, UBound(data, 2) + 1).Value = data

            ' Only column 8 (H) gets the date format, over every written row including row 1.
            ep.Workbook.Worksheets(1).Cells(1, 8, UBound(data, 1) + 1, 8).Style.Numberformat.Format = "yyyy/MM/dd"

            ep.Workbook.Worksheets(1).Cells.AutoFitColumns()
            ep.Save()

            MsgBox("成功生成最近导出文件：" + 导出文件.FullName)

        Catch ex As Exception
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)
        Finally
            ep?.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' 生成标签打印表
    ''' </summary>
    Public Sub LoadTableWithDatabase()
        ' The database file sits in a folder named after the selected user-list entry. The
        ' SQLiteCommandBuilder is never referenced again, but constructing it attaches generated
        ' INSERT, UPDATE and DELETE commands to _dataAdapter, which ValidateAndSave's Update
        ' needs.
        Try
            '选数据表
            Dim db名称 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim sql明细表 As String = DBUtil.GetDBPath + db名称 + "/"
            Dim sql处理后的数据表 As String = sql明细表 + "/" + db名称 + ".db"
            Dim 标签打印数据表 As String = "data Source=" + sql处理后的数据表 + ";Integrated Security=True"

            _dataAdapter = New SQLiteDataAdapter("select * from 标签打印", 标签打印数据表)
            Dim 数控阵列1 = New SQLiteCommandBuilder(_dataAdapter)

            Dim 标签打印数据表1 = New DataTable()
            _dataAdapter.Fill(标签打印数据表1)

            GetDataGrid().DataSource = 标签打印数据表1

            标签打印数据表1.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts non-deleted rows in which every field is Nothing or prints as empty; DBNull prints as
    ''' an empty string, so fresh blank rows count. The grid is rebound to RemoveEmptyRows' result
    ''' only when two or more such rows exist. With no table, count stays 0.
    ''' </summary>
    Private Sub FilterCompleteRows(sender As Object, e As MouseEventArgs)

        Try
            Me.SuspendLayout()

            Dim dt As DataTable = GetDataGrid().DataSource

            Dim count As Integer

            If dt IsNot Nothing Then
                count = dt.AsEnumerable().Where(Function(row) row.RowState <> DataRowState.Deleted).Count(Function(row) row.ItemArray.All(Function(field) field Is Nothing OrElse String.IsNullOrEmpty(field.ToString())))
            End If

            '如果有两个及以上的空行

            If count >= 2 Then

                Dim sorted As DataTable = RecordGrid.RemoveEmptyRows(dt)

                GetDataGrid().DataSource = sorted
            End If

            Me.ResumeLayout()

        Catch ex As Exception

            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)

        End Try
    End Sub

    ''' <summary>
    ''' 标签打印数据库
    ''' </summary>
    Private Sub ValidateAndSave(sender As Object, e As EventArgs)

        ' The checks run before anything is written. A row with 发票号 but no 数量 stops the save, and
        ' every early exit calls ResumeLayout itself to balance the SuspendLayout.
        Try
            Me.SuspendLayout()

            For Each row As DataGridViewRow In GetDataGrid().Rows

                If row.Cells("发票号").Value IsNot DBNull.Value Then

                    If row.Cells("数量").Value Is DBNull.Value Then

                        MsgBox("有发票号但没数量")

                        Me.ResumeLayout()

                        Exit Sub

                    End If

                End If

            Next

            ' Blank 日期 cells take the date picker's value and blank 操作员 cells take the user list's
            ' name. This happens before the date check below reads them.
            RecordGrid.FillEmptyCellsWithDate(GetDataGrid(), "日期", GetDatePicker().Value)
            RecordGrid.FillEmptyCellsWithText(GetDataGrid(), "操作员", AppHost.MainApp.GetUserListForm().NameTextBox.Text)

            Dim 最近日期 As Date = CDate(RecordGrid.GetLatestDate())

            ' If HasRowsBefore reports any grid row dated before the latest date from RecordGrid,
            ' nothing is saved.
            If RecordGrid.HasRowsBefore(GetDataGrid(), 最近日期) Then
                MsgBox("存在早于最近记录日期的数据，无法更新")
                Me.ResumeLayout()
                Exit Sub
            End If

            Dim dt As DataTable = GetDataGrid().DataSource

            ' Deleted rows are skipped because reading their fields throws. Every other dated row
            ' has 日期 rewritten as a yyyy/MM/dd string before Update.
            For Each row As DataRow In dt.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If Not row.IsNull("日期") Then
                        row("日期") = CDate(row("日期")).ToString("yyyy/MM/dd")
                    End If
                End If
            Next

            ' Update sends Added, Modified and Deleted rows through the builder's commands. The
            ' table is then refilled and rebound, so the grid shows the stored rows with fresh row
            ' states.
            _dataAdapter.Update(dt)

            Dim 新表 As New DataTable()
            _dataAdapter.Fill(新表)
            GetDataGrid().DataSource = 新表

            GetHintLabel().Visible = False

            MsgBox("更新成功")

            Me.ResumeLayout()

        Catch ex As Exception

            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)

            Me.ResumeLayout()

        End Try
    End Sub

    ''' <summary>
    ''' 标签打印-初始化最终大表
    ''' </summary>
    Private Sub AppendBlankRows(ByVal sender As Object, ByVal e As EventArgs)
        ' Loads the table the same way as LoadTableWithDatabase, then appends 1000 blank rows, r
        ' through r+999, in the Added state. Update would insert any that are still there at save
        ' time.
        Try

            Dim db名称 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim sql明细表 As String = DBUtil.GetDBPath + db名称 + "/"
            Dim sql处理后的数据表 As String = sql明细表 + "/" + db名称 + ".db"
            Dim 标签打印数据表 As String = "data Source=" + sql处理后的数据表 + ";Integrated Security=True"

            _dataAdapter = New SQLiteDataAdapter("select * from 标签打印", 标签打印数据表)
            Dim 数控阵列1 = New SQLiteCommandBuilder(_dataAdapter)

            Dim 数控阵列2 = New DataTable()
            _dataAdapter.Fill(数控阵列2)

            Dim r = 数控阵列2.Rows.Count
            For b = r To r + 1000 - 1

                Dim newrow = 数控阵列2.NewRow()
                数控阵列2.Rows.Add(newrow)

            Next

            GetDataGrid().DataSource = 数控阵列2
            数控阵列2.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)
        End Try
    End Sub


End Class
