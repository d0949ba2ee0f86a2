''' <summary>
''' The screens whose paths, SQL or column names come from the hidden string table: what runs
''' here before those strings, and that their handlers are reached from their controls.
''' </summary>
Public Class HiddenStringScreenTests
    Inherits ScreenTest

    ''' <summary>
    ''' Menu items are non-public instance properties, so they are fetched by reflection and
    ''' clicked. The opened screen is the single visible form other than Menu, and Single fails if
    ''' zero or two such forms are open.
    ''' </summary>
    Private Function OpenScreen(item As String) As Form
        CType(Menu.GetType().GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Menu), ToolStripMenuItem).PerformClick()
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.Visible AndAlso f IsNot Menu)
    End Function

    Private Shared Function Grid(screen As Form) As DataGridView
        Return screen.Controls.OfType(Of DataGridView).Single()
    End Function

    ''' <summary>
    ''' An empty array row adds a row whose cells are all DBNull. For example, Table({"a"}, {}, {},
    ''' {}) gives one row with 名称 "a" and three fully blank rows.
    ''' </summary>
    Private Shared Function Table(ParamArray rows As Object()()) As DataTable
        Dim result As New DataTable
        result.Columns.Add("名称")
        result.Columns.Add("数量")
        For Each row In rows
            result.Rows.Add(row)
        Next
        Return result
    End Function

    <Theory>
    <InlineData("StockPreviewMenuItem")>
    <InlineData("PurchaseReturnMenuItem")>
    <InlineData("InboundExceptionMenuItem")>
    <InlineData("WarehouseMenuItem")>
    <InlineData("ConvertInboundMenuItem")>
    <InlineData("MonthlyPurchaseMenuItem")>
    <InlineData("OutboundDetailsMenuItem")>
    Public Sub CtrlVPastesDownTheCurrentColumn(item As String)
        Dim screen = OpenScreen(item)
        ' Pasting two values from row 1 must fill rows 1 and 2 only. Row 0 and row 3 keep DBNull,
        ' so the paste neither starts at the top nor runs past the pasted lines.
        Grid(screen).DataSource = Table({"a"}, {}, {}, {})
        Paste(Grid(screen), 1, "数量", "3", "4")
        Assert.Equal({DBNull.Value, "3", "4", DBNull.Value}, Column(Grid(screen), "数量"))
    End Sub

    <Theory>
    <InlineData("StockPreviewMenuItem")>
    <InlineData("PurchaseReturnMenuItem")>
    <InlineData("InboundExceptionMenuItem")>
    <InlineData("WarehouseMenuItem")>
    <InlineData("ConvertInboundMenuItem")>
    <InlineData("MonthlyPurchaseMenuItem")>
    <InlineData("OutboundDetailsMenuItem")>
    Public Sub MouseDownDropsBlankRowsOnlyWhenTwoOrMore(item As String)
        Dim screen = OpenScreen(item)
        Grid(screen).DataSource = Table({"a"}, {})
        MouseDown(Grid(screen))
        ' With a single blank row the mouse-down leaves both rows. After a second blank row is
        ' added, both blanks are dropped and only "a" remains.
        Assert.Equal(2, Rows(Grid(screen)).Rows.Count)
        Rows(Grid(screen)).Rows.Add()
        MouseDown(Grid(screen))
        Assert.Equal({"a"}, Column(Grid(screen), "名称"))
    End Sub

    <Theory>
    <InlineData("StockPreviewMenuItem", "SaveButton", "AddRowsButton", "ExportButton")>
    <InlineData("PurchaseReturnMenuItem", "SaveButton", "AddRowsButton", "ExportButton")>
    <InlineData("InboundExceptionMenuItem", "Cmd_Save", "Cmd_GAddOne", "Cmd_Export")>
    <InlineData("WarehouseMenuItem", "Cmd_Save", "Cmd_GAddOne", "Cmd_Export")>
    <InlineData("ConvertInboundMenuItem", "SaveButton", "AddRowsButton", "ExportButton")>
    <InlineData("MonthlyPurchaseMenuItem", "SaveButton", "AddRowsButton", "ExportButton")>
    <InlineData("OutboundDetailsMenuItem", "SaveButton", "AddRowsButton", "ExportButton")>
    Public Sub LoadSaveAppendAndExportStopAtTheHiddenStrings(item As String, save As String, append As String, export As String)
        Dim screen = OpenScreen(item)
        ' Opening a screen already runs its load, which stops at ResourceStrings.GetString. The
        ' last shown text is therefore that exception's message containing 隐藏字符串.
        Assert.Contains("隐藏字符串", Box.LastText)
        For Each button As String In {save, append, export}
            Box.Texts.Clear()
            CType(screen.Controls.Find(button, True).Single(), Button).PerformClick()
            ' Each button must show exactly one message, so its handler catches the GetString
            ' exception once rather than letting it escape or reporting it twice.
            Assert.Contains("隐藏字符串", Assert.Single(Box.Texts))
        Next
        ' Widening the form by 80 pixels checks that the grid keeps the form's client width.
        screen.Width += 80
        Assert.Equal(screen.ClientSize.Width, Grid(screen).Width)
    End Sub

    ''' <summary>
    ''' One cell-end edit starts one auto-fill on the stock preview screen and two on the warehouse
    ''' screen. Each fill reports its own message.
    ''' </summary>
    <Theory, InlineData("StockPreviewMenuItem", 1), InlineData("WarehouseMenuItem", 2)>
    Public Sub EndingACellEditStartsTheAutoFill(item As String, fills As Integer)
        Dim screen = OpenScreen(item)
        Grid(screen).DataSource = Table({"a"})
        Box.Texts.Clear()
        Raise(Grid(screen), "OnCellEndEdit", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal(fills, Box.Texts.Count)
        Assert.All(Box.Texts, Sub(text) Assert.Contains("隐藏字符串", text))
    End Sub

    ''' <summary>
    ''' The 出库数量 column is typed Double so that DBNull and negative quantities can be stored in the
    ''' one row, whose 序号 is 1.
    ''' </summary>
    Private Function OutboundScreen(quantity As Object) As SheetViewerForm
        Dim screen = CType(OpenScreen("OutboundDetailsMenuItem"), SheetViewerForm)
        Dim rows As New DataTable
        rows.Columns.Add("序号", GetType(Integer))
        rows.Columns.Add("出库数量", GetType(Double))
        rows.Rows.Add(1, quantity)
        screen.DataGridView1.DataSource = rows
        Return screen
    End Function

    <Fact>
    Public Sub AnOutboundRowWithoutAQuantityIsRefused()
        OutboundScreen(DBNull.Value).SaveButton.PerformClick()
        Assert.Equal("查询到有没有输入 出库数量的行,请检查后再保存", Box.LastText)
    End Sub

    <Fact>
    Public Sub ABlankOutboundRowDoesNotStopTheChecks()
        Dim screen = OutboundScreen(2)
        ' A row added with no values is skipped by the quantity checks. Save therefore goes on to
        ' the hidden-string lookups instead of refusing for the blank quantity.
        Rows(screen.DataGridView1).Rows.Add()
        screen.SaveButton.PerformClick()
        Assert.Contains("隐藏字符串", Box.LastText)
    End Sub

    <Fact>
    Public Sub ANegativeOutboundQuantityIsRefused()
        OutboundScreen(-2).SaveButton.PerformClick()
        Assert.Equal("查询到有 出库数量 为负的行,请检查后再保存", Box.LastText)
    End Sub

    <Fact>
    Public Sub TheStockScreensLogTheirErrorsBesideTheProgram()
        Dim log = Path.Combine(Application.StartupPath, "error.log")
        ' The log is deleted first, so the assertion sees only what this opening writes. The id
        ' 1172278060 is the first one the folder path is built from in RecordGrid.LoadRecords.
        File.Delete(log)
        OpenScreen("MonthlyPurchaseMenuItem")
        Assert.Contains("隐藏字符串 1172278060", File.ReadAllText(log))
    End Sub
End Class
