' Event handlers for the batch update form. On load, the grid is filled from the database, then
' three columns are hidden, five are made read-only, and adding, sorting and row headers are
' turned off. SaveSelectedItem opens a SQLite database chosen by the user selected in the user
' list form, and runs one date-parameterized command in a transaction. Export and reload hand off
' to ExportToExcel and LoadTableFromDatabase.
Imports OfficeOpenXml
Imports OfficeOpenXml.Style
Imports System.Data.SqlClient

Partial Public NotInheritable Class BatchUpdateForm
    Inherits Form

    '修改数据
    Public Sub SaveSelectedItem()

        ' If no user is selected, SelectedItem is Nothing and ToString throws before any database
        ' work.
        Dim 对象 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
        Dim 文件名 As String = ResourceStrings.GetString(1172278060) & 对象 & ResourceStrings.GetString(1172278054)
        ' The selected user name is used twice, once for the folder part and once for the file
        ' part of the path.
        Dim 路径 As String = 文件名 & ResourceStrings.GetString(1172278027) & 对象 & ResourceStrings.GetString(1172278032)
        Dim 连接 As String = ResourceStrings.GetString(1172278141) & 路径 & ResourceStrings.GetString(1172278080)

        Using 操作库 As New SQLite.SQLiteConnection(连接)
            操作库.Open()
            Using 操作 As SQLite.SQLiteTransaction = 操作库.BeginTransaction
                Try

                    Dim db As New SQLite.SQLiteCommand(ResourceStrings.GetString(1172286393), 操作库)
                    ' The date is bound as text, formatted with a resource format string, not as a
                    ' DateTime.
                    db.Parameters.AddWithValue(ResourceStrings.GetString(1172278614), GetDatePicker().Value.ToString(ResourceStrings.GetString(1172279175)))
                    db.ExecuteNonQuery()

                    操作.Commit()
                Catch ex As Exception

                    If 操作 IsNot Nothing Then
                        操作.Rollback()
                    End If
                    Throw ex
                Finally
                    操作库.Close()
                End Try
            End Using
        End Using

    End Sub
    '显示日期控件
    Private Sub OnMouseShowPanel(sender As Object, e As MouseEventArgs)
        ' Nothing in this file hides the label again.
        GetFooterLabel().Visible = True
    End Sub
    '导出
    Private Sub OnExportClicked(sender As Object, e As EventArgs)
        Call ExportToExcel()
    End Sub
    '加载
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        SuspendLayout()

        FormStyler.CenterToScreen(Me)

        WindowState = FormWindowState.Maximized

        ' The grid must be loaded first, because the lines after it look up columns by name.
        Call LoadTableFromDatabase()

        GetMainGrid().Columns(ResourceStrings.GetString(1172276704)).Visible = False
        GetMainGrid().Columns(ResourceStrings.GetString(1172280342)).Visible = False
        GetMainGrid().Columns(ResourceStrings.GetString(1172280441)).Visible = False

        '需要限制更新的列
        GetMainGrid().Columns(ResourceStrings.GetString(1172279037)).ReadOnly = True
        GetMainGrid().Columns(ResourceStrings.GetString(1172278997)).ReadOnly = True
        GetMainGrid().Columns(ResourceStrings.GetString(1172278537)).ReadOnly = True
        GetMainGrid().Columns(ResourceStrings.GetString(1172278625)).ReadOnly = True
        GetMainGrid().Columns(ResourceStrings.GetString(1172278599)).ReadOnly = True

        GetMainGrid().RowHeadersVisible = False
        GetMainGrid().AllowUserToAddRows = False

        ' Runs after loading, so sorting is off for every loaded column.
        For Each 列 As DataGridViewColumn In GetMainGrid().Columns
            列.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ResumeLayout()

    End Sub
    '刷新数据
    Private Sub OnReloadClicked(sender As Object, e As EventArgs)
        Call LoadTableFromDatabase()
        ' The message is shown only after the reload returns.
        MsgBox(ResourceStrings.GetString(1172285719))
    End Sub
End Class
