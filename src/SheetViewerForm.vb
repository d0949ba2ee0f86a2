' Handles a second grid form over a SQLite table in the same per-user database, following the
' editor form's pattern for load, paste, trimming blank rows, save and export. The save path adds
' more checks: rows with 序号 need a 出库数量, no quantity may be negative, and rows with a quantity
' need 产品名 and 单价. It also computes 价格 before converting dates and calling da.Update. LoadData
' selects thirteen named columns, while the add-row handler selects every column, so the adapter
' that ran last decides the columns the save writes. FAST_LOG is defined here, so this file's
' calls to the conditional ErrorLogger.LogException(ex) are kept.
#Const FAST_LOG = True
Imports System.Data.SQLite
''' <summary>
''' 产品出库窗口
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SheetViewerForm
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
                    ' Empty entries are removed, so a trailing line break from a spreadsheet copy
                    ' does not add a row.
                    Dim rows() As String = clipboardText.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                    Dim startRow As Integer = DataGridView1.CurrentCell.RowIndex
                    Dim startCol As Integer = DataGridView1.CurrentCell.ColumnIndex
                    For i As Integer = 0 To rows.Length - 1
                        Dim cells() As String = rows(i).Split(vbTab)
                        ' Lines that would land below the last grid row are dropped. Only the
                        ' starting column is bounds-checked.
                        If startRow + i < DataGridView1.RowCount And startCol < DataGridView1.ColumnCount Then
                            ' Only the text before the first tab on each line is written, so
                            ' multi-column clipboard content fills one column.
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
    Public Sub ExportToExcelAlternate()
        Dim myPackage As OfficeOpenXml.ExcelPackage = Nothing
        Try
            ' A missing selection makes ToString throw, and the Catch reports it.
            Dim strkcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strdir As String = ResourceStrings.GetString(1172278060) + strkcck + "库存"
            Dim newFile As New System.IO.FileInfo(strdir + "\" + KC_日期.Text + Now.ToString("yyyy年MM月dd日") + ".xlsx")
            If Not System.IO.Directory.Exists(strdir) Then
                MsgBox(ResourceStrings.GetString(1172281048) + strdir)
                Return
            End If
            ' The old file is deleted so ExcelPackage creates a fresh workbook rather than opening
            ' and extending the existing one.
            If newFile.Exists Then
                newFile.Delete()
            End If
            myPackage = New OfficeOpenXml.ExcelPackage(newFile)
            myPackage.Workbook.Worksheets.Add(ResourceStrings.GetString(1172280609))
            Dim oary(,) As Object = RecordGrid.ExportGridToArray(DataGridView1, True)
            ' The range is sized as upper bound plus one in each dimension, matching a zero-based
            ' array. For example, bounds 5 and 12 give 6 rows by 13 columns.
            myPackage.Workbook.Worksheets(1).Cells(1, 1, UBound(oary, 1) + 1, UBound(oary, 2) + 1).Value = oary
            ' Here column 9 gets the AppLsfs number format, where the editor form formats column
            ' 8.
            myPackage.Workbook.Worksheets(1).Cells(1, 9, UBound(oary, 1) + 1, 9).Style.Numberformat.Format = AppLsfs
            myPackage.Workbook.Worksheets(1).Cells.AutoFitColumns()
            myPackage.Save()
            MsgBox(ResourceStrings.GetString(1172280638) + newFile.FullName)
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        Finally
            ' The package may still be Nothing after the early Return for a missing directory,
            ' hence the null-conditional call.
            myPackage?.Dispose()
        End Try

    End Sub
    Public Sub LoadData()
        Try
            Dim strKcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strDirectory As String = ResourceStrings.GetString(1172278060) + strKcck + ResourceStrings.GetString(1172278054)
            Dim strDatabasename As String = strDirectory + "\" + strKcck + ResourceStrings.GetString(1172278032)
            Dim strDataSource As String = "data source=" + strDatabasename + ".db"
            ' Only these thirteen columns are loaded, so the adapter's generated commands cover
            ' just these columns until the add-row handler replaces the adapter.
            da = New SQLiteDataAdapter("SELECT 序号,客户名,产品名,规格,生产厂家,产品批号,出库日期,装箱规格,失效期,单价,价格,出库数量,产品备注 FROM 出库登记表", strDataSource)
            ' cb is never read. Creating it attaches it to da so that da.Update can generate write
            ' commands.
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
    Private Sub 产品出库窗口Form加载ToolStrip_DataGridView1排序(sender As Object, e As MouseEventArgs)
        Try
            Me.SuspendLayout()
            '---------------------------------产品出库窗口DataGridView1里边的空行清除----------------------------------
            Dim dt As DataTable = DataGridView1.DataSource
            If dt IsNot Nothing Then
                ' Fields that are Nothing, DBNull or empty text all count as empty, and deleted
                ' rows are ignored.
                Dim BlankRowsCount As Integer = (From row In dt
                                                 Where row.RowState <> DataRowState.Deleted).Count(Function(row) row.ItemArray.All(Function(item) item Is Nothing OrElse String.IsNullOrEmpty(item.ToString())))
                ' Trimming starts at two blank rows, so one blank row stays available for entry.
                If (BlankRowsCount >= 2) Then
                    Dim dt_New As DataTable = RecordGrid.RemoveEmptyRows(dt)
                    DataGridView1.DataSource = dt_New
                End If
            End If
            '---------------------------------产品出库窗口DataGridView1里边的空行清除----------------------------------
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
    Private Sub 产品出库窗口保存(sender As Object, e As EventArgs)
        Try
            Me.SuspendLayout()
            '第一步：对DataGridView1的信息进行检查;
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Any row with a 序号 but no 出库数量 stops the save before any cell is changed.
                If Not row.Cells("序号").Value Is DBNull.Value Then
                    If row.Cells("出库数量").Value Is DBNull.Value Then
                        MsgBox("查询到有没有输入 出库数量的行,请检查后再保存")
                        Return
                    End If
                End If
            Next
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Checks every grid row that has a quantity, including rows without 序号; one
                ' negative quantity blocks the whole save.
                If row.Cells("出库数量").Value IsNot DBNull.Value AndAlso row.Cells("出库数量").Value < 0 Then
                    MsgBox("查询到有 出库数量 为负的行,请检查后再保存")
                    Return
                End If
            Next
            '第二步：更新数据库;
            RecordGrid.FillEmptyCellsWithDate(DataGridView1, ResourceStrings.GetString(1172280321), 日期.Value)
            RecordGrid.FillEmptyCellsWithText(DataGridView1, ResourceStrings.GetString(1172287068), AppHost.MainApp.GetUserListForm().NameTextBox.Text)
            '1.再检查时间,如果时间和第一个不一致，就让他报错;
            Dim dat出库日期 As Date = CDate(RecordGrid.GetLatestDate())
            ' When HasRowsBefore returns true for the grid against the converted date, the save
            ' ends without writing.
            If RecordGrid.HasRowsBefore(DataGridView1, dat出库日期) Then
                MsgBox("出库日期不一致,检查完毕,请重新保存")
                Return
            End If
            '-----------------------------------对DataGridViewRow行的必填项检查-----------------------------------------
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Rows that have a quantity must also have 产品名 and 单价. Or evaluates both tests,
                ' and either DBNull stops the save.
                If Not row.Cells("出库数量").Value Is DBNull.Value Then
                    If row.Cells("产品名").Value Is DBNull.Value Or row.Cells("单价").Value Is DBNull.Value Then
                        MsgBox("请把 有填入序号或者数量的行,相对应的【客户名、单价】数据,填入完整,再保存")
                        Return
                    End If
                End If
            Next
            Dim dt As DataTable = DataGridView1.DataSource
            For Each row As DataRow In dt.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If Not row.IsNull("出库数量") Then
                        ' 价格 is recomputed for each non-deleted row with a quantity, after the
                        ' checks above. For example, 单价 2.5 and 出库数量 4 store 10.
                        row("价格") = row("单价") * row("出库数量")
                    End If

                End If
            Next

            '2.对日期进行强制转换，他妈的;
            For Each row As DataRow In dt.Rows
                ' Deleted rows are skipped because their field values cannot be read; they still
                ' reach da.Update as deletes.
                If row.RowState <> DataRowState.Deleted Then
                    If Not row.IsNull(ResourceStrings.GetString(1172280321)) Then
                        ' The date column is stored as text in the AppLsfs format, replacing the
                        ' Date value before the update.
                        row(ResourceStrings.GetString(1172280321)) = CType(row(ResourceStrings.GetString(1172280321)), Date).ToString(AppLsfs)
                    End If

                End If
            Next
            ' Each added, modified or deleted row becomes one command built from the adapter's
            ' current select.
            da.Update(dt)
            '3.重新加载form;
            Dim dt2 As New DataTable
            ' A fresh fill shows what the database now holds and clears the pending row states.
            da.Fill(dt2)
            DataGridView1.DataSource = dt2
            '-----------------------------------------------控件处理----------------------------------------------------------
            冻结.Visible = False
            MsgBox("保存成功!")
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        Finally
            ' Finally runs even after the validation Returns, so layout is resumed on every path.
            Me.ResumeLayout()
        End Try
    End Sub
    Private Sub 产品出库窗口_增加一行(sender As Object, e As EventArgs)
        Try
            Dim strKcck As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
            Dim strDirectory As String = ResourceStrings.GetString(1172278060) + strKcck + ResourceStrings.GetString(1172278054)
            Dim strDatabasename As String = strDirectory + "\" + strKcck + ResourceStrings.GetString(1172278032)
            Dim strDataSource As String = "data source=" + strDatabasename + ".db"
            ' Selecting every column means the table bound after adding rows can show more columns
            ' than LoadData shows, and a later save writes through this wider query.
            da = New SQLiteDataAdapter("SELECT * FROM 出库登记表", strDataSource)
            Dim cb As New SQLiteCommandBuilder(da) '********************很重要的方法;
            Dim dt As New DataTable '保存数据
            da.Fill(dt)
            Dim rowL As Integer = dt.Rows.Count
            ' Adds exactly 1000 new rows after the loaded ones. For example, 25 loaded rows become
            ' 1025, and all the new rows are in the Added state.
            For i As Integer = rowL To rowL + 1000 - 1
                Dim row As DataRow = dt.NewRow()
                dt.Rows.Add(row)
            Next
            ' The padded table replaces the grid source. Blank rows can later be trimmed by the
            ' mouse handler when at least two are present.
            DataGridView1.DataSource = dt
            dt.Dispose()
        Catch exp As Exception
            MsgBox(exp.Message)
            ErrorLogger.LogException(exp)
        End Try
    End Sub
End Class
