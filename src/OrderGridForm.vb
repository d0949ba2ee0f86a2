' Runs the same load, paste, prune, save and export cycle over the T_Salary table and the G_Solery
' grid. DaGuideSolery is the adapter shared between the loaders and the save. LoadGridData or
' Cmd_GAddOne_Click must create that adapter before Cmd_Save_Click can write back. Saving adds a
' second rule: a row with a value in one resource-named column must also fill two others. The
' export formats column 12 as dates, and padding appends 5000 blank rows. Each handler shows and
' logs any exception instead of letting it escape.
Imports OfficeOpenXml

Partial Public NotInheritable Class OrderGridForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only on Ctrl+V, writing one pasted line per row downward from the current cell, all in
    ''' the current column.
    ''' </summary>
    Public Sub PasteClipboardIntoGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim ctrlV As Boolean = e.Control AndAlso e.KeyCode = Keys.V
            If ctrlV Then
                Dim s As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(s) Then
                    ' Blank lines are removed before indexing, so they never leave an empty row in
                    ' the grid.
                    Dim arrRows As String() = s.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim nRowBase As Integer = G_Solery.CurrentCell.RowIndex
                    Dim nColBase As Integer = G_Solery.CurrentCell.ColumnIndex

                    For i As Integer = 0 To arrRows.Length - 1
                        ' For a line "x\ty\tz", only "x" is written. The other fields are ignored.
                        Dim arrData As String() = arrRows(i).Split(New Char() {vbTab})
                        ' Rows beyond RowCount are skipped, so pasting ten lines two rows above
                        ' the end writes only two.
                        If nRowBase + i < G_Solery.RowCount And nColBase < G_Solery.ColumnCount Then
                            G_Solery.Rows(nRowBase + i).Cells(nColBase).Value = arrData(0)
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
        Dim pck As OfficeOpenXml.ExcelPackage = Nothing
        Try
            Dim MdBase As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim ExcelFloder As String = ResourceStrings.GetString(1172278060) & MdBase & "\导出\"

            ' The search box text becomes part of the file name, followed by the current time
            ' formatted by a resource string.
            Dim file As New IO.FileInfo(ExcelFloder + "\" + Me.Cmb_SearchName.Text + Now.ToString(ResourceStrings.GetString(1172278226)) + ".xlsx")

            ' A missing export folder aborts the export with a message that includes the folder
            ' path.
            If Not IO.Directory.Exists(ExcelFloder) Then
                MsgBox(ResourceStrings.GetString(1172281048) & ExcelFloder)
                Return
            End If

            ' Removing an old file of the same name lets ExcelPackage build a new workbook instead
            ' of opening the existing one.
            If file.Exists Then
                file.Delete()
            End If

            pck = New OfficeOpenXml.ExcelPackage(file)
            pck.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            ' 写入栏位名
            Dim objValue = RecordGrid.ExportGridToArray(Me.G_Solery, True)

            ' The range is sized from the array's upper bounds: an array indexed 0..4 by 0..11
            ' fills A1:L5.
            pck.Workbook.Worksheets(1).Cells(1, 1, UBound(objValue) + 1, UBound(objValue, 2) + 1).Value = objValue

            ' Column 12 (L) gets the date format that Cmd_Save_Click also uses for dCreateTime.
            pck.Workbook.Worksheets(1).Cells(1, 12, UBound(objValue) + 1, 12).Style.Numberformat.Format = ResourceStrings.GetString(1172279175)
            pck.Workbook.Worksheets(1).Cells.AutoFitColumns()

            pck.Save()
            MsgBox(ResourceStrings.GetString(1172280638) & file.FullName)

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        Finally
            ' Runs on success, failure or the early Return. The null-conditional covers a package
            ' that was never created.
            pck?.Dispose()
        End Try
    End Sub

#Region "---导入---"
    Public Sub LoadGridData()
        Try
            Dim MdBase As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim BaseFloderConnectionString As String = ResourceStrings.GetString(1172278060) & MdBase & ResourceStrings.GetString(1172278054)

            Dim tblConstr As String = BaseFloderConnectionString & ResourceStrings.GetString(1172278027) & MdBase & ResourceStrings.GetString(1172278032)
            Dim myConstr As String = ResourceStrings.GetString(1172278141) & tblConstr & ResourceStrings.GetString(1172278080)

            ' The adapter goes into the DaGuideSolery field so that Cmd_Save_Click can later
            ' Update and refill through it.
            DaGuideSolery = New SQLite.SQLiteDataAdapter("Select * From T_Salary", myConstr)
            ' Creating the builder attaches it to the adapter, so Update gets generated INSERT,
            ' UPDATE and DELETE commands.
            Dim MyCommandBuilder As New SQLite.SQLiteCommandBuilder(DaGuideSolery)
            Dim dt As New DataTable
            DaGuideSolery.Fill(dt)

            Me.G_Solery.DataSource = dt
            dt.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

#Region "---搜索数据------"
    Private Sub G_Solery_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Me.SuspendLayout()

            Dim dt = CType(G_Solery.DataSource, DataTable)
            Dim count As Integer
            If dt IsNot Nothing Then
                ' A row counts as blank when every field is Nothing or has empty text, which
                ' includes DBNull. Deleted rows are excluded.
                count = dt.AsEnumerable().Where(Function(r) r.RowState <> DataRowState.Deleted).Count(Function(r) r.ItemArray.All(Function(ia) ia Is Nothing OrElse String.IsNullOrEmpty(ia.ToString())))
            End If
            ' Pruning waits for two blank rows, so a single blank row survives the click.
            If count >= 2 Then
                Dim table = RecordGrid.RemoveEmptyRows(dt)
                G_Solery.DataSource = table
            End If
            Me.ResumeLayout()
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

#Region "---保存---"
    Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.SuspendLayout()
            For Each MyRow As DataGridViewRow In G_Solery.Rows
                If MyRow.Cells(ResourceStrings.GetString(1172278537)).Value IsNot DBNull.Value Then
                    ' The first row with a value in the first column but DBNull in the second
                    ' stops the save with a message.
                    If MyRow.Cells(ResourceStrings.GetString(1172289756)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172291367))
                        Return
                    End If
                End If
            Next

            ' Empty date cells take the picker's date, and the resource-named text column takes
            ' the user's name.
            RecordGrid.FillEmptyCellsWithDate(G_Solery, "dCreateTime", DateTimePicker1.Value)
            RecordGrid.FillEmptyCellsWithText(G_Solery, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)

            Dim CMaterial As DateTime = CType(RecordGrid.GetLatestDate(), DateTime)

            ' 筛选是否存在
            If RecordGrid.HasRowsBefore(G_Solery, CMaterial) Then
                MsgBox("入库或出库与已有日期重复!,不能保存")
                Return
            End If

            For Each MyRow As DataGridViewRow In G_Solery.Rows
                If MyRow.Cells(ResourceStrings.GetString(1172289756)).Value IsNot DBNull.Value Then
                    ' Both extra columns are required: a row with the key column filled but either
                    ' of them DBNull blocks the save.
                    If MyRow.Cells(ResourceStrings.GetString(1172278997)).Value Is DBNull.Value Or MyRow.Cells(ResourceStrings.GetString(1172291354)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172291429))
                        Return
                    End If
                End If
            Next

            Dim argValues = DirectCast(G_Solery.DataSource, DataTable)
            For Each MyRow As DataRow In argValues.Rows
                If MyRow.RowState <> DataRowState.Deleted Then
                    If Not MyRow.IsNull("dCreateTime") Then
                        ' The date is stored as text in the resource format. Deleted rows are
                        ' skipped because their values cannot be read.
                        MyRow("dCreateTime") = CType(MyRow("dCreateTime"), DateTime).ToString(ResourceStrings.GetString(1172279175))
                    End If
                End If
            Next

            ' Pending changes go to SQLite, and the grid is then rebound to a new table filled
            ' from the database.
            DaGuideSolery.Update(argValues)
            Dim dt = New DataTable
            DaGuideSolery.Fill(dt)
            G_Solery.DataSource = dt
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

            DaGuideSolery = New SQLite.SQLiteDataAdapter("Select * From T_Salary", ConnectionString)
            ' 全部写入时需开启
            Dim MyCommandBuilder As New SQLite.SQLiteCommandBuilder(DaGuideSolery)

            Dim MyDt As New DataTable
            DaGuideSolery.Fill(MyDt)
            Dim iCount As Integer = MyDt.Rows.Count
            ' Appends 5000 blank Added rows after the existing ones. From 12 loaded rows, the
            ' table grows to 5012.
            For Mycount As Integer = iCount To iCount + 5000 - 1
                Dim MyRow As DataRow = MyDt.NewRow()
                MyDt.Rows.Add(MyRow)
            Next
            Me.G_Solery.DataSource = MyDt
            MyDt.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
#End Region

End Class
