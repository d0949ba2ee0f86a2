Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddUserForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private _components As IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(AddUserForm))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.ReturnButton = New System.Windows.Forms.Button()
        Me.InputPanel = New System.Windows.Forms.Panel()
        Me.FirstTextBox = New System.Windows.Forms.TextBox()
        Me.PromptLabel = New System.Windows.Forms.Label()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.MainLayout.SuspendLayout()
        Me.InputPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.TitleLabel, 0, 0)
        Me.MainLayout.Controls.Add(Me.ConfirmButton, 0, 2)
        Me.MainLayout.Controls.Add(Me.ReturnButton, 1, 2)
        Me.MainLayout.Controls.Add(Me.InputPanel, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "TableLayoutPanel1"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 18.98017!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 54.39093!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.62889!))
        Me.MainLayout.Size = New System.Drawing.Size(700, 353)
        Me.MainLayout.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TitleLabel.AutoSize = True
        Me.MainLayout.SetColumnSpan(Me.TitleLabel, 2)
        Me.TitleLabel.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(237, 16)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(225, 35)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "账号已冻结，禁止登录！"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfirmButton.Font = New System.Drawing.Font("微软雅黑", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(70, 286)
        Me.ConfirmButton.Margin = New System.Windows.Forms.Padding(70, 27, 70, 27)
        Me.ConfirmButton.Name = "确定"
        Me.ConfirmButton.Size = New System.Drawing.Size(210, 40)
        Me.ConfirmButton.TabIndex = 1
        Me.ConfirmButton.Text = "确定"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'ReturnButton
        '
        Me.ReturnButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReturnButton.Font = New System.Drawing.Font("微软雅黑", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ReturnButton.Location = New System.Drawing.Point(420, 286)
        Me.ReturnButton.Margin = New System.Windows.Forms.Padding(70, 27, 70, 27)
        Me.ReturnButton.Name = "取消"
        Me.ReturnButton.Size = New System.Drawing.Size(210, 40)
        Me.ReturnButton.TabIndex = 2
        Me.ReturnButton.Text = "取消"
        Me.ReturnButton.UseVisualStyleBackColor = True
        '
        'InputPanel
        '
        Me.MainLayout.SetColumnSpan(Me.InputPanel, 2)
        Me.InputPanel.Controls.Add(Me.SecondTextBox)
        Me.InputPanel.Controls.Add(Me.SecondLabel)
        Me.InputPanel.Controls.Add(Me.FirstTextBox)
        Me.InputPanel.Controls.Add(Me.PromptLabel)
        Me.InputPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputPanel.Location = New System.Drawing.Point(3, 70)
        Me.InputPanel.Name = "Panel1"
        Me.InputPanel.Size = New System.Drawing.Size(694, 186)
        Me.InputPanel.TabIndex = 3
        '
        'FirstTextBox
        '
        Me.FirstTextBox.Location = New System.Drawing.Point(284, 48)
        Me.FirstTextBox.Name = "TextBox_备注"
        Me.FirstTextBox.Size = New System.Drawing.Size(397, 21)
        Me.FirstTextBox.TabIndex = 1
        '
        'PromptLabel
        '
        Me.PromptLabel.AutoSize = True
        Me.PromptLabel.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.PromptLabel.Location = New System.Drawing.Point(11, 52)
        Me.PromptLabel.Name = "Label2_当前用户"
        Me.PromptLabel.Size = New System.Drawing.Size(273, 14)
        Me.PromptLabel.TabIndex = 0
        Me.PromptLabel.Text = "您的账号已经被冻结:"
        '
        'SecondTextBox
        '
        Me.SecondTextBox.Location = New System.Drawing.Point(301, 113)
        Me.SecondTextBox.Name = "TextBox2"
        Me.SecondTextBox.Size = New System.Drawing.Size(168, 21)
        Me.SecondTextBox.TabIndex = 3
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.SecondLabel.Location = New System.Drawing.Point(224, 116)
        Me.SecondLabel.Name = "Label_冻结标题"
        Me.SecondLabel.Size = New System.Drawing.Size(77, 14)
        Me.SecondLabel.TabIndex = 2
        Me.SecondLabel.Text = "TextBox1"
        '
        'AddUserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 353)
        Me.Controls.Add(Me.MainLayout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(855, 450)
        Me.Name = "账号冻结提示"
        Me.Text = "账号冻结提示"
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.InputPanel.ResumeLayout(False)
        Me.InputPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents ReturnButton As Button
    Friend WithEvents ConfirmButton As Button
    Friend WithEvents InputPanel As Panel
    Friend WithEvents PromptLabel As Label
    Friend WithEvents FirstTextBox As TextBox
    Friend WithEvents SecondTextBox As TextBox
    Friend WithEvents SecondLabel As Label
End Class
