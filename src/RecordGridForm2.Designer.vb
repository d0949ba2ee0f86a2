<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadDataFromDatabase()
        AddHandler ViewData.KeyDown, AddressOf PasteClipboardIntoGrid
        AddHandler ViewData.MouseDown, AddressOf HandleGridMouse
        AddHandler DatabaseSave.Click, AddressOf DatabaseSave_Click
        AddHandler RowAdd.Click, AddressOf RowAdd_Click
        AddHandler ExportButton.Click, Sub() ExportToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.ValueBuyerName = New System.Windows.Forms.DateTimePicker()
        Me.ImportDataFileName = New System.Windows.Forms.TextBox()
        Me.DatabaseSave = New System.Windows.Forms.Button()
        Me.RowAdd = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.ViewData = New System.Windows.Forms.DataGridView()
        Me.ColProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOperator = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.ViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.ValueBuyerName)
        Me.ToolPanel.Controls.Add(Me.ImportDataFileName)
        Me.ToolPanel.Controls.Add(Me.DatabaseSave)
        Me.ToolPanel.Controls.Add(Me.RowAdd)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'ValueBuyerName
        '
        Me.ValueBuyerName.Name = "ValueBuyerName"
        '
        'ImportDataFileName
        '
        Me.ImportDataFileName.Name = "ImportDataFileName"
        '
        'DatabaseSave
        '
        Me.DatabaseSave.AutoSize = True
        Me.DatabaseSave.Text = "保存"
        Me.DatabaseSave.Name = "DatabaseSave"
        '
        'RowAdd
        '
        Me.RowAdd.AutoSize = True
        Me.RowAdd.Text = "增加空行"
        Me.RowAdd.Name = "RowAdd"
        '
        'ExportButton
        '
        Me.ExportButton.AutoSize = True
        Me.ExportButton.Text = "导出Excel"
        Me.ExportButton.Name = "ExportButton"
        '
        'ViewData
        '
        Me.ViewData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColProduct, Me.ColCount, Me.ColDate, Me.ColOperator, Me.ColAmount})
        Me.ViewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ViewData.Name = "ViewData"
        '
        'ColProduct
        '
        Me.ColProduct.DataPropertyName = "产品"
        Me.ColProduct.HeaderText = "产品"
        Me.ColProduct.Name = "产品"
        '
        'ColCount
        '
        Me.ColCount.DataPropertyName = "数量"
        Me.ColCount.HeaderText = "数量"
        Me.ColCount.Name = "数量"
        '
        'ColDate
        '
        Me.ColDate.DataPropertyName = "日期"
        Me.ColDate.HeaderText = "日期"
        Me.ColDate.Name = "日期"
        '
        'ColOperator
        '
        Me.ColOperator.DataPropertyName = "操作员"
        Me.ColOperator.HeaderText = "操作员"
        Me.ColOperator.Name = "操作员"
        '
        'ColAmount
        '
        Me.ColAmount.DataPropertyName = "金额"
        Me.ColAmount.HeaderText = "金额"
        Me.ColAmount.Name = "金额"
        '
        'RecordGridForm2
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.ViewData)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "RecordGridForm2"
        Me.Text = "销售及退货明细"
        CType(Me.ViewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ValueBuyerName As System.Windows.Forms.DateTimePicker
    Friend WithEvents ImportDataFileName As System.Windows.Forms.TextBox
    Friend WithEvents DatabaseSave As System.Windows.Forms.Button
    Friend WithEvents RowAdd As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents ViewData As System.Windows.Forms.DataGridView
    Friend WithEvents ColProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOperator As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Private myDataApk As System.Data.SQLite.SQLiteDataAdapter
End Class
