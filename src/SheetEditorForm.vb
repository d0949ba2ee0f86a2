' Runs an editable grid backed by a SQLite table in a per-user database. LoadData or the add-row
' handler builds the database path from the item selected in the user list form, fills a DataTable
' through the form's adapter and binds it to DataGridView1. Users type or paste values, and a
' mouse handler drops surplus blank rows. The save handler checks the rows, fills blank date and
' name cells, turns dates into text, writes the changes with da.Update and then refills the grid.
' Defining FAST_LOG here keeps this file's calls to ErrorLogger.LogException(ex) in the build,
' because that overload is conditional on the symbol.
#Const FAST_LOG = True
Imports System.Data.SQLite
''' <summary>
''' 产品入库窗口
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SheetEditorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each open instance of this form has its own adapter; whichever of LoadData or the add-row
    ''' handler ran last on it decides the query and database its save writes to.
    ''' </summary>
    Private da As SQLiteDataAdapter
    ''' <summary>
    ''' 表格内粘贴功能
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub PasteClipboardRows(sender As Object, e As KeyEventArgs)
        Try
            If e.Control AndAlso e.KeyCode = Keys.V Then
                Dim clipboardText As String = Clipboard.GetText()
                If Not String.IsNullOrEmpty(clipboardText) Then
                    ' Splitting on Environment.NewLine with RemoveEmptyEntries means the trailing
                    ' line break that spreadsheet copies end with adds no extra row.
                    Dim rows() As String = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    ' With no current cell this throws, and the Catch below shows and logs it.
                    Dim startRow As Integer = DataGridView1.CurrentCell.RowIndex
                    Dim startCol As Integer = DataGridView1.CurrentCell.ColumnIndex
                    For i As Integer = 0 To rows.Length - 1
                        Dim cells() As String = rows(i).Split(vbTab)
                        ' Lines past the last grid row are dropped. For example, pasting 3 lines
                        ' at row 5 of a 7-row grid writes rows 5 and 6 and skips the third.
                        If startRow + i < DataGridView1.RowCount And startCol < DataGridView1.ColumnCount Then
                            ' Only the first tab-separated field of each line is used, so the
                            ' paste always fills a single column starting at the current cell.
                            DataGridView1.Rows(startRow + i).Cells(startCol).Value = cells(0)
                        End If
                    Next
                End If
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        End Try
    End Sub
    ''' <summary>
    ''' 导出库存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportToExcel()
        Dim myPackage As OfficeOpenXml.ExcelPackage = Nothing
        Try
            ' If no user is selected, SelectedItem is Nothing and the exception goes to the Catch.
            Dim strkcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strdir As String = ResourceStrings.GetString(1172278060) + strkcck + "库存"
            ' The file name is the KC_日期 text followed by today's date in yyyy年MM月dd日 form, placed
            ' inside the directory checked next.
            Dim newFile As New System.IO.FileInfo(strdir + "\" + KC_日期.Text + Now.ToString("yyyy年MM月dd日") + ".xlsx")
            If Not System.IO.Directory.Exists(strdir) Then
                MsgBox(ResourceStrings.GetString(1172281048) + strdir)
                Return
            End If
            ' An existing file is deleted first, so the package starts from an empty workbook and
            ' does not reopen the old one.
            If newFile.Exists Then
                newFile.Delete()
            End If
            myPackage = New OfficeOpenXml.ExcelPackage(newFile)
            myPackage.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim oary(,) As Object = RecordGrid.ExportGridToArray(DataGridView1, True)
            ' The target range is sized from the array's upper bounds plus one, which suits a
            ' zero-based array. For example, bounds 10 and 12 give rows 1 to 11 and columns 1 to
            ' 13.
            myPackage.Workbook.Worksheets(1).Cells(1, 1, UBound(oary, 1) + 1, UBound(oary, 2) + 1).Value = oary
            ' Column 8 of every exported row, the header row included, gets the number format held
            ' in AppLsfs.
            myPackage.Workbook.Worksheets(1).Cells(1, 8, UBound(oary, 1) + 1, 8).Style.Numberformat.Format = AppLsfs
            myPackage.Workbook.Worksheets(1).Cells.AutoFitColumns()
            myPackage.Save()
            MsgBox(ResourceStrings.GetString(1172280638) + newFile.FullName)
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        Finally
            ' The null-conditional call covers the early Return, where the package was never
            ' created.
            myPackage?.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' 产品入库窗口_DataGridView1内容更新
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadData()
        Try
            Dim strKcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strDirectory As String = ResourceStrings.GetString(1172278060) + strKcck + ResourceStrings.GetString(1172278054)
            Dim strDatabasename As String = strDirectory + "\" + strKcck + ResourceStrings.GetString(1172278032)
            Dim strDataSource As String = "data source=" + strDatabasename + ".db"
            ' The adapter is replaced on every load, and the save handler later writes through
            ' whichever adapter is current.
            da = New SQLiteDataAdapter(ResourceStrings.GetString(1172287586), strDataSource)
            ' cb is not used again. Creating it attaches it to da, and that lets da.Update in the
            ' save handler generate insert, update and delete commands from the select query.
            Dim cb As New SQLiteCommandBuilder(da) '********************很重要的方法;

            Dim dt As New DataTable '保存数据
            da.Fill(dt)
            DataGridView1.DataSource = dt
            dt.Dispose()
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        End Try
    End Sub
    ''' <summary>
    ''' 空行较多时清除空行
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 产品入库窗口Form加载ToolStrip_DataGridView1排序(sender As Object, e As MouseEventArgs)
        Try
            Me.SuspendLayout()
            '---------------------------------产品入库窗口DataGridView1里边的空行清除----------------------------------
            Dim dt As DataTable = DataGridView1.DataSource
            If dt IsNot Nothing Then
                ' A non-deleted row counts as blank when every field is Nothing or prints as
                ' empty. DBNull prints as empty, so all-null rows count too.
                Dim BlankRowsCount As Integer = (From row In dt
                                                 Where row.RowState <> DataRowState.Deleted).Count(Function(row) row.ItemArray.All(Function(item) item Is Nothing OrElse String.IsNullOrEmpty(item.ToString())))
                ' A single blank row is left in place; only two or more cause the table to be
                ' swapped for the one RemoveEmptyRows returns.
                If (BlankRowsCount >= 2) Then
                    Dim dt_New As DataTable = RecordGrid.RemoveEmptyRows(dt)
                    DataGridView1.DataSource = dt_New
                End If
            End If
            '---------------------------------产品入库窗口DataGridView1里边的空行清除----------------------------------
            Me.ResumeLayout()
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        End Try
    End Sub
    ''' <summary>
    ''' 保存触发
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 产品入库窗口保存(sender As Object, e As EventArgs)
        Try
            Me.SuspendLayout()
            '第一步：对DataGridView1的信息进行检查;
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Only rows whose 序号 cell holds a value must also have the other column filled.
                ' The first such row that lacks it stops the save before anything changes.
                If Not row.Cells("序号").Value Is DBNull.Value Then
                    If row.Cells(ResourceStrings.GetString(1172289392)).Value Is DBNull.Value Then
                        MsgBox(ResourceStrings.GetString(1172289351))
                        Return
                    End If
                End If
            Next
            '第二步：更新数据库;
            RecordGrid.FillEmptyCellsWithDate(DataGridView1, ResourceStrings.GetString(1172280321), 日期.Value)
            RecordGrid.FillEmptyCellsWithText(DataGridView1, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            '1.再检查时间,如果时间和第一个不一致，就让他报错;
            Dim dat进货日期 As Date = CDate(RecordGrid.GetLatestDate())
            ' When HasRowsBefore reports true against the date from GetLatestDate, nothing is
            ' written.
            If RecordGrid.HasRowsBefore(DataGridView1, dat进货日期) Then
                MsgBox("进货日期不一致,检查完毕,请重新保存")
                Return
            End If
            '2.对日期进行强制转换，他妈的;
            Dim dt As DataTable = DataGridView1.DataSource
            For Each row As DataRow In dt.Rows
                ' Deleted rows are skipped because reading their fields throws; they stay in the
                ' table so that da.Update can issue their deletes.
                If row.RowState <> DataRowState.Deleted Then
                    If Not row.IsNull(ResourceStrings.GetString(1172280321)) Then
                        ' The column keeps text in the AppLsfs format rather than a Date, and that
                        ' text is what da.Update stores.
                        row(ResourceStrings.GetString(1172280321)) = CType(row(ResourceStrings.GetString(1172280321)), Date).ToString(AppLsfs)
                    End If

                End If
            Next
            ' Update sends one command per added, changed or deleted row, using the commands built
            ' from the current adapter's query.
            da.Update(dt)
            '3.重新加载form;
            Dim dt2 As New DataTable
            ' Refilling into a new table shows the database state after the update, and the bound
            ' rows return to the Unchanged state.
            da.Fill(dt2)
            DataGridView1.DataSource = dt2
            '-----------------------------------------------控件处理----------------------------------------------------------
            冻结.Visible = False
            MsgBox("保存成功!")
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        Finally
            ' Finally also runs on the early Returns inside the Try, so layout is always resumed
            ' here.
            Me.ResumeLayout()
        End Try
    End Sub
    ''' <summary>
    ''' 增加行
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 产品入库窗口_增加一行(sender As Object, e As EventArgs)
        Try
            ' The connection path is built exactly as in LoadData, so both handlers open the same
            ' database file for the same selected user.
            Dim strKcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strDirectory As String = ResourceStrings.GetString(1172278060) + strKcck + ResourceStrings.GetString(1172278054)
            Dim strDatabasename As String = strDirectory + "\" + strKcck + ResourceStrings.GetString(1172278032)
            Dim strDataSource As String = "data source=" + strDatabasename + ".db"
            ' Replaces this form's adapter, so a later save writes through this query and
            ' connection.
            da = New SQLiteDataAdapter(ResourceStrings.GetString(1172287586), strDataSource)
            Dim cb As New SQLiteCommandBuilder(da) '********************很重要的方法;
            Dim dt As New DataTable '保存数据
            da.Fill(dt)
            ' The loop adds exactly 1000 new blank rows. For example, 40 loaded rows become 1040,
            ' with rows 40 to 1039 in the Added state.
            Dim rowL As Integer = dt.Rows.Count
            For i As Integer = rowL To rowL + 1000 - 1
                Dim row As DataRow = dt.NewRow()
                dt.Rows.Add(row)
            Next
            ' Binding the padded table gives room to type or paste. The mouse handler can later
            ' trim the blank rows when there are two or more.
            DataGridView1.DataSource = dt
            dt.Dispose()
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        End Try
    End Sub
End Class
