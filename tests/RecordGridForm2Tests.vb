Imports OfficeOpenXml

''' <summary>
''' 销售及退货明细 (RecordGridForm2) on the keeper's 销售数据 in Nmain.db.
''' </summary>
Public Class RecordGridForm2Tests
    Inherits ScreenTest

    Private ReadOnly Screen As RecordGridForm2
    ''' <summary>
    ''' The sales table lives in the keeper's folder in a file named after the keeper followed by
    ''' main.db.
    ''' </summary>
    Private ReadOnly SalesFile As String = Keeper.Folder & Keeper.Name & "main.db"

    Public Sub New()
        ' The 茶 row is seeded before the screen opens, so the screen's load shows it as row 0.
        Keeper.Execute(SalesFile, "INSERT INTO 销售数据 (产品, 数量, 日期) VALUES ('茶', 2, @p0)", New Date(2026, 1, 2))
        Screen = Open(Of RecordGridForm2)(Menu.SalesDetailsMenuItem)
    End Sub

    Private ReadOnly Property Grid As DataGridView
        Get
            Return Screen.ViewData
        End Get
    End Property

    <Fact>
    Public Sub OpeningLoadsTheTable()
        Assert.Equal({"茶"}, Column(Grid, "产品"))
    End Sub

    <Fact>
    Public Sub AppendingAddsAThousandBlankRows()
        ' RowAdd appends 1000 blank rows after the loaded row.
        Screen.RowAdd.PerformClick()
        Assert.Equal(1001, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub CtrlVPastesDownTheCurrentColumn()
        Screen.RowAdd.PerformClick()
        ' The paste starts at row 1, below the loaded 茶, which stays unchanged.
        Paste(Grid, 1, "产品", "酒", "米")
        Assert.Equal({"茶", "酒", "米"}, Column(Grid, "产品").Take(3))
    End Sub

    <Fact>
    Public Sub MouseDownDropsBlankRowsOnlyWhenTwoOrMore()
        ' One blank row beside the loaded one is kept. After 1000 more blanks, all blank rows are
        ' dropped.
        Rows(Grid).Rows.Add()
        MouseDown(Grid)
        Assert.Equal(2, Rows(Grid).Rows.Count)
        Screen.RowAdd.PerformClick()
        MouseDown(Grid)
        Assert.Equal(1, Rows(Grid).Rows.Count)
    End Sub

    <Fact>
    Public Sub SavingWritesTheRowsWithDateAndOperatorAndHidesTheAmount()
        Dim row = Rows(Grid).NewRow()
        row("产品") = "酒"
        row("数量") = 3
        Rows(Grid).Rows.Add(row)
        ' The value set on ValueBuyerName is the one saved as 日期.
        Screen.ValueBuyerName.Value = New Date(2026, 2, 3)
        Screen.DatabaseSave.PerformClick()
        Assert.Equal("已经保存数据", Box.LastText)
        Dim saved = Keeper.Query(SalesFile, "SELECT 操作员, 日期 FROM 销售数据 WHERE 产品 = '酒'")
        Assert.Equal("张三", saved.Rows(0)(0))
        Assert.Equal(New Date(2026, 2, 3), saved.Rows(0)(1))
        ' After the save the grid holds the seeded row and the new one, with no blanks, and the
        ' amount column is hidden.
        Assert.Equal(2, Rows(Grid).Rows.Count)
        Assert.False(Screen.ColAmount.Visible)
    End Sub

    <Fact>
    Public Sub GoodsWithoutAQuantityOrBeforeTheLedgersLatestDateAreRefused()
        Dim row = Rows(Grid).NewRow()
        row("产品") = "酒"
        Rows(Grid).Rows.Add(row)
        Screen.DatabaseSave.PerformClick()
        ' A product row without a quantity is refused before anything is written.
        Assert.Equal("选项中有货物，未选择数量，无法保存", Box.LastText)
        row("数量") = 3
        ' A 最后日期 earlier than the ledger's latest entry is refused with this message. The table
        ' keeps only the seeded row.
        row("最后日期") = New Date(2026, 1, 1)
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 每日库存 (最后日期) VALUES (@p0)", New Date(2026, 3, 1))
        Screen.DatabaseSave.PerformClick()
        Assert.Equal("已经找到日期一样的销售数据保存", Box.LastText)
        Assert.Single(Keeper.Query(SalesFile, "SELECT * FROM 销售数据").Rows)
    End Sub

    <Fact>
    Public Sub ExportingWritesTheGridIntoTheKeepersFolder()
        Screen.ImportDataFileName.Text = "销售"
        Screen.ExportButton.PerformClick()
        ' The workbook name is the text in ImportDataFileName followed by the current date as
        ' yyyyMMdd. Its sheet 数据 has headers in row 1 and 茶 below 产品.
        Using workbook As New ExcelPackage(New FileInfo(Keeper.Folder & "销售" & Now.ToString("yyyyMMdd") & ".xlsx"))
            Assert.Equal("产品", workbook.Workbook.Worksheets("数据").Cells(1, 1).Text)
            Assert.Equal("茶", workbook.Workbook.Worksheets("数据").Cells(2, 1).Text)
        End Using
        ' Once the keeper's folder is deleted, export reports the missing database with that
        ' folder path.
        Directory.Delete(Keeper.Folder, True)
        Screen.ExportButton.PerformClick()
        Assert.Equal("数据库文件不存在" & Keeper.Folder, Box.LastText)
    End Sub
End Class
