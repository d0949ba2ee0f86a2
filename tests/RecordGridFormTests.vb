Imports OfficeOpenXml

''' <summary>
''' 产品基本资料 (RecordGridForm) on the keeper's 标签打印, and the ledger steps after its save.
''' </summary>
Public Class RecordGridFormTests
    Inherits ScreenTest

    ''' <summary>
    ''' The screen is opened in the constructor, and xUnit builds a new instance of this class for
    ''' each test, so every test starts on a fresh RecordGridForm over freshly made keeper files.
    ''' </summary>
    Private ReadOnly Screen As RecordGridForm

    Public Sub New()
        ' The ScreenTest constructor runs first and rebuilds the keeper's files, so this A1 row
        ' (unit price 2.5, quantity 3) is the only product when the screen loads; the single-row
        ' and seed-value assertions below depend on it.
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 标签打印 (编号, 单价, 数量) VALUES ('A1', 2.5, 3)")
        Screen = Open(Of RecordGridForm)(Menu.ProductMenuItem)
    End Sub

    ''' <summary>
    ''' Read through GetDataGrid on every access rather than cached, so each assertion sees the grid
    ''' the screen currently holds.
    ''' </summary>
    Private ReadOnly Property Grid As DataGridView
        Get
            Return Screen.GetDataGrid()
        End Get
    End Property

    Private Function Ledger() As DataTable
        ' Ordered by 商品名称 so that the ledger assertions can compare A1 then B1 in a fixed order.
        Return Keeper.Query(Keeper.LedgerFile, "SELECT 商品名称, 最后日期, 上次库存数量, 本次报损 FROM 每日库存 ORDER BY 商品名称")
    End Function

    <Fact>
    Public Sub OpeningLoadsTheTable()
        Assert.Equal({"A1"}, Column(Grid, "编号"))
    End Sub

    <Fact>
    Public Sub AppendingAddsFiveThousandBlankRows()
        Screen.AddRowsButton.PerformClick()
        ' 5001 is the seeded A1 row plus the 5000 blank rows the button appends.
        Assert.Equal(5001, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub CtrlVPastesABlockOfColumns()
        Screen.AddRowsButton.PerformClick()
        ' Pasting at row 1 starts at the first blank row under A1; each line is tab-split, so B1
        ' and B2 land in 编号 and their second values land in the next column, which the 单价
        ' assertion shows is 单价.
        Paste(Grid, 1, "编号", "B1" & vbTab & "4", "B2" & vbTab & "5")
        Assert.Equal({"A1", "B1", "B2"}, Column(Grid, "编号").Take(3))
        Assert.Equal({2.5, 4.0, 5.0}, Column(Grid, "单价").Take(3))
    End Sub

    <Fact>
    Public Sub MouseDownDropsBlankRowsOnlyWhenTwoOrMore()
        Rows(Grid).Rows.Add()
        ' With only one blank row, the mouse-down keeps it, so the count stays at A1 plus the
        ' blank row, which is 2.
        MouseDown(Grid)
        Assert.Equal(2, Rows(Grid).Rows.Count)
        Screen.AddRowsButton.PerformClick()
        ' After appending, there are many blank rows, so this mouse-down drops all of them and
        ' only A1 is left.
        MouseDown(Grid)
        Assert.Equal(1, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub SavingWritesTheProductsAndBringsTheLedgerUpToDate()
        ' The third column is left null, and the fourth column's 7 is what the ledger expects for
        ' B1, just as it expects A1's seeded quantity 3.
        Rows(Grid).Rows.Add("B1", 4, DBNull.Value, 7)
        Screen.SaveButton.PerformClick()
        Assert.Equal("成功更新", Box.LastText)
        Assert.Equal({"A1", "B1"}, Column(Grid, "编号"))
        Assert.False(Screen.GetHintLabel().Visible)
        Dim entries = Ledger()
        Assert.Equal({"A1", "B1"}, entries.AsEnumerable().Select(Function(r) r.Field(Of String)(0)))
        Assert.All(entries.AsEnumerable(), Sub(r) Assert.Equal(Today, r.Field(Of Date)(1)))
        Assert.Equal({3.0, 7.0}, entries.AsEnumerable().Select(Function(r) r.Field(Of Double)(2)))
        Assert.Equal({3.0, 7.0}, entries.AsEnumerable().Select(Function(r) r.Field(Of Double)(3)))
        Assert.Equal(Today, Keeper.Query(Keeper.LedgerFile, "SELECT 最后日期 FROM 标签打印 WHERE 编号 = 'B1'").Rows(0)(0))
        ' PerformClick does nothing on a hidden button, and the first save hid the hint. Restoring
        ' both lets the second save run the same way, and the count of 2 shows that saving twice
        ' adds no duplicate ledger entries.
        Screen.SaveButton.Visible = True
        Screen.GetHintLabel().Visible = True
        Screen.SaveButton.PerformClick()
        Assert.Equal(2, Ledger().Rows.Count)
    End Sub

    <Fact>
    Public Sub DeletingAProductDropsItsLedgerEntries()
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 每日库存 (商品名称, 最后日期) VALUES ('A1', @p0)", New Date(2026, 1, 5))
        ' The grid row is captured before its DataRow is deleted, because it is then passed to
        ' OnUserDeletedRow, just as the grid would pass it after a user deletes a row.
        Dim row = Grid.Rows(0)
        Rows(Grid).Rows(0).Delete()
        Raise(Grid, "OnUserDeletedRow", New DataGridViewRowEventArgs(row))
        Screen.SaveButton.PerformClick()
        Assert.Empty(Ledger().Rows)
        Assert.Empty(Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 标签打印").Rows)
    End Sub

    <Fact>
    Public Sub ANegativeUnitPriceOrARepeatedCodeIsRefused()
        Rows(Grid).Rows.Add("B1", -1)
        Screen.SaveButton.PerformClick()
        Assert.Equal("第1排值为负数，不能使用前排的值", Box.LastText)
        ' The price is corrected so that the next save gets past the negative check and reaches
        ' the duplicate-code check for the second A1.
        Rows(Grid).Rows(1)("单价") = 1
        Rows(Grid).Rows.Add("A1", 1)
        Screen.SaveButton.PerformClick()
        Assert.Equal("存在A1重复值，无法执行，请把它删除", Box.LastText)
        ' Neither refused save wrote anything, so the table still holds only the seeded A1.
        Assert.Single(Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 标签打印").Rows)
    End Sub

    <Fact>
    Public Sub CancellingTheConfirmationSavesNothing()
        Rows(Grid).Rows.Add("B1", 4)
        ' The message box closer answers the save confirmation with Cancel.
        Box.Answer = DialogResult.Cancel
        Screen.SaveButton.PerformClick()
        Assert.Single(Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 标签打印").Rows)
    End Sub

    <Fact>
    Public Sub ExportingWritesTheGridToAWorkbookNamedByTheTitle()
        Dim folder = DBUtil.GetDBPath() & Keeper.Name & "-导出文件/"
        ' The export folder has to exist already; the last step deletes it to show the refusal.
        Directory.CreateDirectory(folder)
        Screen.ExportButton.PerformClick()
        ' The workbook is named after the table and the screen title. Row 1 of the first sheet
        ' holds the column headers, and row 2 holds A1.
        Using workbook As New ExcelPackage(New FileInfo(folder & "标签打印-产品基本资料.xlsx"))
            Assert.Equal("编号", workbook.Workbook.Worksheets(1).Cells(1, 1).Text)
            Assert.Equal("A1", workbook.Workbook.Worksheets(1).Cells(2, 1).Text)
        End Using
        Directory.Delete(folder, True)
        Screen.ExportButton.PerformClick()
        Assert.Equal("尚未创建导出文件夹，请前往" & folder, Box.LastText)
    End Sub
End Class
