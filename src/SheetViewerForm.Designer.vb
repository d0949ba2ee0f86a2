Partial Class SheetViewerForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadData()
        AddHandler DataGridView1.KeyDown, AddressOf PasteClipboardRows
        AddHandler DataGridView1.MouseDown, AddressOf 产品出库窗口Form加载ToolStrip_DataGridView1排序
        AddHandler SaveButton.Click, AddressOf 产品出库窗口保存
        AddHandler AddRowsButton.Click, AddressOf 产品出库窗口_增加一行
        AddHandler ExportButton.Click, Sub() ExportToExcelAlternate()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.日期 = New System.Windows.Forms.DateTimePicker()
        Me.KC_日期 = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.冻结 = New System.Windows.Forms.Panel()
        Me.AddRowsButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.日期)
        Me.ToolPanel.Controls.Add(Me.KC_日期)
        Me.ToolPanel.Controls.Add(Me.冻结)
        Me.ToolPanel.Controls.Add(Me.AddRowsButton)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        '日期
        '
        Me.日期.Name = "日期"
        '
        'KC_日期
        '
        Me.KC_日期.Name = "KC_日期"
        '
        'SaveButton
        '
        Me.SaveButton.AutoSize = True
        Me.SaveButton.Text = "保存"
        Me.SaveButton.Name = "SaveButton"
        '
        '冻结
        '
        Me.冻结.AutoSize = True
        Me.冻结.Controls.Add(Me.SaveButton)
        Me.冻结.Name = "冻结"
        '
        'AddRowsButton
        '
        Me.AddRowsButton.AutoSize = True
        Me.AddRowsButton.Text = "增加空行"
        Me.AddRowsButton.Name = "AddRowsButton"
        '
        'ExportButton
        '
        Me.ExportButton.AutoSize = True
        Me.ExportButton.Text = "导出Excel"
        Me.ExportButton.Name = "ExportButton"
        '
        'DataGridView1
        '
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Name = "DataGridView1"
        '
        'SheetViewerForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "SheetViewerForm"
        Me.Text = "产品出库"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents 日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents KC_日期 As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents 冻结 As System.Windows.Forms.Panel
    Friend WithEvents AddRowsButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
