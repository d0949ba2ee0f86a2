' Serves as the application's main menu. Each menu item hides this window and shows one data form.
' Logout closes the data forms and returns to the year list. The year-end rollover archives the
' selected year's database: IsDecemberSelected acts as a gate, then BackupDatabase runs, all
' archive rows are read into memory, CreateYearTable empties the table, and the rows are
' reinserted inside a transaction with label_introduction set from the year after GetLatestDate.
' Every database helper reads the year from UserListForm's selected list item, so that list must
' have a selection before any of them runs.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.Math
Public Class MainMenuForm
    ''' <summary>
    ''' Gate for FormClosing: while it is False, every close request on this form is cancelled, so
    ''' the form leaves the screen only by being hidden.
    ''' </summary>
    Dim ver_flag As Boolean = False

    ''' <summary>
    ''' Each navigation handler below follows the same pattern: hide this menu, then show the
    ''' default instance of one target form.
    ''' </summary>
    Private Sub 员工基本资料ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeesMenuItem.Click
        Me.Hide()
        DataGridEditorForm.Show()
    End Sub

    Private Sub 客户基本资料ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierMenuItem.Click
        Me.Hide()
        SecondaryGridEditorForm.Show()
    End Sub

    Private Sub 产品基本信息ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockPreviewMenuItem.Click
        Me.Hide()
        MainForm.Show()
    End Sub

    ''' <summary>
    ''' PurchaseHistoryMenuItem and PurchaseReturnMenuItem both open GridEditorForm.
    ''' </summary>
    Private Sub 入库明细ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseHistoryMenuItem.Click
        Me.Hide()
        GridEditorForm.Show()
    End Sub

    Private Sub 转换入库ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConvertInboundMenuItem.Click
        Me.Hide()
        DataEntryForm.Show()
    End Sub

    Private Sub 销售明细ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesDetailsMenuItem.Click
        Me.Hide()
        RecordGridForm2.Show()
    End Sub

    Private Sub 仓库基本信息ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WarehouseMenuItem.Click
        Me.Hide()
        OrderGridForm.Show()
    End Sub

    Private Sub 产品基本资料_Click(sender As Object, e As EventArgs) Handles ProductMenuItem.Click
        Me.Hide()
        RecordGridForm.Show()
    End Sub

    ''' <summary>
    ''' InboundExceptionMenuItem and OutboundExceptionMenuItem both show ArchiveGridForm, with
    ''' nothing passed to tell the two apart.
    ''' </summary>
    Private Sub 入库异常记录ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InboundExceptionMenuItem.Click
        Me.Hide()
        ArchiveGridForm.Show()
    End Sub

    Private Sub 出库异常记录ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OutboundExceptionMenuItem.Click
        Me.Hide()
        ArchiveGridForm.Show()
    End Sub

    Private Sub 出库明细ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OutboundDetailsMenuItem.Click
        Me.Hide()
        SheetViewerForm.Show()
    End Sub

    Private Sub 本月统计ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyStatsMenuItem.Click
        Me.Hide()
        BatchUpdateForm.Show()
    End Sub

    Private Sub 采购退货明细ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseDetailsMenuItem.Click
        Me.Hide()
        RecordEditForm.Show()
    End Sub

    Private Sub 采购明细ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyPurchaseMenuItem.Click
        Me.Hide()
        SheetEditorForm.Show()
    End Sub

    Private Sub 采购退货明细ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PurchaseReturnMenuItem.Click
        Me.Hide()
        GridEditorForm.Show()
    End Sub

    ''' <summary>
    ''' Cancels every close, including the title-bar close button, unless ver_flag is True.
    ''' </summary>
    Private Sub MainMenuForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If ver_flag = True Then
            Exit Sub
        Else
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Logs out by closing each data form that is not yet disposed, then hiding the menu and
    ''' showing UserListForm so a year can be chosen again. The IsDisposed checks keep Close from
    ''' being called on a form that has already been torn down, which would throw
    ''' ObjectDisposedException.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogoutMenuItem.Click

        If DataGridEditorForm.IsDisposed = False Then DataGridEditorForm.Close()
        If SecondaryGridEditorForm.IsDisposed = False Then SecondaryGridEditorForm.Close()
        If OrderGridForm.IsDisposed = False Then OrderGridForm.Close()
        If MainForm.IsDisposed = False Then MainForm.Close()
        If DataEntryForm.IsDisposed = False Then DataEntryForm.Close()
        If SheetEditorForm.IsDisposed = False Then SheetEditorForm.Close()
        If RecordEditForm.IsDisposed = False Then RecordEditForm.Close()
        If GridEditorForm.IsDisposed = False Then GridEditorForm.Close()
        If SheetViewerForm.IsDisposed = False Then SheetViewerForm.Close()
        If ArchiveGridForm.IsDisposed = False Then ArchiveGridForm.Close()
        If BatchUpdateForm.IsDisposed = False Then BatchUpdateForm.Close()
        If RecordGridForm2.IsDisposed = False Then RecordGridForm2.Close()
        If RecordGridForm.IsDisposed = False Then RecordGridForm.Close()
        Me.Hide()
        UserListForm.Show()
    End Sub

    ''' <summary>
    ''' Returns a boxed Boolean that is True only when the label_outbound value of the first row
    ''' read from archive is a December date. ExecuteScalar reads just that first row, so row order
    ''' decides which date is checked. An empty table or a null value gives False, and a value CDate
    ''' cannot convert throws. Example: "2023-12-31" gives True, "2023-11-30" gives False.
    ''' </summary>
    Public Function IsDecemberSelected() As Object
        Dim sqliteconn4 As SQLiteConnection
        Dim sqlitecmd4 As SQLiteCommand
        Dim lastUpdate4 As Object
        Dim y_flag As Boolean = False

        ' All four database methods build the same path from the year picked on the login screen,
        ' so change them together. Example: "2023" gives the file "data
        ' source=2023//2023.archive.db3".
        Dim year_task_db As String = UserListForm.UserListBox.SelectedItem.ToString
        Dim yeartaskconnstring1 = "data source=" & year_task_db & "/"
        Dim yeartaskconnstring2 = yeartaskconnstring1 & "/" & year_task_db & ".archive.db3"
        Dim yeartaskconnstring3 = "Data Source=" & yeartaskconnstring2 & ";Version=3"
        sqliteconn4 = New SQLiteConnection(yeartaskconnstring3)
        Try
            sqliteconn4.Open()
            sqlitecmd4 = New SQLiteCommand("select label_outbound from archive", sqliteconn4)
            Using sqlitecmd4
                lastUpdate4 = sqlitecmd4.ExecuteScalar()
                If Not lastUpdate4 Is Nothing AndAlso Not IsDBNull(lastUpdate4) Then
                    If CDate(lastUpdate4).Month = 12 Then
                        y_flag = True
                    End If
                End If
            End Using
        Finally
            sqliteconn4.Dispose()
        End Try
        Return y_flag
    End Function

    ''' <summary>
    ''' Copies the selected year's database file into the application's startup folder. The copy's
    ''' name is the year text, then the 14-digit yyyyMMddHHmmss timestamp, then .archive.db3.
    ''' </summary>
    Public Sub BackupDatabase()
        Dim his_db As String = UserListForm.UserListBox.SelectedItem.ToString
        Dim hisconnstring1 = "data source=" & his_db & "/"
        Dim hisconnstring2 = hisconnstring1 & "/" & his_db & ".archive.db3"
        Dim backupconnstring As String = Application.StartupPath & "/" & his_db & Now.ToString("yyyyMMddHHmmss") & ".archive.db3"
        ' File.Copy without the overwrite flag throws if the target exists, so a backup already
        ' made in the same second is deleted first.
        If System.IO.File.Exists(backupconnstring) Then
            System.IO.File.Delete(backupconnstring)
        End If
        System.IO.File.Copy(hisconnstring2, backupconnstring)
    End Sub


    ''' <summary>
    ''' Deletes every row from archive and disposes its connection before returning, so the caller's
    ''' separate connection afterwards sees the emptied table.
    ''' </summary>
    Public Sub CreateYearTable()

        Dim sqliteconn6 As SQLiteConnection
        Dim sqlitecmd6 As SQLiteCommand

        Dim del_db As String = UserListForm.UserListBox.SelectedItem.ToString
        Dim delconnstring1 = "data source=" & del_db & "/"
        Dim delconnstring2 = delconnstring1 & "/" & del_db & ".archive.db3"
        Dim delconnstring3 = "Data Source=" & delconnstring2 & ";Version=3"
        ' Empties the archive table on its own connection, outside the rollover transaction, so a
        ' later rollback does not restore the old rows. The table stays for the inserts.
        Dim delclearsql As String = "DELETE FROM archive;"
        sqliteconn6 = New SQLiteConnection(delconnstring3)

        Try
            sqliteconn6.Open()
            sqlitecmd6 = New SQLiteCommand(delclearsql, sqliteconn6)
            sqlitecmd6.ExecuteNonQuery()

        Finally
            sqliteconn6.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the label_outbound date of the first archive row as a boxed DateTime. When the table
    ''' is empty or the value is null, next_year keeps its default of DateTime.MinValue, year 1. The
    ''' rollover calls this only after IsDecemberSelected has found a December date.
    ''' </summary>
    Public Function GetLatestDate() As Object
        Dim sqliteconn7 As SQLiteConnection
        Dim sqlitecmd7 As SQLiteCommand
        Dim lastUpdate7 As Object
        Dim next_year As DateTime

        Dim archdb As String = UserListForm.UserListBox.SelectedItem.ToString
        Dim archconnstring1 = "data source=" & archdb & "/"
        Dim archconnstring2 = archconnstring1 & "/" & archdb & ".archive.db3"
        Dim archconnstring3 = "Data Source=" & archconnstring2 & ";Version=3"
        sqliteconn7 = New SQLiteConnection(archconnstring3)
        Try
            sqliteconn7.Open()
            sqlitecmd7 = New SQLiteCommand("select label_outbound from archive", sqliteconn7)
            Using sqlitecmd7
                lastUpdate7 = sqlitecmd7.ExecuteScalar()
                If lastUpdate7 IsNot Nothing AndAlso Not IsDBNull(lastUpdate7) Then
                    next_year = CDate(lastUpdate7)
                End If
            End Using
        Finally
            sqliteconn7.Dispose()
        End Try

        Return next_year
    End Function

    ''' <summary>
    ''' Year-end rollover with three outcomes. Cancel exits at once. If the first archive date is
    ''' not in December, a warning is shown and nothing changes. Otherwise the database is backed up
    ''' and every row is rewritten for the new year.
    ''' </summary>
    Private Sub 年末结算ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RolloverMenuItem.Click

        Dim result_confirm As MsgBoxResult = MsgBox("即将进行年末归档，完成之后将自动统计库存并更新到新的数据库文件当中，之后的入库出库操作将在新的档案当中进行，旧档案将复制一份到档案目录下，在旧档案进入年末归档状态下新年度的设置不能更改，因为这样将无法统计相关的销售额相关项目，确定开始操作？", MsgBoxStyle.OkCancel)

        If result_confirm = MsgBoxResult.Cancel Then
            Exit Sub
        ElseIf IsDecemberSelected() = False Then
            MsgBox("请确认是否跨越了新年度再进行归档")
        Else
            ' The backup runs before anything is deleted. If the copy throws, the handler stops
            ' with the database unchanged.
            BackupDatabase()
            Dim next_year As Int64

            ' The boxed DateTime converts implicitly here. Example: a last date in December 2023
            ' makes next_year 2024.
            Dim last_updatedate As DateTime = GetLatestDate()
            next_year = last_updatedate.Year + 1

            Dim myCommand As SQLiteCommand
            Dim dayofnear As String

            Dim mySQLiteDataAdapter As SQLiteDataAdapter
            Dim mySQLiteCommandBuilder As SQLiteCommandBuilder
            Dim mySQLiteDataTable As DataTable
            Dim mySQLiteTransaction As SQLiteTransaction

            Dim his_dbsaved As String = UserListForm.UserListBox.SelectedItem.ToString
            Dim hisconnstring1 = "data source=" & his_dbsaved & "/"
            Dim hisconnstring2 = hisconnstring1 & "/" & his_dbsaved & ".archive.db3"
            Dim hisconnstring3 = "Data Source=" & hisconnstring2 & ";Version=3"
            ' One connection serves both the read and the inserts. End Using closes and disposes
            ' it even after the Return in the Catch.
            Using mySQLiteConnection As SQLiteConnection = New SQLiteConnection(hisconnstring3)

                mySQLiteDataAdapter = New SQLiteDataAdapter("Select * from archive", mySQLiteConnection)
                mySQLiteCommandBuilder = New SQLiteCommandBuilder(mySQLiteDataAdapter)

                mySQLiteDataTable = New DataTable
                ' Fill opens and closes the connection itself. The rows must be held in memory
                ' before CreateYearTable empties the table.
                mySQLiteDataAdapter.Fill(mySQLiteDataTable)

                ' This delete is committed on its own. The transaction below covers only the
                ' inserts, so after a failure the copy made by BackupDatabase is the only full
                ' copy of the old rows.
                CreateYearTable()

                mySQLiteConnection.Open()

                ' Running every insert inside one transaction makes the reinsert all-or-nothing.
                mySQLiteTransaction = mySQLiteConnection.BeginTransaction()

                Try
                    myCommand = New SQLiteCommand(mySQLiteConnection)
                    ' Example: next_year 2024 gives "2024-01-01 00:00:01.000". This single string
                    ' goes into label_introduction of every reinserted row.
                    dayofnear = (New DateTime(next_year, 1, 1, 0, 0, 1)).ToString("yyyy-MM-dd HH:mm:ss.fff")

                    ' Each in-memory row is reinserted with its columns copied unchanged, except
                    ' label_introduction, which is replaced by dayofnear.
                    For Each thr As DataRow In mySQLiteDataTable.Rows
                        myCommand.CommandText = "INSERT INTO archive (label_inbound,label_outbound,label_expire,label_name,label_price,label_stock,label_introduction) VALUES " _
                        & "(@labelinbound,@labeloutbound,@labelexpire,@labelname,@labelprice,@labelstock,@labelintroduction);"

                        ' The same command object is reused for every row, so the previous row's
                        ' parameters must be removed before this row's are added; otherwise the
                        ' names would pile up as duplicates.
                        myCommand.Parameters.Clear()
                        myCommand.Parameters.AddWithValue("@labelinbound", thr("label_inbound"))
                        myCommand.Parameters.AddWithValue("@labeloutbound", thr("label_outbound"))
                        myCommand.Parameters.AddWithValue("@labelexpire", thr("label_expire"))
                        myCommand.Parameters.AddWithValue("@labelname", thr("label_name"))
                        myCommand.Parameters.AddWithValue("@labelprice", thr("label_price"))
                        myCommand.Parameters.AddWithValue("@labelintroduction", dayofnear)
                        myCommand.Parameters.AddWithValue("@labelstock", thr("label_stock"))
                        myCommand.ExecuteNonQuery()
                    Next
                    mySQLiteTransaction.Commit()
                Catch ex As Exception
                    ' Rollback undoes only the inserts made so far. The Return skips the
                    ' completion message.
                    mySQLiteTransaction.Rollback()
                    MessageBox.Show(String.Format("数据库操作失败！请确认日期数据是否能统一格式按照yyyy/MM/dd或yyyy-MM-dd或yyyy/MM/dd HH:mm:ss！{0}", ex.Message))
                    Return
                Finally
                    mySQLiteTransaction?.Dispose()
                End Try
            End Using
            ' Reached only after Commit succeeds.
            MsgBox("归档完成，已经重新将各类库存的初始值设置在所设定的元旦，请继续进行新年度的库存整理，旧库存档案将会一同复制到档案夹的当前目录,所有初始设置的入库/采购时间都是所设定的新元旦，但设置的时间是逻辑时间，也就是仅仅为了完成一个早于可以设定的值，而不是必须是新一年的。确认入库/采购时的所填入的时间应该是实物流入日期")

        End If

    End Sub

    Private Sub MainMenuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centers the menu on screen each time it loads.
        FormStyler.CenterToScreen(Me)
    End Sub

    ''' <summary>
    ''' Opens product-stock.chm from the folder of the running assembly with the program associated
    ''' to that file type. If the file is absent, nothing happens. If starting it throws, the
    ''' exception message is shown in a message box.
    ''' </summary>
    Private Sub MainMenuForm_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Try
            Dim executablepath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            Dim manualfile = executablepath & "/product-stock.chm"
            If System.IO.File.Exists(manualfile) Then
                System.Diagnostics.Process.Start(manualfile)
            End If
        Catch ex As Exception
            MsgBox("设置文件丢失" & ex.Message)
        End Try
    End Sub
End Class
