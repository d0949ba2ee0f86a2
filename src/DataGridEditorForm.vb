' Edits rows of the 客户 table in an SQLite file whose path is built from the folder chosen in the
' user list form, through a grid bound to a DataTable. The form field da is created with a select
' whose filter never matches, plus a command builder, so filling it yields columns only, and the
' Load handler then appends 1000 blank rows for entry. Ctrl+V pastes clipboard lines down one
' column, and a mouse handler collapses blank rows. The save handler validates, stamps defaults,
' formats dates and writes through da before rebinding. Export copies the grid into a new Excel
' workbook via EPPlus.
Partial Public Class DataGridEditorForm

    Public Sub PasteClipboardToGrid(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim ClipboardText = Clipboard.GetText
                If String.IsNullOrEmpty(ClipboardText) = False Then
                    ' Each clipboard line becomes one grid row; RemoveEmptyEntries drops blank
                    ' lines, including one left by a trailing line break, so they use up no rows.
                    Dim Rows() As String = ClipboardText.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    ' With no current cell this throws, and the Catch below shows and logs it.
                    Dim RowIndex As Integer = dgv.CurrentCell.RowIndex
                    Dim ColumnIndex = dgv.CurrentCell.ColumnIndex
                    For i As Integer = 0 To Rows.Length - 1
                        ' Only the first tab-separated field of each line is written, so a block
                        ' fills one column: with the current cell at row 5, column 2 and clipboard
                        ' "a, tab, b, newline, c", row 5 gets "a" and row 6 gets "c".
                        Dim Cells() As String = Rows(i).Split({ControlChars.Tab})
                        ' Lines that would land past the last grid row are skipped; no rows are
                        ' added.
                        If RowIndex + i < dgv.RowCount And ColumnIndex < dgv.ColumnCount Then
                            dgv.Rows(RowIndex + i).Cells(ColumnIndex).Value = Cells(0)
                        End If
                    Next
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to a new workbook under DBUtil.GetDBPath &amp; folder &amp; "/导出/", named from
    ''' txtOut plus the current time in AppLsfs form. With folder "A" the directory is DBUtil.GetDBPath
    ''' &amp; "A/导出/".
    ''' </summary>
    Public Sub ExportToExcel()
        ' Declared outside Try so Finally can dispose it; it stays Nothing when the export stops
        ' before the package exists.
        Dim xls As OfficeOpenXml.ExcelPackage = Nothing
        Try
            Dim FolderName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim FilePath As String = DBUtil.GetDBPath & FolderName & "/导出/"
            Dim file As New System.IO.FileInfo(FilePath & txtOut.Text & Now.ToString(AppLsfs) & ".xlsx")

            ' The export folder is never created here; if it is missing the export ends with a
            ' message.
            If Not System.IO.Directory.Exists(FilePath) = True Then
                MsgBox("路径有误，所需导出地址不存在: " & FilePath)
                Exit Sub
            End If
            ' Deleting a same-named file makes the package start from an empty workbook rather
            ' than open the old one.
            If file.Exists Then file.Delete()
            xls = New OfficeOpenXml.ExcelPackage(file)
            xls.Workbook.Worksheets.Add("报表")
            Dim values(,) As Object = RecordGrid.ExportGridToArray(dgv, True)
            ' values is zero-based while sheet cells start at 1, hence the +1: an array with upper
            ' bounds 9 and 4 fills rows 1 to 10 and columns 1 to 5.
            xls.Workbook.Worksheets(1).Cells(1, 1, UBound(values, 1) + 1, UBound(values, 2) + 1).Value = values
            xls.Workbook.Worksheets(1).Cells(1, 8, UBound(values, 1) + 1, 8).Style.Numberformat.Format = AppLsfs
            xls.Workbook.Worksheets(1).Cells.AutoFitColumns()
            xls.Save()
            MsgBox("导出文件成功: " & file.FullName)
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            xls?.Dispose()
        End Try

    End Sub

    Public Sub LoadTableFromDatabase()
        Try
            Dim FolderName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim Dbsdfpath As String = DBUtil.GetDBPath & FolderName & ".ydc"
            Dim Dbsjkpath As String = Dbsdfpath & "/" & FolderName & "基础资料.sdf"
            Dim connectionString As String = "DataSource=" & Dbsjkpath
            ' The 0=1 condition never holds, so Fill returns the columns with no rows; da stays in
            ' the form field for the save handler.
            da = New System.Data.SQLite.SQLiteDataAdapter("select * from 客户 where 0=1", connectionString)
            ' The builder attaches to da and supplies the insert, update and delete commands that
            ' da.Update needs; cb is not used again.
            Dim cb As New System.Data.SQLite.SQLiteCommandBuilder(da)
            Dim table As New DataTable
            da.Fill(table)
            dgv.DataSource = table

            table.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally

        End Try

    End Sub

    Private Sub CollapseBlankRows(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            Me.SuspendLayout()
            Dim dt As DataTable = dgv.DataSource
            Dim count As Integer
            If dt IsNot Nothing Then
                ' A row counts as blank when every value is Nothing or prints as an empty string,
                ' which covers DBNull; deleted rows are filtered out first because their values
                ' cannot be read.
                count = (From dr As DataRow In dt Where dr.RowState <> DataRowState.Deleted).Count(Function(row) row.ItemArray.All(Function(x) x Is Nothing OrElse String.IsNullOrEmpty(x.ToString)))
            End If
            ' Zero or one blank row leaves the grid alone; two or more rebind it to the table
            ' RecordGrid.RemoveEmptyRows returns.
            If count >= 2 Then
                Dim dt2 = RecordGrid.RemoveEmptyRows(dt)
                dgv.DataSource = dt2
            End If
            Me.ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally

        End Try


    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Try
            Me.SuspendLayout()
            ' A row with a value in 客户 must also have 地址; the first such gap aborts the save
            ' before anything is written. Rows whose 客户 is DBNull, like the blank rows from Load,
            ' pass.
            For Each r As System.Windows.Forms.DataGridViewRow In dgv.Rows
                If Not r.Cells("客户").Value Is DBNull.Value Then
                    If r.Cells("地址").Value Is DBNull.Value Then
                        MsgBox("客户地址不能为空")
                        Exit Sub
                    End If
                End If
            Next
            ' RecordGrid stamps 新增时间 from dtp1 and 操作员 from the user list form's name box before
            ' the check below, so that check runs on the stamped grid.
            RecordGrid.FillEmptyCellsWithDate(dgv, "新增时间", dtp1.Value)
            RecordGrid.FillEmptyCellsWithText(dgv, "操作员", AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            Dim dtTime2 As DateTime = RecordGrid.GetLatestDate()
            Dim Countvalue As Boolean = RecordGrid.HasRowsBefore(dgv, dtTime2)
            ' True stops the save with a message; nothing has reached the database, though the
            ' stamped values stay in the grid.
            If Countvalue = True Then

                MsgBox("所添加信息有误，请检查重复信息")
                Exit Sub
            End If


            Dim table As DataTable = dgv.DataSource
            ' Each live row's 新增时间 is rewritten as text in AppLsfs form right before the update,
            ' so that text is what da sends; deleted rows are skipped since their values cannot be
            ' read.
            For Each dr As DataRow In table.Rows
                If Not dr.RowState = DataRowState.Deleted Then
                    If Not dr.IsNull("新增时间") Then
                        dr("新增时间") = CType(dr("新增时间"), DateTime).ToString(AppLsfs)
                    End If
                End If
            Next
            da.Update(table)
            Dim table2 As New DataTable
            ' The refill reuses da's 0=1 select, so the grid is rebound to a table with columns
            ' and no rows.
            da.Fill(table2)
            dgv.DataSource = table2
            btnmerge.Visible = False
            MsgBox("数据保存成功")

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ' In Finally so that the early Exit Sub paths still resume layout.
            Me.ResumeLayout()
        End Try

    End Sub

    Private Sub DataGridEditorForm_Load(sender As Object, e As EventArgs)
        Try
            Dim FolderName As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim Dbsdfpath As String = DBUtil.GetDBPath & FolderName & ".ydc"
            Dim Dbsjkpath As String = Dbsdfpath & "/" & FolderName & "基础资料.sdf"
            Dim connectionString As String = "DataSource=" & Dbsjkpath
            da = New System.Data.SQLite.SQLiteDataAdapter("select * from 客户 where 0=1", connectionString)
            Dim cb As New System.Data.SQLite.SQLiteCommandBuilder(da)
            Dim table As New DataTable
            da.Fill(table)
            ' With the 0=1 select this is 0, so the loop runs from 0 to 999 and appends 1000 blank
            ' rows.
            Dim irowcount As Integer = table.Rows.Count
            For i As Integer = irowcount To irowcount + 999
                Dim dr As DataRow = table.NewRow
                table.Rows.Add(dr)
            Next

            dgv.DataSource = table
            table.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally

        End Try
    End Sub
End Class
