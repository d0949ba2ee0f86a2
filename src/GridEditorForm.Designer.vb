<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEditorForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadGridFromDatabase()
        AddHandler RecordsGridView.KeyDown, AddressOf PasteClipboardIntoGrid
        AddHandler RecordsGridView.MouseDown, AddressOf RemoveExtraEmptyRows
        AddHandler SaveButton.Click, AddressOf SaveRecords
        AddHandler AddRowsButton.Click, AddressOf LoadGridWithBlankRows
        AddHandler ExportButton.Click, Sub() ExportGridToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.PurchaseDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.ExportNameTextBox = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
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
        Me.ToolPanel.Controls.Add(Me.PurchaseDatePicker)
        Me.ToolPanel.Controls.Add(Me.ExportNameTextBox)
        Me.ToolPanel.Controls.Add(Me.SaveButton)
        Me.ToolPanel.Controls.Add(Me.AddRowsButton)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'PurchaseDatePicker
        '
        Me.PurchaseDatePicker.Name = "PurchaseDatePicker"
        '
        'ExportNameTextBox
        '
        Me.ExportNameTextBox.Name = "ExportNameTextBox"
        '
        'SaveButton
        '
        Me.SaveButton.AutoSize = True
        Me.SaveButton.Text = "保存"
        Me.SaveButton.Name = "SaveButton"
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
        'GridEditorForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.RecordsGridView)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "GridEditorForm"
        Me.Text = "采购及退货记录"
        CType(Me.RecordsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PurchaseDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ExportNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents AddRowsButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents RecordsGridView As System.Windows.Forms.DataGridView
End Class
