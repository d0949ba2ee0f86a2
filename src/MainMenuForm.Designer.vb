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
        Me.StaffMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartnersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WarehouseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductInfoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConvertInboundMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyPurchaseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseHistoryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InboundExceptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutboundExceptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyStatsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutboundDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StaffMenuItem, Me.PartnersMenuItem, Me.ProductInfoMenuItem, Me.MonthlyStatsMenuItem, Me.SalesDetailsMenuItem, Me.OutboundDetailsMenuItem, Me.LogoutMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.Size = New System.Drawing.Size(774, 29)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'StaffMenuItem
        '
        Me.StaffMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmployeesMenuItem})
        Me.StaffMenuItem.Name = "StaffMenuItem"
        Me.StaffMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.StaffMenuItem.Text = "人员管理"
        '
        'EmployeesMenuItem
        '
        Me.EmployeesMenuItem.Name = "EmployeesMenuItem"
        Me.EmployeesMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.EmployeesMenuItem.Text = "员工及忠诚客户管理"
        '
        'PartnersMenuItem
        '
        Me.PartnersMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupplierMenuItem, Me.WarehouseMenuItem, Me.ProductMenuItem})
        Me.PartnersMenuItem.Name = "PartnersMenuItem"
        Me.PartnersMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.PartnersMenuItem.Text = "往来信息"
        '
        'SupplierMenuItem
        '
        Me.SupplierMenuItem.Name = "SupplierMenuItem"
        Me.SupplierMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.SupplierMenuItem.Text = "供应商基本资料"
        '
        'WarehouseMenuItem
        '
        Me.WarehouseMenuItem.Name = "WarehouseMenuItem"
        Me.WarehouseMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.WarehouseMenuItem.Text = "仓库基本资料"
        '
        'ProductMenuItem
        '
        Me.ProductMenuItem.Name = "ProductMenuItem"
        Me.ProductMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ProductMenuItem.Text = "产品基本资料"
        '
        'ProductInfoMenuItem
        '
        Me.ProductInfoMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockPreviewMenuItem, Me.ConvertInboundMenuItem, Me.PurchaseMenuItem})
        Me.ProductInfoMenuItem.Name = "ProductInfoMenuItem"
        Me.ProductInfoMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.ProductInfoMenuItem.Text = "产品信息"
        '
        'StockPreviewMenuItem
        '
        Me.StockPreviewMenuItem.Name = "StockPreviewMenuItem"
        Me.StockPreviewMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.StockPreviewMenuItem.Text = "产品&库存量预览"
        '
        'ConvertInboundMenuItem
        '
        Me.ConvertInboundMenuItem.Name = "ConvertInboundMenuItem"
        Me.ConvertInboundMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.ConvertInboundMenuItem.Text = "转换入库"
        '
        'PurchaseMenuItem
        '
        Me.PurchaseMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonthlyPurchaseMenuItem, Me.PurchaseDetailsMenuItem, Me.PurchaseReturnMenuItem, Me.PurchaseHistoryMenuItem, Me.InboundExceptionMenuItem, Me.OutboundExceptionMenuItem})
        Me.PurchaseMenuItem.Name = "PurchaseMenuItem"
        Me.PurchaseMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.PurchaseMenuItem.Text = "采购入库管理"
        '
        'MonthlyPurchaseMenuItem
        '
        Me.MonthlyPurchaseMenuItem.Name = "MonthlyPurchaseMenuItem"
        Me.MonthlyPurchaseMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.MonthlyPurchaseMenuItem.Text = "本月采购入库"
        '
        'PurchaseDetailsMenuItem
        '
        Me.PurchaseDetailsMenuItem.Name = "PurchaseDetailsMenuItem"
        Me.PurchaseDetailsMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.PurchaseDetailsMenuItem.Text = "采购入库明细"
        '
        'PurchaseReturnMenuItem
        '
        Me.PurchaseReturnMenuItem.Name = "PurchaseReturnMenuItem"
        Me.PurchaseReturnMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.PurchaseReturnMenuItem.Text = "采购售后及退货记录"
        '
        'PurchaseHistoryMenuItem
        '
        Me.PurchaseHistoryMenuItem.Name = "PurchaseHistoryMenuItem"
        Me.PurchaseHistoryMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.PurchaseHistoryMenuItem.Text = "采购及退货明细"
        '
        'InboundExceptionMenuItem
        '
        Me.InboundExceptionMenuItem.Name = "InboundExceptionMenuItem"
        Me.InboundExceptionMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.InboundExceptionMenuItem.Text = "入库异常申请"
        '
        'OutboundExceptionMenuItem
        '
        Me.OutboundExceptionMenuItem.Name = "OutboundExceptionMenuItem"
        Me.OutboundExceptionMenuItem.Size = New System.Drawing.Size(304, 26)
        Me.OutboundExceptionMenuItem.Text = "出库异常记录"
        '
        'MonthlyStatsMenuItem
        '
        Me.MonthlyStatsMenuItem.Name = "MonthlyStatsMenuItem"
        Me.MonthlyStatsMenuItem.Size = New System.Drawing.Size(134, 25)
        Me.MonthlyStatsMenuItem.Text = "本月统计"
        '
        'SalesDetailsMenuItem
        '
        Me.SalesDetailsMenuItem.Name = "SalesDetailsMenuItem"
        Me.SalesDetailsMenuItem.Size = New System.Drawing.Size(169, 25)
        Me.SalesDetailsMenuItem.Text = "销售及退货明细"
        '
        'OutboundDetailsMenuItem
        '
        Me.OutboundDetailsMenuItem.Name = "OutboundDetailsMenuItem"
        Me.OutboundDetailsMenuItem.Size = New System.Drawing.Size(86, 25)
        Me.OutboundDetailsMenuItem.Text = "出库明细"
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
    Friend WithEvents StaffMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartnersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyStatsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutboundDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupplierMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WarehouseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConvertInboundMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyPurchaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReturnMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InboundExceptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutboundExceptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RolloverMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
