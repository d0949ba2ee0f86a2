Imports System.ComponentModel

Public Class StartTests
    Inherits ScreenTest

    <Fact>
    Public Sub TheKeeperListShowsTheStoredKeepersEachTimeItShows()
        ' The stored keeper list is changed between two showings; the third name appears only if
        ' the list is read again on each Show rather than once.
        Dim start = AppHost.MainApp.GetUserListForm()
        My.Settings.userNames = "甲,乙"
        start.Show()
        start.Hide()
        My.Settings.userNames = "甲,乙,丙"
        start.Show()
        Assert.Equal({"甲", "乙", "丙"}, start.UserListBox.Items.Cast(Of String).ToArray())
    End Sub

    <Fact>
    Public Sub AddingAKeeperStoresTheNameAndShowsTheListAgain()
        My.Settings.userNames = "甲"
        Dim start = AppHost.MainApp.GetUserListForm()
        start.Show()
        ' The back button opens the add form and hides the keeper list, which the test checks
        ' below.
        start.BackButton.PerformClick()
        Dim add = Application.OpenForms.OfType(Of AddUserForm).Single()
        Assert.False(start.Visible)
        add.FirstTextBox.Text = "乙"
        add.ConfirmButton.PerformClick()
        ' The new name is appended to the stored comma-separated list.
        Assert.Equal("甲,乙", My.Settings.userNames)
        Assert.False(add.Visible)
        Assert.True(start.Visible)
        Assert.Contains("乙", start.UserListBox.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub AnEmptyKeeperNameIsRefused()
        My.Settings.userNames = "甲"
        AppHost.MainApp.GetUserListForm().Show()
        AppHost.MainApp.GetUserListForm().BackButton.PerformClick()
        Dim add = Application.OpenForms.OfType(Of AddUserForm).Single()
        ' With the name box left empty, the confirm button is refused: the stored names are
        ' unchanged and the add form stays open.
        add.ConfirmButton.PerformClick()
        Assert.Equal("请输入仓库管理员名称", Box.LastText)
        Assert.Equal("甲", My.Settings.userNames)
        Assert.True(add.Visible)
    End Sub

    <Fact>
    Public Sub ClosingTheAddFormShowsTheList()
        Dim start = AppHost.MainApp.GetUserListForm()
        start.Show()
        start.BackButton.PerformClick()
        Application.OpenForms.OfType(Of AddUserForm).Single().Close()
        Assert.True(start.Visible)
    End Sub

    <Fact>
    Public Sub LoggingInAndRemovingAKeeperStopAtTheHiddenStrings()
        ' The only stored keeper is the test keeper, and the menu is hidden first so the test can
        ' check that neither button brings it back.
        My.Settings.userNames = Keeper.Name
        Dim start = AppHost.MainApp.GetUserListForm()
        Menu.Hide()
        start.Show()
        start.UserListBox.SelectedIndex = 0
        start.ExitButton.PerformClick()
        ' Both buttons are expected to end at a message containing a fixed number string; the menu
        ' stays hidden and the stored names are untouched.
        Assert.Contains("1172278060", Box.LastText)
        Assert.False(Menu.Visible)
        start.ConfirmButton.PerformClick()
        Assert.Contains("1172284660", Box.LastText)
        Assert.Equal(Keeper.Name, My.Settings.userNames)
    End Sub

    <Fact>
    Public Sub EachMenuItemOpensItsScreenAndClosingItShowsTheMenuAgain()
        ' Two pairs of items share a form type, so for those pairs IsType shows only the type, not
        ' which of the two items opened it.
        Dim screens As New Dictionary(Of ToolStripMenuItem, Type) From {
            {Menu.EmployeesMenuItem, GetType(DataGridEditorForm)}, {Menu.SupplierMenuItem, GetType(SecondaryGridEditorForm)},
            {Menu.WarehouseMenuItem, GetType(OrderGridForm)}, {Menu.ProductMenuItem, GetType(RecordGridForm)},
            {Menu.StockPreviewMenuItem, GetType(MainForm)}, {Menu.ConvertInboundMenuItem, GetType(DataEntryForm)},
            {Menu.MonthlyPurchaseMenuItem, GetType(SheetEditorForm)}, {Menu.PurchaseDetailsMenuItem, GetType(RecordEditForm)},
            {Menu.PurchaseReturnMenuItem, GetType(GridEditorForm)}, {Menu.PurchaseHistoryMenuItem, GetType(GridEditorForm)},
            {Menu.InboundExceptionMenuItem, GetType(ArchiveGridForm)}, {Menu.OutboundExceptionMenuItem, GetType(ArchiveGridForm)},
            {Menu.MonthlyStatsMenuItem, GetType(BatchUpdateForm)}, {Menu.SalesDetailsMenuItem, GetType(RecordGridForm2)},
            {Menu.OutboundDetailsMenuItem, GetType(SheetViewerForm)}}
        For Each pair In screens
            pair.Key.PerformClick()
            ' Single fails if the item opened no visible screen or more than one.
            Dim screen = Application.OpenForms.Cast(Of Form).Single(Function(f) f.Visible AndAlso f IsNot Menu)
            Assert.IsType(pair.Value, screen)
            Assert.False(Menu.Visible)
            screen.Close()
            ' The type name is the failure message, so it shows which screen did not bring the
            ' menu back.
            Assert.True(Menu.Visible, pair.Value.Name)
        Next
    End Sub

    <Fact>
    Public Sub LoggingOutClosesTheScreensAndShowsTheKeeperList()
        ' Logging out is expected to dispose the open screen, hide the menu and show the keeper
        ' list.
        Dim screen = Open(Of RecordGridForm2)(Menu.SalesDetailsMenuItem)
        Menu.LogoutMenuItem.PerformClick()
        Assert.True(screen.IsDisposed)
        Assert.False(Menu.Visible)
        Assert.True(AppHost.MainApp.GetUserListForm().Visible)
    End Sub

    <Fact>
    Public Sub HelpDoesNothingWithoutTheManual()
        ' With the manual deleted from the program folder, the help event must open no message box
        ' at all.
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "product-stock.chm"))
        UserInput.Raise(Menu, "OnHelpButtonClicked", New CancelEventArgs())
        Assert.Empty(Box.Texts)
    End Sub

    <Fact>
    Public Sub TheRollOverKeepsEachArchiveRowDatedTheNewYear()
        ' The same path Keeper.Make uses when it builds the archive database.
        Dim archive = "data source=" & Keeper.Name & "/" & Keeper.Name & ".archive.db3"
        ' Both rows are dated December, which is the only case in which the rollover proceeds.
        Keeper.Execute(archive, "INSERT INTO archive (label_outbound, label_name, label_stock, label_introduction) VALUES ('2025-12-15', 'A', 3, 'x'), ('2025-12-20', 'B', 4, 'y')")
        ' Earlier archive files for this keeper are removed from the startup folder, so the
        ' rollover's own file is the only one counted below.
        For Each old In Directory.GetFiles(Application.StartupPath, Keeper.Name & "*.archive.db3") : File.Delete(old) : Next
        Menu.RolloverMenuItem.PerformClick()
        Dim rows = Keeper.Query(archive, "SELECT label_name, label_stock, label_introduction FROM archive ORDER BY label_name")
        Assert.Equal({"A", "B"}, rows.AsEnumerable().Select(Function(r) r.Field(Of String)(0)))
        Assert.Equal(3.0, rows.Rows(0)(1))
        ' Names and stock survive, but each row's label_introduction is replaced by the same
        ' start-of-year timestamp.
        Assert.All(rows.AsEnumerable(), Sub(r) Assert.Equal("2026-01-01 00:00:01.000", r(2)))
        Assert.Single(Directory.GetFiles(Application.StartupPath, Keeper.Name & "*.archive.db3"))
        Assert.StartsWith("归档完成", Box.LastText)
    End Sub

    <Fact>
    Public Sub ARollOverThatCannotWriteTheRowsReportsNoSuccess()
        Dim archive = "data source=" & Keeper.Name & "/" & Keeper.Name & ".archive.db3"
        ' The archive table is rebuilt with a NOT NULL label_keeper column, and the test expects
        ' the rollover's write into it to fail.
        Keeper.Execute(archive, "DROP TABLE archive; CREATE TABLE archive (id INTEGER PRIMARY KEY, label_inbound TEXT, label_outbound TEXT, label_expire TEXT, label_name TEXT, label_price REAL, label_stock REAL, label_introduction TEXT, label_keeper TEXT NOT NULL); INSERT INTO archive (label_outbound, label_name, label_keeper) VALUES ('2025-12-15', 'A', '甲');")
        Menu.RolloverMenuItem.PerformClick()
        Assert.StartsWith("数据库操作失败", Box.LastText)
        ' A failed write must not also be reported as a finished rollover.
        Assert.DoesNotContain(Box.Texts, Function(text) text.StartsWith("归档完成"))
    End Sub

    <Fact>
    Public Sub TheRollOverOutsideDecemberChangesNothing()
        Dim archive = "data source=" & Keeper.Name & "/" & Keeper.Name & ".archive.db3"
        ' The only row is dated November, so the rollover refuses with the message, and
        ' label_introduction stays x.
        Keeper.Execute(archive, "INSERT INTO archive (label_outbound, label_name, label_introduction) VALUES ('2025-11-15', 'A', 'x')")
        Menu.RolloverMenuItem.PerformClick()
        Assert.Equal("请确认是否跨越了新年度再进行归档", Box.LastText)
        Assert.Equal("x", Keeper.Query(archive, "SELECT label_introduction FROM archive").Rows(0)(0))
    End Sub
End Class
