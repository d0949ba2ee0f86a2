' Backs a grid form bound to the T_Other table of a per-user SQLite database, where the user is
' the item selected in the main app's user list. LoadArchiveData or Cmd_GAddOne_Click creates the
' shared DaGuide adapter and binds the DataTable it fills to G_Other. Cmd_Save_Click later uses
' that same adapter to write edits back and reload, so one of those loaders must run before a
' save. Ctrl+V pastes clipboard lines down one column, a mouse-down prunes blank rows once two or
' more exist, and ExportArchiveToExcel writes the grid to a timestamped .xlsx in the user's 导出
' folder. Each handler catches every exception, shows its message and logs it.
Imports OfficeOpenXml

Partial Public NotInheritable Class ArchiveGridForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless Ctrl+V is pressed. Pasted lines fill consecutive rows starting at the
    ''' current cell, always in the current cell's column.
    ''' </summary>
    Public Sub PasteClipboardIntoArchive(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim ctrlV As Boolean = e.Control AndAlso e.KeyCode = Keys.V
            If ctrlV Then
                Dim s As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(s) Then
                    ' RemoveEmptyEntries drops blank lines, so "a\tb\r\n\r\nc" yields two rows,
                    ' "a\tb" and "c", which land in the current row and the row below it.
                    Dim arrRows As String() = s.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    ' With no current cell, CurrentCell is Nothing and this throws into the Catch.
                    Dim nRowBase As Integer = G_Other.CurrentCell.RowIndex
                    Dim nColBase As Integer = G_Other.CurrentCell.ColumnIndex

                    For i As Integer = 0 To arrRows.Length - 1
                        ' Only the first tab-separated field of each line is used, so for "a\tb"
                        ' the cell receives "a".
                        Dim arrData As String() = arrRows(i).Split(New Char() {vbTab})
                        ' A line that would fall past the last grid row is skipped; no rows are
                        ' added.
                        If nRowBase + i < G_Other.RowCount And nColBase < G_Other.ColumnCount Then
                            G_Other.Rows(nRowBase + i).Cells(nColBase).Value = arrData(0)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Public Sub ExportArchiveToExcel()
        Dim pck As OfficeOpenXml.ExcelPackage = Nothing
        Try
            ' With no user selected, SelectedItem is Nothing and this throws before anything is
            ' written.
            Dim MdBase As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim ExcelFloder As String = ResourceStrings.GetString(1172278060) & MdBase & "\导出\"

            ' The name joins the search box text with the current time in a resource format, so
            ' repeated exports normally get distinct names.
            Dim file As New IO.FileInfo(ExcelFloder + "\" + Me.Cmb_SearchName.Text + Now.ToString(ResourceStrings.GetString(1172278226)) + ".xlsx")

            ' The folder is checked but never created; if it is missing, the export ends after a
            ' message.
            If Not IO.Directory.Exists(ExcelFloder) Then
                MsgBox(ResourceStrings.GetString(1172281048) & ExcelFloder)
                Return
            End If

            ' EPPlus opens an existing file passed to ExcelPackage, so deleting it first gives an
            ' empty workbook where the sheet added below cannot clash with an old one.
            If file.Exists Then
                file.Delete()
            End If

            pck = New OfficeOpenXml.ExcelPackage(file)
            pck.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            ' 写入栏位名
            Dim objValue = RecordGrid.ExportGridToArray(Me.G_Other, True)

            ' objValue is a zero-based 2D array, so each UBound plus one gives a count. An array
            ' indexed 0..10 by 0..7 fills A1:H11.
            pck.Workbook.Worksheets(1).Cells(1, 1, UBound(objValue) + 1, UBound(objValue, 2) + 1).Value = objValue

            ' 写入日期
            pck.Workbook.Worksheets(1).Cells(1, 8, UBound(objValue) + 1, 8).Style.Numberformat.Format = ResourceStrings.GetString(1172279175)
            ' Column 8 gets its date format before AutoFit measures widths.
            pck.Workbook.Worksheets(1).Cells.AutoFitColumns()

            pck.Save()
            MsgBox(ResourceStrings.GetString(1172280638) & file.FullName)

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ' The null-conditional skips Dispose when the folder check returned before the package
            ' was created.
            pck?.Dispose()
        End Try
    End Sub

#Region "---导入---"
    Public Sub LoadArchiveData()
        Try
            Dim MdBase As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim BaseFloderConnectionString As String = ResourceStrings.GetString(1172278060) & MdBase & ResourceStrings.GetString(1172278054)

            ' The user name appears twice in the assembled connection string, once in the folder
            ' path and once in the database file name.
            Dim tblConstr As String = BaseFloderConnectionString & ResourceStrings.GetString(1172278027) & MdBase & ResourceStrings.GetString(1172278032)
            Dim myConstr As String = ResourceStrings.GetString(1172278141) & tblConstr & ResourceStrings.GetString(1172278080)

            ' DaGuide is a form field, and Cmd_Save_Click calls Update and Fill on this adapter.
            DaGuide = New SQLite.SQLiteDataAdapter("Select * From T_Other", myConstr)
            ' Constructing the builder registers it with the adapter so Update can generate
            ' INSERT, UPDATE and DELETE commands from the SELECT. The variable itself is never
            ' read.
            Dim MyCommandBuilder As New SQLite.SQLiteCommandBuilder(DaGuide)
            Dim dt As New DataTable
            DaGuide.Fill(dt)

            Me.G_Other.DataSource = dt
            dt.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

#Region "---搜索数据------"
    Private Sub G_Other_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Me.SuspendLayout()

            ' When nothing is bound, CType yields Nothing, count stays 0 and nothing is pruned.
            Dim dt = CType(G_Other.DataSource, DataTable)
            Dim count As Integer
            If dt IsNot Nothing Then
                ' DBNull.ToString() is "", so a row whose fields are all DBNull counts as blank.
                ' Deleted rows are excluded.
                count = dt.AsEnumerable().Where(Function(r) r.RowState <> DataRowState.Deleted).Count(Function(r) r.ItemArray.All(Function(ia) ia Is Nothing OrElse String.IsNullOrEmpty(ia.ToString())))
            End If
            ' A single blank row is kept. After Cmd_GAddOne_Click appends 1000 blank rows, the
            ' first click rebinds the grid to RecordGrid.RemoveEmptyRows's result.
            If count >= 2 Then
                Dim table = RecordGrid.RemoveEmptyRows(dt)
                G_Other.DataSource = table
            End If
            Me.ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

#Region "---保存---"
    ''' <summary>
    ''' Every check returns before anything is written, and Return still runs Finally, so layout is
    ''' resumed.
    ''' </summary>
    Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.SuspendLayout()
            For Each MyRow As DataGridViewRow In G_Other.Rows
                ' For each row whose first resource-named column has a value, the second must also
                ' have one. The first row that fails stops the save.
                If MyRow.Cells(ResourceStrings.GetString(1172278537)).Value IsNot DBNull.Value Then
                    If MyRow.Cells(ResourceStrings.GetString(1172288721)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172294456))
                        Return
                    End If
                End If
            Next

            ' Blank dCreateTime cells take the date picker's value before the duplicate-date check
            ' reads them.
            RecordGrid.FillEmptyCellsWithDate(G_Other, "dCreateTime", DateTimePicker1.Value)
            RecordGrid.FillEmptyCellsWithText(G_Other, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)

            ' A result that is not a DateTime makes this cast throw into the Catch.
            Dim CMaterial As DateTime = CType(RecordGrid.GetLatestDate(), DateTime)

            ' 筛选是否存在
            If RecordGrid.HasRowsBefore(G_Other, CMaterial) Then
                MsgBox("入库或出库与已有日期重复!,不能保存")
                Return
            End If

            Dim argValues = DirectCast(G_Other.DataSource, DataTable)
            For Each MyRow As DataRow In argValues.Rows
                If MyRow.RowState <> DataRowState.Deleted Then
                    If Not MyRow.IsNull("dCreateTime") Then
                        ' This uses the same resource format that the export applies to its date
                        ' column, so SQLite stores the date as text in that format. Deleted rows
                        ' are skipped because reading their fields throws.
                        MyRow("dCreateTime") = CType(MyRow("dCreateTime"), DateTime).ToString(ResourceStrings.GetString(1172279175))
                    End If
                End If
            Next

            ' Update pushes every added, modified and deleted row, and the grid is then rebound to
            ' a fresh fill of the table.
            DaGuide.Update(argValues)
            Dim dt = New DataTable
            DaGuide.Fill(dt)
            G_Other.DataSource = dt
            ' Saving stays unavailable until other code shows the button again.
            Cmd_Save.Visible = False
            MsgBox("保存成功")
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            Me.ResumeLayout()
        End Try

    End Sub
#End Region

#Region "---添加空白控件---"
    Private Sub Cmd_GAddOne_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim MdBase As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim BaseFloderConnectionString As String = ResourceStrings.GetString(1172278060) & MdBase & ResourceStrings.GetString(1172278054)
            Dim tblConstr As String = BaseFloderConnectionString & ResourceStrings.GetString(1172278027) & MdBase & ResourceStrings.GetString(1172278032)

            Dim ConnectionString As String = ResourceStrings.GetString(1172278141) & tblConstr & ResourceStrings.GetString(1172278080)

            DaGuide = New SQLite.SQLiteDataAdapter("Select * From T_Other", ConnectionString)
            ' 全部写入时需开启
            Dim MyCommandBuilder As New SQLite.SQLiteCommandBuilder(DaGuide)

            Dim MyDt As New DataTable
            DaGuide.Fill(MyDt)
            Dim iCount As Integer = MyDt.Rows.Count
            ' Adds 1000 rows regardless of the existing count. With 37 loaded rows the table ends
            ' with 1037, and the new rows are in the Added state.
            For Mycount As Integer = iCount To iCount + 1000 - 1
                Dim MyRow As DataRow = MyDt.NewRow()
                MyDt.Rows.Add(MyRow)
            Next
            Me.G_Other.DataSource = MyDt
            MyDt.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

End Class
