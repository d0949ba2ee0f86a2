' Lets the user edit the 标签打印 table of the database picked in the user list, and keeps a
' per-product 每日库存 ledger in the same file in step with it. ValidateAndSave asks for confirmation,
' checks 单价 and 编号, and writes the grid through _dataAdapter, which LoadTableFromDatabase or
' AppendBlankRows must have built. It then runs fixed ledger steps: add monthly entries, date
' saved rows, fill opening stock, call RecalculateBalances, and clean up entries only after a
' deletion. Paste, blank-row trimming and Excel export act on whatever table is currently bound.
Imports System.Data.SQLite
Imports System.IO
Imports OfficeOpenXml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordGridForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+V paste that keeps the clipboard's shape: each line fills a row down from the current
    ''' cell, and each tab-separated field fills the next column right. For "1&lt;tab&gt;2",
    ''' newline, "3" pasted at (5,0), the cells become (5,0)=1, (5,1)=2 and (6,0)=3.
    ''' </summary>
    Public Sub PasteClipboardToGrid(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then

                Dim 剪贴板内容 As String = Clipboard.GetText

                If Not String.IsNullOrEmpty(剪贴板内容) Then

                    Dim 数据列表 As String() = 剪贴板内容.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

                    Dim 起始行 As Integer = Me.GetDataGrid().CurrentCell.RowIndex
                    Dim 起始列 As Integer = Me.GetDataGrid().CurrentCell.ColumnIndex

                    For i = 0 To 数据列表.Length - 1

                        Dim 单行数据 As String() = 数据列表(i).Split(vbTab)

                        For j = 0 To 单行数据.Length - 1

                            ' Fields past the last row or column are dropped, so a paste near the
                            ' edge is cut off rather than extended.
                            If 起始行 + i < Me.GetDataGrid().RowCount And 起始列 + j < Me.GetDataGrid().ColumnCount Then

                                Me.GetDataGrid().Rows(起始行 + i).Cells(起始列 + j).Value = 单行数据(j)

                            End If

                        Next

                    Next

                End If

            End If
        Catch ex As Exception
            ' Every exception shows this same message, not only type mismatches, and cells written
            ' before the failure keep their values.
            MsgBox("数据类型有误，只能使用数字")

            ErrorLogger.LogException(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The file name has no timestamp, so each export of a given title replaces the previous file,
    ''' and no column gets a date format.
    ''' </summary>
    Public Sub ExportToExcel()
        Dim ep As ExcelPackage = Nothing
        Try

            Dim db名称 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim 导出路径 As String = DBUtil.GetDBPath + db名称 + "-导出文件/"
            Dim 导出文件 As New FileInfo(导出路径 + "标签打印-" + Me.GetTitleLabel().Text + ".xlsx")

            If Directory.Exists(导出路径) = False Then
                MsgBox("尚未创建导出文件夹，请前往" + 导出路径)
                Exit Sub
            End If

            If 导出文件.Exists Then
                导出文件.Delete()
            End If

            ep = New ExcelPackage(导出文件)
            ep.Workbook.Worksheets.Add("Sheet1")

            Dim data As Object(,) = RecordGrid.ExportGridToArray(GetDataGrid(), True)

            ep.Workbook.Worksheets(1).Cells(1, 1, UBound(data, 1) + 1, UBound(data, 2) + 1).Value = data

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
    Public Sub LoadTableFromDatabase()
        ' Builds the shared _dataAdapter; its command builder supplies the INSERT, UPDATE and
        ' DELETE commands that ValidateAndSave's Update uses. No blank rows are added.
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
        Catch ex As Exception
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Trims only when two or more non-deleted rows have every field empty or DBNull; otherwise the
    ''' binding is left as it is.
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

        Try
            ' Cancel leaves both the grid and the database untouched.
            If MsgBox("确定要更新吗？", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            Dim 大表 As DataTable

            '检测单价一列是否为负数
            For Each row As DataGridViewRow In GetDataGrid().Rows

                ' The IsDBNull test guards CDbl. A 单价 that CDbl cannot read throws into the Catch,
                ' and the first negative value stops the whole save.
                If Not IsDBNull(row.Cells("单价").Value) AndAlso CDbl(row.Cells("单价").Value) < 0 Then

                    MsgBox("第1排值为负数，不能使用前排的值")

                    Exit Sub
                End If
            Next
            '检测单价一列是否为负数

            大表 = GetDataGrid().DataSource

            '检测是否有重复值
            Dim 重复值列表 = 大表.AsEnumerable() _
                .Where(Function(row) row.RowState <> DataRowState.Deleted) _
                .GroupBy(Function(row) row.Field(Of String)("编号")) _
                .Where(Function(g) g.Count() > 1) _
                .Select(Function(g) g.Key) _
                .ToList()

            ' 编号 is read with Field(Of String), so rows with DBNull group under Nothing. Two
            ' non-deleted rows without 编号 therefore also count as duplicates and block the save.
            ' This check also stops SaveMonthlyEntries from inserting one product twice.
            If 重复值列表.Count > 0 Then
                MsgBox("存在" + String.Join(",", 重复值列表) + "重复值，无法执行，请把它删除")
                Exit Sub
            End If

            ' Update must run before the ledger steps, because they read 标签打印 from the database,
            ' not from the grid.
            _dataAdapter.Update(GetDataGrid().DataSource)

            ' Entries are inserted first so ApplyInitialSchema can fill their 上次库存数量. Each
            ' statement opens its own connection and commits by itself, so a failure midway leaves
            ' the earlier steps applied.
            SaveMonthlyEntries()
            SaveRows()
            ApplyInitialSchema()
            ApplyUpdateSchema()

            Dim 新表 As New DataTable()
            _dataAdapter.Fill(新表)
            GetDataGrid().DataSource = 新表

            ' The ledger cleanup runs only when _rowDeleted is set, and the flag is cleared
            ' afterwards so later saves skip it.
            If _rowDeleted Then
                ApplyPatchSchema()
                _rowDeleted = False
            End If


            GetHintLabel().Visible = False

            MsgBox("成功更新")

        Catch ex As Exception

            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)

        End Try
    End Sub


    ''' <summary>
    ''' 标签打印-初始化最终大表
    ''' </summary>
    Private Sub AppendBlankRows(ByVal sender As Object, ByVal e As EventArgs)
        ' Adds 5000 Added-state blank rows, r through r+4999. If two or more are left at save
        ' time, their shared null 编号 fails the duplicate check, so FilterCompleteRows needs to
        ' trim them first.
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

            Dim r = 标签打印数据表1.Rows.Count
            For b = r To r + 5000 - 1

                Dim newrow = 标签打印数据表1.NewRow()
                标签打印数据表1.Rows.Add(newrow)

            Next

            GetDataGrid().DataSource = 标签打印数据表1
            标签打印数据表1.Dispose()


        Catch ex As Exception
            MsgBox(ex.Message)

            ErrorLogger.LogException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives each product (编号) that has no entry in 每日库存 this month its entry, dated today.
    ''' </summary>
    Private Sub SaveMonthlyEntries()
        ' Null 商品名称 values are excluded because a single NULL in a NOT IN list makes the test
        ' unknown for every row, and nothing would be inserted. Entries dated before @monthStart
        ' don't count, so each product gets one new entry on its first save of a month.
        ExecuteOnLedger("INSERT INTO 每日库存 (商品名称, 最后日期) SELECT 编号, @today FROM 标签打印 WHERE 编号 IS NOT NULL AND 编号 NOT IN (SELECT 商品名称 FROM 每日库存 WHERE 最后日期 >= @monthStart AND 商品名称 IS NOT NULL)")
    End Sub

    ''' <summary>
    ''' Dates the saved rows that carry no 最后日期 with today, the date the ledger check reads.
    ''' </summary>
    Private Sub SaveRows()
        ' Runs after Update, so rows just inserted from the grid are dated too.
        ExecuteOnLedger("UPDATE 标签打印 SET 最后日期 = @today WHERE 最后日期 IS NULL")
    End Sub

    ''' <summary>
    ''' An entry with no opening stock (上次库存数量) starts from its product's 数量.
    ''' </summary>
    Private Sub ApplyInitialSchema()
        ' When no 标签打印 row matches, the subquery yields NULL and the entry stays NULL, to be tried
        ' again on the next save.
        ExecuteOnLedger("UPDATE 每日库存 SET 上次库存数量 = (SELECT 数量 FROM 标签打印 WHERE 编号 = 每日库存.商品名称) WHERE 上次库存数量 IS NULL")
    End Sub

    ''' <summary>
    ''' Called after ApplyInitialSchema, as the last ledger step before the grid is refilled.
    ''' </summary>
    Private Sub ApplyUpdateSchema()
        RecordGrid.RecalculateBalances()
    End Sub

    ''' <summary>
    ''' Drops the ledger entries of products that were deleted from the grid.
    ''' </summary>
    Private Sub ApplyPatchSchema()
        ' Null 编号 values are excluded for the same NOT IN reason as in SaveMonthlyEntries;
        ' otherwise no entry would ever be deleted.
        ExecuteOnLedger("DELETE FROM 每日库存 WHERE 商品名称 NOT IN (SELECT 编号 FROM 标签打印 WHERE 编号 IS NOT NULL)")
    End Sub

    ''' <summary>
    ''' Runs one statement on the keeper's N/N.db, with @today and @monthStart bound.
    ''' </summary>
    Private Sub ExecuteOnLedger(ByVal sql As String)
        ' The path is rebuilt from the current user-list selection on every call. @monthStart is
        ' the 1st of the current month; on the 17th, entries dated from the 1st onward count as
        ' this month's. Using closes the connection even when the statement throws.
        Dim db名称 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
        Dim sql处理后的数据表 As String = DBUtil.GetDBPath + db名称 + "/" + db名称 + ".db"
        Using connection As New SQLiteConnection(DBUtil.GetConnectionString(sql处理后的数据表))
            connection.Open()
            Using command As New SQLiteCommand(sql, connection)
                command.Parameters.AddWithValue("@today", Today)
                command.Parameters.AddWithValue("@monthStart", New Date(Today.Year, Today.Month, 1))
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
