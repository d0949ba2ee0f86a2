<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecondaryGridEditorForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf SecondaryGridEditorForm_Load
        AddHandler dgv.KeyDown, AddressOf PasteClipboardToGrid
        AddHandler dgv.MouseDown, AddressOf CollapseBlankRows
        AddHandler btnSave.Click, AddressOf btnSave_Click
        AddHandler btnLoad.Click, Sub() LoadTableFromDatabase()
        AddHandler btnExport.Click, Sub() ExportToExcel()
        AddHandler Me.FormClosed, Sub() AppHost.MainApp.GetMainForm().Show()
    End Sub

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.dtp1 = New System.Windows.Forms.DateTimePicker()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnmerge = New System.Windows.Forms.Label()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.AutoSize = True
        Me.ToolPanel.Controls.Add(Me.dtp1)
        Me.ToolPanel.Controls.Add(Me.txtOut)
        Me.ToolPanel.Controls.Add(Me.btnmerge)
        Me.ToolPanel.Controls.Add(Me.btnLoad)
        Me.ToolPanel.Controls.Add(Me.btnExport)
        Me.ToolPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolPanel.Name = "ToolPanel"
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "保存"
        '
        'btnmerge
        '
        Me.btnmerge.Controls.Add(Me.btnSave)
        Me.btnmerge.Name = "btnmerge"
        Me.btnmerge.Size = New System.Drawing.Size(80, 30)
        '
        'btnLoad
        '
        Me.btnLoad.AutoSize = True
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Text = "加载"
        '
        'btnExport
        '
        Me.btnExport.AutoSize = True
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Text = "导出Excel"
        '
        'dgv
        '
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Name = "dgv"
        '
        'SecondaryGridEditorForm
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.ToolPanel)
        Me.Name = "SecondaryGridEditorForm"
        Me.Text = "供应商基本资料"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolPanel.ResumeLayout(False)
        Me.ToolPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents ToolPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Private da As System.Data.SQLite.SQLiteDataAdapter

    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents dtp1 As DateTimePicker
    Friend WithEvents btnmerge As Label
End Class
