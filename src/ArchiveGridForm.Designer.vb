<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchiveGridForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, Sub() LoadArchiveData()
        AddHandler G_Other.KeyDown, AddressOf PasteClipboardIntoArchive
        AddHandler G_Other.MouseDown, AddressOf G_Other_MouseDown
        AddHandler Cmd_Save.Click, AddressOf Cmd_Save_Click
        AddHandler Cmd_GAddOne.Click, AddressOf Cmd_GAddOne_Click
        AddHandler Cmd_Export.Click, Sub() ExportArchiveToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Cmb_SearchName = New System.Windows.Forms.ComboBox()
        Me.Cmd_Save = New System.Windows.Forms.Button()
        Me.Cmd_GAddOne = New System.Windows.Forms.Button()
        Me.Cmd_Export = New System.Windows.Forms.Button()
        Me.G_Other = New System.Windows.Forms.DataGridView()
        CType(Me.G_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.DateTimePicker1)
        Me.ToolPanel.Controls.Add(Me.Cmb_SearchName)
        Me.ToolPanel.Controls.Add(Me.Cmd_Save)
        Me.ToolPanel.Controls.Add(Me.Cmd_GAddOne)
        Me.ToolPanel.Controls.Add(Me.Cmd_Export)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Name = "DateTimePicker1"
        '
        'Cmb_SearchName
        '
        Me.Cmb_SearchName.Name = "Cmb_SearchName"
        '
        'Cmd_Save
        '
        Me.Cmd_Save.AutoSize = True
        Me.Cmd_Save.Text = "保存"
        Me.Cmd_Save.Name = "Cmd_Save"
        '
        'Cmd_GAddOne
        '
        Me.Cmd_GAddOne.AutoSize = True
        Me.Cmd_GAddOne.Text = "增加空行"
        Me.Cmd_GAddOne.Name = "Cmd_GAddOne"
        '
        'Cmd_Export
        '
        Me.Cmd_Export.AutoSize = True
        Me.Cmd_Export.Text = "导出Excel"
        Me.Cmd_Export.Name = "Cmd_Export"
        '
        'G_Other
        '
        Me.G_Other.Dock = System.Windows.Forms.DockStyle.Fill
        Me.G_Other.Name = "G_Other"
        '
        'ArchiveGridForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.G_Other)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "ArchiveGridForm"
        Me.Text = "入库出库异常记录"
        CType(Me.G_Other, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Cmb_SearchName As System.Windows.Forms.ComboBox
    Friend WithEvents Cmd_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_GAddOne As System.Windows.Forms.Button
    Friend WithEvents Cmd_Export As System.Windows.Forms.Button
    Friend WithEvents G_Other As System.Windows.Forms.DataGridView
    Private DaGuide As System.Data.SQLite.SQLiteDataAdapter
End Class
