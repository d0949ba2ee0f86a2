Partial Class RecordEditForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadTableWithDatabase()
        AddHandler dataGrid.KeyDown, AddressOf PasteClipboardCells
        AddHandler dataGrid.MouseDown, AddressOf FilterCompleteRows
        AddHandler SaveButton.Click, AddressOf ValidateAndSave
        AddHandler AddRowsButton.Click, AddressOf AppendBlankRows
        AddHandler ExportButton.Click, Sub() ExportToExcelWithDate()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.datePicker = New System.Windows.Forms.DateTimePicker()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.hintLabel = New System.Windows.Forms.Label()
        Me.AddRowsButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.dataGrid = New System.Windows.Forms.DataGridView()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.titleLabel)
        Me.ToolPanel.Controls.Add(Me.datePicker)
        Me.ToolPanel.Controls.Add(Me.hintLabel)
        Me.ToolPanel.Controls.Add(Me.AddRowsButton)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'titleLabel
        '
        Me.titleLabel.AutoSize = True
        Me.titleLabel.Text = "采购入库明细"
        Me.titleLabel.Name = "titleLabel"
        '
        'datePicker
        '
        Me.datePicker.Name = "datePicker"
        '
        'SaveButton
        '
        Me.SaveButton.AutoSize = True
        Me.SaveButton.Text = "保存"
        Me.SaveButton.Name = "SaveButton"
        '
        'hintLabel
        '
        Me.hintLabel.Size = New System.Drawing.Size(80, 30)
        Me.hintLabel.Controls.Add(Me.SaveButton)
        Me.hintLabel.Name = "hintLabel"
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
        'dataGrid
        '
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.Name = "dataGrid"
        '
        'RecordEditForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "RecordEditForm"
        Me.Text = "采购入库明细"
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents titleLabel As System.Windows.Forms.Label
    Friend WithEvents datePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents hintLabel As System.Windows.Forms.Label
    Friend WithEvents AddRowsButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents dataGrid As System.Windows.Forms.DataGridView
    Private _dataAdapter As System.Data.SQLite.SQLiteDataAdapter

    Friend Function GetDataGrid() As System.Windows.Forms.DataGridView
        Return dataGrid
    End Function

    Friend Function GetTitleLabel() As System.Windows.Forms.Label
        Return titleLabel
    End Function

    Friend Function GetDatePicker() As System.Windows.Forms.DateTimePicker
        Return datePicker
    End Function

    Friend Function GetHintLabel() As System.Windows.Forms.Label
        Return hintLabel
    End Function
End Class
