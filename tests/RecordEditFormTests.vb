Imports OfficeOpenXml

''' <summary>
''' 采购入库明细 (RecordEditForm) on the keeper's 标签打印.
''' </summary>
Public Class RecordEditFormTests
    Inherits ScreenTest

    ''' <summary>
    ''' The screen is opened once per test by the constructor, after the seed row is in place.
    ''' </summary>
    Private ReadOnly Screen As RecordEditForm

    Public Sub New()
        ' The 标签打印 row is inserted before the screen opens, so the screen's load shows invoice F1
        ' in grid row 0.
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 标签打印 (编号, 发票号, 数量, 日期, 最后日期) VALUES ('A1', 'F1', 3, '2026-01-02', '2026-01-02')")
        Screen = Open(Of RecordEditForm)(Menu.PurchaseDetailsMenuItem)
    End Sub

    Private ReadOnly Property Grid As DataGridView
        Get
            Return Screen.GetDataGrid()
        End Get
    End Property

    <Fact>
    Public Sub OpeningLoadsTheTable()
        Assert.Equal({"F1"}, Column(Grid, "发票号"))
    End Sub

    <Fact>
    Public Sub AppendingAddsAThousandBlankRows()
        Screen.AddRowsButton.PerformClick()
        ' Append adds 1000 blank rows after the one loaded row.
        Assert.Equal(1001, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub CtrlVPastesDownTheCurrentColumn()
        Screen.AddRowsButton.PerformClick()
        ' Pasting from row 1 writes below the loaded F1 and leaves it unchanged.
        Paste(Grid, 1, "发票号", "F2", "F3")
        Assert.Equal({"F1", "F2", "F3"}, Column(Grid, "发票号").Take(3))
    End Sub

    <Fact>
    Public Sub MouseDownDropsBlankRowsOnlyWhenTwoOrMore()
        Rows(Grid).Rows.Add()
        ' One loaded row plus one blank row stays at two rows. After 1000 more blanks are
        ' appended, every blank row is dropped, leaving only the loaded row.
        MouseDown(Grid)
        Assert.Equal(2, Rows(Grid).Rows.Count)
        Screen.AddRowsButton.PerformClick()
        MouseDown(Grid)
        Assert.Equal(1, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub SavingWritesTheRowsWithDateAndOperatorAndReloads()
        ' Values are added by column position: 编号 B1, the second column left DBNull, 发票号 F2 and 数量
        ' 5.
        Rows(Grid).Rows.Add("B1", DBNull.Value, "F2", 5)
        Screen.GetDatePicker().Value = New Date(2026, 2, 3)
        Screen.SaveButton.PerformClick()
        Dim saved = Keeper.Query(Keeper.LedgerFile, "SELECT 操作员, 日期 FROM 标签打印 WHERE 编号 = 'B1'")
        Assert.Equal("张三", saved.Rows(0)(0))
        ' The date picker's value is saved as 日期, and the keeper's operator name is saved as 操作员.
        Assert.Equal(New Date(2026, 2, 3), saved.Rows(0)(1))
        ' The grid is reloaded after the save, so the new row reads back as Unchanged and the hint
        ' label is hidden again.
        Assert.Equal(DataRowState.Unchanged, Rows(Grid).Rows(1).RowState)
        Assert.False(Screen.GetHintLabel().Visible)
        Assert.Equal("更新成功", Box.LastText)
    End Sub

    <Fact>
    Public Sub AnInvoiceWithoutAQuantityIsRefused()
        Rows(Grid).Rows.Add("B1", DBNull.Value, "F2")
        Screen.SaveButton.PerformClick()
        ' A row with an invoice number but no quantity is refused. Only the seed row stays in the
        ' table.
        Assert.Equal("有发票号但没数量", Box.LastText)
        Assert.Equal(1, Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 标签打印").Rows.Count)
    End Sub

    <Fact>
    Public Sub ARowBeforeTheLedgersLatestDateIsRefused()
        ' A 每日库存 entry dated later than the grid's rows makes the save refuse and write nothing.
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 每日库存 (商品名称, 最后日期) VALUES ('A1', '2026-03-01')")
        Rows(Grid).Rows.Add("B1", DBNull.Value, "F2", 5)
        Screen.SaveButton.PerformClick()
        Assert.Equal("存在早于最近记录日期的数据，无法更新", Box.LastText)
        Assert.Equal(1, Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 标签打印").Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportingWritesTheGridToAWorkbook()
        Dim folder = DBUtil.GetDBPath() & Keeper.Name & "-导出文件/"
        Directory.CreateDirectory(folder)
        ' The export folder is emptied first, so Single finds just the workbook this click writes.
        For Each old In Directory.GetFiles(folder) : File.Delete(old) : Next
        Screen.ExportButton.PerformClick()
        Using workbook As New ExcelPackage(New FileInfo(Directory.GetFiles(folder, "标签打印-采购入库明细*.xlsx").Single()))
            ' Row 1 holds the headers and 发票号 is the third column, so the loaded invoice appears
            ' at cell (2, 3).
            Assert.Equal("发票号", workbook.Workbook.Worksheets(1).Cells(1, 3).Text)
            Assert.Equal("F1", workbook.Workbook.Worksheets(1).Cells(2, 3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExportingWithoutTheFolderSaysWhereItShouldBe()
        Dim folder = DBUtil.GetDBPath() & Keeper.Name & "-导出文件/"
        ' With the folder removed, export only reports the folder path to create.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Screen.ExportButton.PerformClick()
        Assert.Equal("尚未创建导出文件夹，请前往" & folder, Box.LastText)
    End Sub
End Class
