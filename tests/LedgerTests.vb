''' <summary>
''' The stock ledger routines of RecordGrid on the keeper's 每日库存, and the statistics screen
''' (BatchUpdateForm, menu 本月统计).
''' </summary>
Public Class LedgerTests
    Inherits ScreenTest

    Private Sub Entry(id As Integer, product As String, day As Integer, opening As Double, column As String, amount As Double)
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 每日库存 (编号, 商品名称, 最后日期, 上次库存数量, " & column & ") VALUES (@p0, @p1, @p2, @p3, @p4)",
                       id, product, New Date(2026, 1, day), opening, amount)
    End Sub

    <Fact>
    Public Sub EachEntryOpensAtTheEarlierEntriesBalanceAndClosesInItsLossColumn()
        Entry(1, "A", 2, 10, "上次库存单位", 5)
        Keeper.Execute(Keeper.LedgerFile, "UPDATE 每日库存 SET 本次入库整件 = 2 WHERE 编号 = 1")
        Entry(2, "A", 5, 99, "本次入库数量", 1)
        Entry(3, "B", 3, 7, "本次出库数量", 3)
        Entry(4, "B", 3, 0, "上次库存整件", 2)
        Entry(5, "A", 3, 50, "本次出库整件", 4)
        ' Entries are chained per product in date order, each opening at the previous entry's
        ' 本次报损. For A (entries 1, 5, 2 on days 2, 3, 5), entry 5 opens at 13 and closes 13−4=9,
        ' and entry 2 opens at 9 and closes 9+1=10. For B on one day, entry 3 closes 7−3=4 and
        ' entry 4 opens at 4 and closes 4+2=6.
        RecordGrid.RecalculateBalances()
        Dim balances = Keeper.Query(Keeper.LedgerFile, "SELECT 编号, 上次库存数量, 本次报损 FROM 每日库存 ORDER BY 编号").AsEnumerable()
        Assert.Equal({10.0, 9, 7, 4, 13}, balances.Select(Function(r) r.Field(Of Double)(1)))
        Assert.Equal({13.0, 10, 4, 6, 9}, balances.Select(Function(r) r.Field(Of Double)(2)))
    End Sub

    <Fact>
    Public Sub TheSchemaCommandEmptiesTheLedger()
        Entry(1, "A", 2, 10, "本次报损", 1)
        ' The schema command leaves 每日库存 with no rows, even when it held an entry before.
        RecordGrid.ExecuteSchemaCommand()
        Assert.Empty(Keeper.Query(Keeper.LedgerFile, "SELECT * FROM 每日库存").Rows)
    End Sub

    Private Function StatisticsScreen() As BatchUpdateForm
        ' Clicking 本月统计 opens BatchUpdateForm, and Single requires exactly one such form to be
        ' open.
        Menu.MonthlyStatsMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of BatchUpdateForm).Single()
    End Function

    <Fact>
    Public Sub TheStatisticsScreenPastesDownTheCurrentColumn()
        Dim screen = StatisticsScreen()
        Dim table As New DataTable
        table.Columns.Add("数量")
        table.Rows.Add() : table.Rows.Add()
        screen.GetMainGrid().DataSource = table
        Paste(screen.GetMainGrid(), 0, "数量", "3", "4")
        Assert.Equal({"3", "4"}, Column(screen.GetMainGrid(), "数量"))
    End Sub

    <Fact>
    Public Sub TheStatisticsScreensButtonsReachTheirHandlers()
        Dim screen = StatisticsScreen()
        Assert.Equal(61, screen.GetMainTabs().TabPages.Count)
        Box.Texts.Clear()
        screen.GetSecondaryButton().PerformClick()
        Assert.Contains("隐藏字符串", Assert.Single(Box.Texts))
        ' Unlike the secondary button, the primary button's handler lets the NotSupportedException
        ' from GetString escape to the caller.
        Assert.Throws(Of NotSupportedException)(Sub() screen.GetPrimaryButton().PerformClick())
        Assert.False(screen.GetFooterLabel().Visible)
        ' The footer label stays hidden until the action button gets a mouse-down. Its click then
        ' reaches a handler that shows one message.
        MouseDown(screen.GetActionButton())
        Assert.True(screen.GetFooterLabel().Visible)
        Box.Texts.Clear()
        Raise(screen.GetFooterLabel(), "OnClick", EventArgs.Empty)
        Assert.Contains("隐藏字符串", Assert.Single(Box.Texts))
        ' Closing the statistics screen brings Menu back into view.
        screen.Close()
        Assert.True(Menu.Visible)
    End Sub
End Class
