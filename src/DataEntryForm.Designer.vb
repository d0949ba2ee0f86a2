<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadTableFromDatabase()
        AddHandler DataGridView1.KeyDown, AddressOf PasteClipboardCells
        AddHandler DataGridView1.MouseDown, AddressOf 清理空行
        AddHandler SaveButton.Click, AddressOf 保存数据
        AddHandler AddRowsButton.Click, AddressOf 补充新行
        AddHandler ExportButton.Click, Sub() ExportToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.Panel()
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
        Me.ToolPanel.Controls.Add(Me.DateTimePicker1)
        Me.ToolPanel.Controls.Add(Me.TextBox27)
        Me.ToolPanel.Controls.Add(Me.ListBox1)
        Me.ToolPanel.Controls.Add(Me.AddRowsButton)
        Me.ToolPanel.Controls.Add(Me.ExportButton)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Name = "DateTimePicker1"
        '
        'TextBox27
        '
        Me.TextBox27.Name = "TextBox27"
        '
        'SaveButton
        '
        Me.SaveButton.AutoSize = True
        Me.SaveButton.Text = "保存"
        Me.SaveButton.Name = "SaveButton"
        '
        'ListBox1
        '
        Me.ListBox1.AutoSize = True
        Me.ListBox1.Controls.Add(Me.SaveButton)
        Me.ListBox1.Name = "ListBox1"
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
        'DataEntryForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "DataEntryForm"
        Me.Text = "转换入库"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.Panel
    Friend WithEvents AddRowsButton As System.Windows.Forms.Button
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Private da0 As System.Data.SQLite.SQLiteDataAdapter
End Class
