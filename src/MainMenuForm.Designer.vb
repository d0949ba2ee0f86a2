<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenuForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenuForm))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchiveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyStatsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogoutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.TitleContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RolloverMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.MainMenu.SuspendLayout()
        Me.TitleContextMenu.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.LayoutPanel.SetColumnSpan(Me.MainMenu, 2)
        Me.MainMenu.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ViewMenuItem, Me.SettingsMenuItem, Me.MonthlyStatsMenuItem, Me.ProfileMenuItem, Me.AccountMenuItem, Me.LogoutMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.Size = New System.Drawing.Size(774, 29)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.FileMenuItem.Text = "人员管理"
        '
        'EmployeesMenuItem
        '
        Me.EmployeesMenuItem.Name = "EmployeesMenuItem"
        Me.EmployeesMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.EmployeesMenuItem.Text = "员工及忠诚客户管理"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchiveMenuItem, Me.ExportMenuItem, Me.ImportMenuItem})
        Me.ViewMenuItem.Name = "ViewMenuItem"
        Me.ViewMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.ViewMenuItem.Text = "往来信息"
        '
        'ArchiveMenuItem
        '
        Me.ArchiveMenuItem.Name = "ArchiveMenuItem"
        Me.ArchiveMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ArchiveMenuItem.Text = "供应商基本资料"
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ExportMenuItem.Text = "仓库基本资料"
        '
        'ImportMenuItem
        '
        Me.ImportMenuItem.Name = "ImportMenuItem"
        Me.ImportMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ImportMenuItem.Text = "产品基本资料"
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupMenuItem, Me.RestoreMenuItem, Me.ToolsMenuItem})
        Me.SettingsMenuItem.Name = "SettingsMenuItem"
        Me.SettingsMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.SettingsMenuItem.Text = "产品信息"
        '
        'BackupMenuItem
        '
        Me.BackupMenuItem.Name = "BackupMenuItem"
        Me.BackupMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.BackupMenuItem.Text = "产品&库存量预览"
        '
        'RestoreMenuItem
        '
        Me.RestoreMenuItem.Name = "RestoreMenuItem"
        Me.RestoreMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.RestoreMenuItem.Text = "转换入库"
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintMenuItem, Me.ReportMenuItem, Me.SearchMenuItem, Me.StatsMenuItem, Me.DetailsMenuItem, Me.OptionsMenuItem})
        Me.ToolsMenuItem.Name = "ToolsMenuItem"
        Me.ToolsMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ToolsMenuItem.Text = "采购入库管理"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.PrintMenuItem.Text = "本月采购入库"
        '
        'ReportMenuItem
        '
        Me.ReportMenuItem.Name = "ReportMenuItem"
        Me.ReportMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.ReportMenuItem.Text = "采购入库明细"
        '
        'SearchMenuItem
        '
        Me.SearchMenuItem.Name = "SearchMenuItem"
        Me.SearchMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.SearchMenuItem.Text = "采购售后及退货记录"
        '
        'StatsMenuItem
        '
        Me.StatsMenuItem.Name = "StatsMenuItem"
        Me.StatsMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.StatsMenuItem.Text = "采购及退货明细"
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Name = "DetailsMenuItem"
        Me.DetailsMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.DetailsMenuItem.Text = "入库异常申请"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.OptionsMenuItem.Text = "出库异常记录"
        '
        'MonthlyStatsMenuItem
        '
        Me.MonthlyStatsMenuItem.Name = "MonthlyStatsMenuItem"
        Me.MonthlyStatsMenuItem.Size = New System.Drawing.Size(134, 25)
        Me.MonthlyStatsMenuItem.Text = "本月统计"
        '
        'ProfileMenuItem
        '
        Me.ProfileMenuItem.Name = "ProfileMenuItem"
        Me.ProfileMenuItem.Size = New System.Drawing.Size(169, 25)
        Me.ProfileMenuItem.Text = "销售及退货明细"
        '
        'AccountMenuItem
        '
        Me.AccountMenuItem.Name = "AccountMenuItem"
        Me.AccountMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.AccountMenuItem.Text = "出库明细"
        '
        'LogoutMenuItem
        '
        Me.LogoutMenuItem.Name = "LogoutMenuItem"
        Me.LogoutMenuItem.Size = New System.Drawing.Size(118, 25)
        Me.LogoutMenuItem.Text = "员工历史业绩"
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TitleLabel.AutoSize = True
        Me.LayoutPanel.SetColumnSpan(Me.TitleLabel, 2)
        Me.TitleLabel.ContextMenuStrip = Me.TitleContextMenu
        Me.TitleLabel.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(157, 132)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(459, 35)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "CALMETIX Stock Version 0.0"
        '
        'TitleContextMenu
        '
        Me.TitleContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RolloverMenuItem})
        Me.TitleContextMenu.Name = "TitleContextMenu"
        Me.TitleContextMenu.Size = New System.Drawing.Size(137, 26)
        '
        'RolloverMenuItem
        '
        Me.RolloverMenuItem.Name = "RolloverMenuItem"
        Me.RolloverMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.RolloverMenuItem.Text = "联系信息"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.SubtitleLabel.AutoSize = True
        Me.LayoutPanel.SetColumnSpan(Me.SubtitleLabel, 2)
        Me.SubtitleLabel.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(157, 253)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(459, 35)
        Me.SubtitleLabel.TabIndex = 2
        Me.SubtitleLabel.Text = "by BRIMEVAN"
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.Controls.Add(Me.TitleLabel, 0, 1)
        Me.LayoutPanel.Controls.Add(Me.MainMenu, 0, 0)
        Me.LayoutPanel.Controls.Add(Me.SubtitleLabel, 0, 2)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.RowCount = 3
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(774, 461)
        Me.LayoutPanel.TabIndex = 3
        '
        'MainMenuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 461)
        Me.Controls.Add(Me.LayoutPanel)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(790, 500)
        Me.Name = "MainMenuForm"
        Me.Text = "CALMETIX Stock Manager"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.TitleContextMenu.ResumeLayout(False)
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyStatsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RolloverMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
