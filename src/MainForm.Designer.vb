<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadTableFromDatabase()
        AddHandler Me.Load, Sub() RecordGrid.LoadRecords()
        AddHandler RecordsGridView.CellEndEdit, Sub(sender, e) RecordGrid.FillRowCells(RecordsGridView, RecordsGridView.Rows(e.RowIndex), RecordGrid.Items)
        AddHandler RecordsGridView.KeyDown, AddressOf PasteClipboardIntoGrid
        AddHandler RecordsGridView.MouseDown, AddressOf RemoveEmptyGridRows
        AddHandler SaveButton.Click, AddressOf SaveRecords
        AddHandler AddRowsButton.Click, AddressOf AddBlankRows
        AddHandler ExportButton.Click, Sub() ExportToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.EntryDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.TitleTextBox = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.EditPanel = New System.Windows.Forms.Panel()
        Me.AddRowsButton = New System.Windows.Forms.Button()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.RecordsGridView = New System.Windows.Forms.DataGridView()
        CType(Me.RecordsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.EntryDatePicker)
        Me.ToolPanel.Controls.Add(Me.TitleTextBox)
        Me.ToolPanel.Controls.Add(Me.EditPanel)
        Me.ToolPanel.Controls.Add(Me.AddRowsButton)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'EntryDatePicker
        '
        Me.EntryDatePicker.Name = "EntryDatePicker"
        '
        'TitleTextBox
        '
        Me.TitleTextBox.Name = "TitleTextBox"
        '
        'SaveButton
        '
        Me.SaveButton.AutoSize = True
        Me.SaveButton.Text = "保存"
        Me.SaveButton.Name = "SaveButton"
        '
        'EditPanel
        '
        Me.EditPanel.AutoSize = True
        Me.EditPanel.Controls.Add(Me.SaveButton)
        Me.EditPanel.Name = "EditPanel"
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
        'RecordsGridView
        '
        Me.RecordsGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGridView.Name = "RecordsGridView"
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.RecordsGridView)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "MainForm"
        Me.Text = "产品&库存量预览"
        CType(Me.RecordsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents EntryDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents EditPanel As System.Windows.Forms.Panel
    Friend WithEvents AddRowsButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents RecordsGridView As System.Windows.Forms.DataGridView
    Private RecordsAdapter As System.Data.SQLite.SQLiteDataAdapter
End Class
