''' <summary>
''' Moves inventory data between DataGridView controls, DataTables and a per-keeper SQLite database.
''' The grid helpers copy cell values into a 2-D array, fill DBNull cells in a named column, and
''' test for rows dated before a given day, while RemoveEmptyRows strips all-blank rows from a
''' DataTable. All three database methods build the same connection string from the keeper currently
''' selected in the user list, so that list must have a selection before any of them is called.
''' RecalculateBalances reads every 每日库存 row into LedgerEntry objects, rebuilds each product's
''' running balance in date-then-Id order, and writes two columns back in one transaction.
''' </summary>
Module RecordGrid

    ''' <summary>
    ''' Starts as Nothing and must be assigned a list before items are added to it.
    ''' </summary>
    Public Items As List(Of NamedItem)

    ''' <summary>
    ''' 将DataGridView导出为二维数组
    ''' </summary>
    Public Function ExportGridToArray(dataGridView As DataGridView, ByVal exportHeader As Boolean) As Object(,)
        ' With a header the array needs one extra leading row to hold the column titles.
        Dim rCount As Integer = dataGridView.Rows.Count
        If exportHeader Then
            rCount = dataGridView.Rows.Count + 1
        End If
        ' VB array bounds are upper bounds, so row indexes run 0 to rCount and column indexes run
        ' 0 to ColumnCount - 1.
        Dim result((rCount), dataGridView.ColumnCount - 1) As Object
        ' Defaults to 0 and becomes 1 when a header is written, shifting every data row down one
        ' slot. Example: with a header and 3 grid rows, grid row 0 lands in result(1, c) and grid
        ' row 2 lands in result(3, c).
        Dim addIndex As Integer
        If exportHeader Then
            addIndex = 1
            For i = 0 To dataGridView.ColumnCount - 1
                result(0, i) = dataGridView.Columns(i).HeaderText
            Next
        End If
        For r = 0 To dataGridView.Rows.Count - 1
            For c = 0 To dataGridView.ColumnCount - 1
                ' Cell values are copied as their raw objects, not as formatted display text.
                result(addIndex + r, c) = dataGridView.Rows(r).Cells(c).Value
            Next
        Next

        ' 返回 转换后的 Excel数据
        Return result
    End Function

    ''' <summary>
    ''' 判断文件是否存在
    ''' </summary>
    Public Function FileExistsIn(directoryName As String, filename As String) As Boolean
        ' Path.Combine adds the separator between the two parts, and returns filename alone when
        ' filename is already a rooted path.
        Dim fileFullName As String = IO.Path.Combine(directoryName, filename)
        Return IO.File.Exists(fileFullName)
    End Function

    ''' <summary>
    ''' 将指定列的空值设置为指定值
    ''' </summary>
    Public Sub FillEmptyCellsWithDate(dataGridView1 As DataGridView, 列名 As String, 值 As DateTime)
        ' Only data rows are collected, so the grid's placeholder row for new entries is never
        ' filled.
        Dim rows As New List(Of DataGridViewRow)
        For Each item As DataGridViewRow In dataGridView1.Rows
            If item.IsNewRow = False Then
                rows.Add(item)
            End If
        Next
        For Each item As DataGridViewRow In rows
            ' Only DBNull cells are replaced; a cell holding Nothing or an empty string keeps its
            ' value. The column is looked up by name, so an unknown name throws.
            If IsDBNull(item.Cells(列名).Value) Then
                item.Cells(列名).Value = 值
            End If
        Next
    End Sub

    ''' <summary>
    ''' 将指定列的空值设置为指定值
    ''' </summary>
    Public Sub FillEmptyCellsWithText(dataGridView1 As DataGridView, 列名 As String, 值 As String)
        ' Same collection and fill steps as FillEmptyCellsWithDate, but writes a text value.
        Dim rows As New List(Of DataGridViewRow)
        For Each item As DataGridViewRow In dataGridView1.Rows
            If item.IsNewRow = False Then
                rows.Add(item)
            End If
        Next
        For Each item As DataGridViewRow In rows
            If IsDBNull(item.Cells(列名).Value) Then
                item.Cells(列名).Value = 值
            End If
        Next
    End Sub

    ''' <summary>
    ''' 【操作数据库】获取当前数据库中写入的最大日期
    ''' </summary>
    Public Function GetLatestDate() As Object
        ' Throws if the user list has no selected item, because SelectedItem is then Nothing.
        Dim 当前数据库 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
        ' Each database lives at GetDBPath/name/name.db, where name is the keeper selected on the
        ' start screen.
        Dim 目录 As String = DBUtil.GetDBPath & "/" & 当前数据库
        Dim 数据库文件 As String = 目录 & "/" & 当前数据库 & ".db"
        Dim 连接字符串 As String = "Data Source=" & 数据库文件 & ";Date Format=yyyy-MM-dd;"
        Dim latest As DateTime
        Using connection As New System.Data.SQLite.SQLiteConnection(连接字符串)
            connection.Open()
            Using command As New System.Data.SQLite.SQLiteCommand("select max(最后日期) from 每日库存 limit 0,1", connection)
                Dim obj As Object = command.ExecuteScalar
                ' max() over an empty table returns DBNull, so an empty ledger yields
                ' DateTime.MinValue, which callers can treat as "no data yet".
                If obj IsNot Nothing AndAlso IsDBNull(obj) = False Then
                    latest = CDate(obj)
                Else
                    latest = DateTime.MinValue
                End If
            End Using
        End Using
        ' The DateTime is returned boxed as Object.
        Return latest
    End Function

    ''' <summary>
    ''' 判断DataGridView中，是否存在最后日期小于指定日期的记录
    ''' </summary>
    Public Function HasRowsBefore(dataGridView1 As DataGridView, ByVal 指定日期 As Date) As Boolean
        Dim found As Boolean = False
        For Each dr As DataGridViewRow In dataGridView1.Rows
            ' Skips the placeholder new row and any row without a date (DBNull or Nothing); CDate
            ' throws if the cell holds text that is not a date.
            If dr.IsNewRow = False AndAlso IsDBNull(dr.Cells(每日库存列名.最后日期).Value) = False AndAlso dr.Cells(每日库存列名.最后日期).Value IsNot Nothing Then
                Dim rowDate As DateTime = CDate(dr.Cells(每日库存列名.最后日期).Value)
                ' The comparison is strict, so a row dated on the given day itself does not count;
                ' the loop stops at the first match.
                If rowDate < 指定日期 Then
                    found = True
                    Exit For
                End If
            End If
        Next
        Return found
    End Function

    ''' <summary>
    ''' 一次性写入所有数据
    ''' </summary>
    Friend Sub RecalculateBalances()
        Dim 当前数据库 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
        Dim 目录 As String = DBUtil.GetDBPath & "/" & 当前数据库
        Dim 数据库文件 As String = 目录 & "/" & 当前数据库 & ".db"
        Dim 连接字符串 As String = "Data Source=" & 数据库文件 & ";Date Format=yyyy-MM-dd;"
        Using connection As New System.Data.SQLite.SQLiteConnection(连接字符串)
            connection.Open()
            ' Every read and write below runs inside one transaction, so any failure rolls back
            ' and rethrows, leaving the table as it was.
            Using transaction As System.Data.SQLite.SQLiteTransaction = connection.BeginTransaction
                Try
                    Dim adapter As New System.Data.SQLite.SQLiteDataAdapter("select * from 每日库存", connection)
                    ' The builder generates the UPDATE command that adapter.Update uses from the
                    ' select text; this needs the table to have a primary key or unique column.
                    Dim builder As New System.Data.SQLite.SQLiteCommandBuilder(adapter)
                    Dim table As New DataTable
                    adapter.Fill(table)
                    Dim entries As New List(Of LedgerEntry)
                    For Each item As DataRow In table.Rows
                        Dim entry As New LedgerEntry()
                        ' 编号 must not be null, since Field(Of Long) throws on DBNull for a
                        ' non-nullable type.
                        entry.Id = item.Field(Of Long)(每日库存列名.编号)
                        ' Null columns leave the property Nothing, and the sums below count
                        ' Nothing as 0 through GetValueOrDefault.
                        If item.IsNull(每日库存列名.商品名称) = False Then
                            entry.商品名称 = item.Field(Of String)(每日库存列名.商品名称)
                        End If
                        If item.IsNull(每日库存列名.最后日期) = False Then
                            entry.最后日期 = item.Field(Of DateTime)(每日库存列名.最后日期)
                        End If
                        If item.IsNull(每日库存列名.上次库存数量) = False Then
                            entry.上次库存数量 = item.Field(Of Double)(每日库存列名.上次库存数量)
                        End If
                        If item.IsNull(每日库存列名.上次库存单位) = False Then
                            entry.上次库存单位 = item.Field(Of Double)(每日库存列名.上次库存单位)
                        End If
                        If item.IsNull(每日库存列名.上次库存整件) = False Then
                            entry.上次库存整件 = item.Field(Of Double)(每日库存列名.上次库存整件)
                        End If
                        If item.IsNull(每日库存列名.上次库存零散) = False Then
                            entry.上次库存零散 = item.Field(Of Double)(每日库存列名.上次库存零散)
                        End If
                        If item.IsNull(每日库存列名.本次入库数量) = False Then
                            entry.本次入库数量 = item.Field(Of Double)(每日库存列名.本次入库数量)
                        End If
                        If item.IsNull(每日库存列名.本次入库整件) = False Then
                            entry.本次入库整件 = item.Field(Of Double)(每日库存列名.本次入库整件)
                        End If
                        If item.IsNull(每日库存列名.本次入库零散) = False Then
                            entry.本次入库零散 = item.Field(Of Double)(每日库存列名.本次入库零散)
                        End If
                        If item.IsNull(每日库存列名.本次出库数量) = False Then
                            entry.本次出库数量 = item.Field(Of Double)(每日库存列名.本次出库数量)
                        End If
                        If item.IsNull(每日库存列名.本次出库整件) = False Then
                            entry.本次出库整件 = item.Field(Of Double)(每日库存列名.本次出库整件)
                        End If
                        If item.IsNull(每日库存列名.本次出库零散) = False Then
                            entry.本次出库零散 = item.Field(Of Double)(每日库存列名.本次出库零散)
                        End If
                        If item.IsNull(每日库存列名.本次录入库存数量) = False Then
                            entry.本次录入库存数量 = item.Field(Of Double)(每日库存列名.本次录入库存数量)
                        End If
                        If item.IsNull(每日库存列名.本次录入库存整件) = False Then
                            entry.本次录入库存整件 = item.Field(Of Double)(每日库存列名.本次录入库存整件)
                        End If
                        If item.IsNull(每日库存列名.本次录入库存零散) = False Then
                            entry.本次录入库存零散 = item.Field(Of Double)(每日库存列名.本次录入库存零散)
                        End If
                        If item.IsNull(每日库存列名.本次报损) = False Then
                            entry.本次报损 = item.Field(Of Double)(每日库存列名.本次报损)
                        End If
                        entries.Add(entry)
                    Next

                    ' Entries on the same day are ordered by Id; the date-then-Id test in the
                    ' filters below must match this order so that "earlier" means the same thing
                    ' in both places.
                    Dim sorted As List(Of LedgerEntry) = entries.OrderBy(Function(a) a.最后日期).ThenBy(Function(a) a.Id).ToList
                    For Each item As LedgerEntry In sorted
                        ' Each entry's opening balance is the first same-product entry's stored
                        ' 上次库存数量, plus the 上次库存单位 through 本次入库数量 of every earlier
                        ' entry, minus their 本次入库整件 through 本次录入库存零散. The first entry
                        ' is left unchanged, so its stored 上次库存数量 seeds the whole chain.
                        Dim opening As Double = sorted.Where(Function(a) a.商品名称 = item.商品名称).Select(Function(a) a.上次库存数量).FirstOrDefault.GetValueOrDefault
                        ' An entry is earlier when its date is earlier, or its date is equal and
                        ' its Id is smaller. Example: A (day 1, Id 5), B (day 1, Id 7), C (day 2,
                        ' Id 3): for B only A counts, and for C both A and B count even though C
                        ' has the lowest Id.
                        Dim addedBefore As Double = sorted.Where(Function(a) a.商品名称 = item.商品名称 AndAlso ((a.最后日期 < item.最后日期) OrElse (a.最后日期 = item.最后日期 AndAlso a.Id < item.Id))).Sum(Function(a) a.上次库存单位.GetValueOrDefault + a.上次库存整件.GetValueOrDefault + a.上次库存零散.GetValueOrDefault + a.本次入库数量.GetValueOrDefault)
                        Dim removedBefore As Double = sorted.Where(Function(a) a.商品名称 = item.商品名称 AndAlso ((a.最后日期 < item.最后日期) OrElse (a.最后日期 = item.最后日期 AndAlso a.Id < item.Id))).Sum(Function(a) a.本次入库整件.GetValueOrDefault + a.本次入库零散.GetValueOrDefault + a.本次出库数量.GetValueOrDefault + a.本次出库整件.GetValueOrDefault + a.本次出库零散.GetValueOrDefault + a.本次录入库存数量.GetValueOrDefault + a.本次录入库存整件.GetValueOrDefault + a.本次录入库存零散.GetValueOrDefault)
                        item.上次库存数量 = opening + addedBefore - removedBefore
                        ' Filtering by Id picks just this entry's own fields; Id uniqueness is
                        ' enforced when the primary key is set below.
                        Dim addedHere As Double = sorted.Where(Function(a) a.Id = item.Id).Sum(Function(a) a.上次库存单位.GetValueOrDefault + a.上次库存整件.GetValueOrDefault + a.上次库存零散.GetValueOrDefault + a.本次入库数量.GetValueOrDefault)
                        Dim removedHere As Double = sorted.Where(Function(a) a.Id = item.Id).Sum(Function(a) a.本次入库整件.GetValueOrDefault + a.本次入库零散.GetValueOrDefault + a.本次出库数量.GetValueOrDefault + a.本次出库整件.GetValueOrDefault + a.本次出库零散.GetValueOrDefault + a.本次录入库存数量.GetValueOrDefault + a.本次录入库存整件.GetValueOrDefault + a.本次录入库存零散.GetValueOrDefault)
                        ' 本次报损 holds the closing balance: opening plus this entry's four added
                        ' fields minus its eight subtracted fields. Example: first row 上次库存数量
                        ' 10, added 5, subtracted 2 gives 本次报损 13, and the next row's
                        ' 上次库存数量 becomes 10 + 5 - 2 = 13.
                        item.本次报损 = item.上次库存数量 + addedHere - removedHere
                    Next
                    ' The primary key lets Rows.Find locate rows by 编号, and setting it throws if
                    ' any 编号 value is duplicated.
                    table.PrimaryKey = New DataColumn() {table.Columns(每日库存列名.编号)}
                    For Each item As LedgerEntry In sorted
                        Dim row As DataRow = table.Rows.Find(item.Id)
                        ' Only these two columns are overwritten; every other column keeps the
                        ' value read by Fill.
                        row(每日库存列名.上次库存数量) = item.上次库存数量
                        row(每日库存列名.本次报损) = item.本次报损
                    Next
                    ' Update sends the modified rows through the builder's commands before the
                    ' transaction is committed.
                    adapter.Update(table)
                    transaction.Commit()
                Catch ex As Exception
                    If transaction IsNot Nothing Then
                        transaction.Rollback()
                    End If
                    Throw ex
                Finally
                    ' The connection is closed on both success and failure; the enclosing Using
                    ' also disposes it.
                    connection.Close()
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 清空所有数据
    ''' </summary>
    Friend Sub ExecuteSchemaCommand()
        Dim 当前数据库 As String = AppHost.MainApp.GetUserListForm().UserListBox.SelectedItem.ToString
        Dim 目录 As String = DBUtil.GetDBPath & "/" & 当前数据库
        Dim 数据库文件 As String = 目录 & "/" & 当前数据库 & ".db"
        Dim 连接字符串 As String = "Data Source=" & 数据库文件 & ";Date Format=yyyy-MM-dd;"
        Using connection As New System.Data.SQLite.SQLiteConnection(连接字符串)
            connection.Open()
            Using transaction As System.Data.SQLite.SQLiteTransaction = connection.BeginTransaction
                Try
                    ' Deletes every row in 每日库存 but keeps the table itself.
                    Dim command As New System.Data.SQLite.SQLiteCommand("delete from 每日库存", connection)
                    command.ExecuteNonQuery()
                    transaction.Commit()
                Catch ex As Exception
                    If transaction IsNot Nothing Then
                        transaction.Rollback()
                    End If
                    Throw ex
                Finally
                    connection.Close()
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 将DataTable中，各列都为空的行删除
    ''' </summary>
    Public Function RemoveEmptyRows(table As DataTable) As DataTable
        Dim emptyRows As New List(Of DataRow)
        For Each dr As DataRow In table.Rows
            ' Rows already marked Deleted are skipped because their current values cannot be read.
            If dr.RowState <> DataRowState.Deleted Then
                Dim isEmpty As Boolean = True
                For Each dc As DataColumn In table.Columns
                    ' A cell counts as filled when it is not DBNull and its text is not empty;
                    ' whitespace counts as filled. Example: a row of ("", DBNull) is removed,
                    ' while (" ", DBNull) is kept.
                    If IsDBNull(dr(dc)) = False AndAlso String.IsNullOrEmpty(dr(dc).ToString) = False Then
                        isEmpty = False
                        Exit For
                    End If
                Next
                If isEmpty Then
                    emptyRows.Add(dr)
                End If
            End If
        Next
        ' Rows are removed after the scan, because changing Rows inside its own For Each loop
        ' throws.
        For Each dr In emptyRows
            ' Remove detaches the row instead of marking it Deleted, so a data adapter will not
            ' send a DELETE for it.
            table.Rows.Remove(dr)
        Next
        ' The same table instance is returned, changed in place.
        Return table
    End Function

    ''' <summary>
    ''' Holds one 每日库存 row in memory; the nullable properties keep database nulls as Nothing so that
    ''' missing amounts add up as 0.
    ''' </summary>
    Public Class LedgerEntry
        Public Property Id As Long
        Public Property 商品名称 As String
        Public Property 最后日期 As Date?
        Public Property 上次库存数量 As Double?
        Public Property 上次库存单位 As Double?
        Public Property 上次库存整件 As Double?
        Public Property 上次库存零散 As Double?
        Public Property 本次入库数量 As Double?
        Public Property 本次入库整件 As Double?
        Public Property 本次入库零散 As Double?
        Public Property 本次出库数量 As Double?
        Public Property 本次出库整件 As Double?
        Public Property 本次出库零散 As Double?
        Public Property 本次录入库存数量 As Double?
        Public Property 本次录入库存整件 As Double?
        Public Property 本次录入库存零散 As Double?
        Public Property 本次报损 As Double?
    End Class

    ''' <summary>
    ''' Plain record of five text properties with no behaviour of its own.
    ''' </summary>
    Public Class NamedItem
        Public Property Code As String
        Public Property Name As String
        Public Property Category As String
        Public Property Specification As String
        Public Property Unit As String
    End Class
End Module
