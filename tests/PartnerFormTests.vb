Imports OfficeOpenXml

''' <summary>
''' 员工及忠诚客户管理 (DataGridEditorForm, table 客户) and 供应商基本资料 (SecondaryGridEditorForm,
''' table 供货商) on the keeper's N.ydc/N基础资料.sdf.
''' </summary>
Public Class PartnerFormTests
    Inherits ScreenTest

    ''' <summary>
    ''' The basics database sits in the keeper's .ydc folder under the database path and is named
    ''' after the keeper. Both partner tables are read back from it.
    ''' </summary>
    Private ReadOnly BasicsFile As String = DBUtil.GetDBPath() & Keeper.Name & ".ydc/" & Keeper.Name & "基础资料.sdf"

    ''' <summary>
    ''' Opens the screen of the table ("客户" or "供货商") from its menu item.
    ''' </summary>
    Private Function OpenScreen(table As String) As Form
        ' Any table name other than "客户" opens the supplier screen.
        If table = "客户" Then Return Open(Of DataGridEditorForm)(Menu.EmployeesMenuItem)
        Return Open(Of SecondaryGridEditorForm)(Menu.SupplierMenuItem)
    End Function

    Private Shared Function Grid(screen As Form) As DataGridView
        ' The grid is looked up by its control name "dgv" among the form's direct controls.
        Return CType(screen.Controls("dgv"), DataGridView)
    End Function

    Private Shared Sub Click(screen As Form, button As String)
        CType(screen.Controls.Find(button, True).Single(), Button).PerformClick()
    End Sub

    <Theory, InlineData("客户"), InlineData("供货商")>
    Public Sub OpeningGivesAThousandBlankRowsAndLoadGivesTheEmptyTable(table As String)
        Dim screen = OpenScreen(table)
        ' A freshly opened screen holds 1000 blank rows with a column named after its table. Load
        ' then replaces them with the stored rows, which are none here.
        Assert.Equal(1000, Rows(Grid(screen)).Rows.Count)
        Assert.Contains(table, Rows(Grid(screen)).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Click(screen, "btnLoad")
        Assert.Empty(Rows(Grid(screen)).Rows)
    End Sub

    <Theory, InlineData("客户"), InlineData("供货商")>
    Public Sub CtrlVPastesDownTheCurrentColumn(table As String)
        Dim screen = OpenScreen(table)
        ' Pasting from row 0 fills rows 0 and 1 and leaves row 2 as DBNull.
        Paste(Grid(screen), 0, table, "甲", "乙")
        Assert.Equal({"甲", "乙", DBNull.Value}, Column(Grid(screen), table).Take(3))
    End Sub

    <Theory, InlineData("客户"), InlineData("供货商")>
    Public Sub MouseDownDropsTheBlankRows(table As String)
        Dim screen = OpenScreen(table)
        Rows(Grid(screen)).Rows(0)(table) = "甲"
        ' With one filled row among 1000, the mouse-down drops all 999 blank rows.
        MouseDown(Grid(screen))
        Assert.Equal({"甲"}, Column(Grid(screen), table))
    End Sub

    <Theory, InlineData("客户"), InlineData("供货商")>
    Public Sub SavingWritesTheRowsWithTimeAndOperator(table As String)
        Dim screen = OpenScreen(table)
        ' 编号 is left DBNull in both rows. The second row gives only a name and an address, so its
        ' 操作员 and 新增时间 are supplied by the save.
        Rows(Grid(screen)).Rows(0).ItemArray = {DBNull.Value, "乙", "上海", New Date(2026, 1, 2), "李四"}
        Rows(Grid(screen)).Rows(1).ItemArray = {DBNull.Value, "甲", "北京"}
        MouseDown(Grid(screen))
        Click(screen, "btnSave")
        Assert.Equal("数据保存成功", Box.LastText)
        Dim saved = Keeper.Query(BasicsFile, "SELECT 地址, 操作员, 新增时间 FROM " & table & " ORDER BY 编号")
        ' Rows are read back ordered by 编号, so index 1 is the second grid row, "甲". It is saved
        ' with the keeper's operator name and today's date.
        Assert.Equal({"北京", "张三"}, {saved.Rows(1)(0), saved.Rows(1)(1)})
        Assert.Equal(Today, saved.Rows(1)(2))
        ' After a save the btnmerge button stays hidden.
        Assert.False(screen.Controls.Find("btnmerge", True).Single().Visible)
    End Sub

    <Theory, InlineData("客户", "客户地址不能为空"), InlineData("供货商", "供货商地址不能为空")>
    Public Sub APartnerWithoutAnAddressOrBeforeTheLedgersLatestDateIsRefused(table As String, message As String)
        Dim screen = OpenScreen(table)
        Rows(Grid(screen)).Rows(0)(table) = "甲"
        ' A row with a partner name but no address is refused with the table-specific message.
        MouseDown(Grid(screen))
        Click(screen, "btnSave")
        Assert.Equal(message, Box.LastText)
        Rows(Grid(screen)).Rows(0)("地址") = "北京"
        ' With an address present, a 最后日期 earlier than the ledger's latest 最后日期 still refuses the
        ' save. Nothing reaches the table.
        Rows(Grid(screen)).Rows(0)("最后日期") = New Date(2026, 1, 1)
        Keeper.Execute(Keeper.LedgerFile, "INSERT INTO 每日库存 (最后日期) VALUES (@p0)", New Date(2026, 3, 1))
        Click(screen, "btnSave")
        Assert.Equal("所添加信息有误，请检查重复信息", Box.LastText)
        Assert.Empty(Keeper.Query(BasicsFile, "SELECT * FROM " & table).Rows)
    End Sub

    <Theory, InlineData("客户"), InlineData("供货商")>
    Public Sub ExportingWritesTheGridIntoTheExportFolder(table As String)
        Dim screen = OpenScreen(table)
        Dim folder = Keeper.Folder & "导出/"
        Click(screen, "btnExport")
        ' Before the 导出 folder exists, export only reports the folder path it expected.
        Assert.Equal("路径有误，所需导出地址不存在: " & folder, Box.LastText)
        Directory.CreateDirectory(folder)
        Rows(Grid(screen)).Rows(0)(table) = "甲"
        MouseDown(Grid(screen))
        Click(screen, "btnExport")
        ' The workbook is named by today's date as yyyy-MM-dd and has a sheet 报表. Cell (2, 2) is
        ' the first data row under the header, in the column where the partner name lands.
        Using workbook As New ExcelPackage(New FileInfo(folder & Today.ToString("yyyy-MM-dd") & ".xlsx"))
            Assert.Equal("甲", workbook.Workbook.Worksheets("报表").Cells(2, 2).Text)
        End Using
    End Sub
End Class
