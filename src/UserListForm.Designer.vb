<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserListForm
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
    Private _components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserListForm))
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.ListLabel = New System.Windows.Forms.Label()
        Me.UserListBox = New System.Windows.Forms.ListBox()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.LayoutPanel.SuspendLayout()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.LayoutPanel.Controls.Add(Me.TitleLabel, 0, 0)
        Me.LayoutPanel.Controls.Add(Me.ButtonPanel, 0, 2)
        Me.LayoutPanel.Controls.Add(Me.ExitButton, 0, 1)
        Me.LayoutPanel.Controls.Add(Me.BackButton, 1, 1)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 3
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.09049!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.47332!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 52.20418!))
        Me.LayoutPanel.Size = New System.Drawing.Size(686, 431)
        Me.LayoutPanel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TitleLabel.AutoSize = True
        Me.LayoutPanel.SetColumnSpan(Me.TitleLabel, 2)
        Me.TitleLabel.Font = New System.Drawing.Font("微软雅黑", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(143, 49)
        Me.TitleLabel.Name = "lblTitle"
        Me.TitleLabel.Size = New System.Drawing.Size(400, 35)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "ERP仓库客户端"
        '
        'ButtonPanel
        '
        Me.LayoutPanel.SetColumnSpan(Me.ButtonPanel, 2)
        Me.ButtonPanel.Controls.Add(Me.ConfirmButton)
        Me.ButtonPanel.Controls.Add(Me.NameTextBox)
        Me.ButtonPanel.Controls.Add(Me.NameLabel)
        Me.ButtonPanel.Controls.Add(Me.ListLabel)
        Me.ButtonPanel.Controls.Add(Me.UserListBox)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 208)
        Me.ButtonPanel.Name = "panelBottom"
        Me.ButtonPanel.Size = New System.Drawing.Size(680, 220)
        Me.ButtonPanel.TabIndex = 8
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(540, 130)
        Me.ConfirmButton.Name = "btnOK"
        Me.ConfirmButton.Size = New System.Drawing.Size(126, 23)
        Me.ConfirmButton.TabIndex = 12
        Me.ConfirmButton.Text = "登录"
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(267, 51)
        Me.NameTextBox.Name = "obxPassword"
        Me.NameTextBox.Size = New System.Drawing.Size(184, 21)
        Me.NameTextBox.TabIndex = 11
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(186, 51)
        Me.NameLabel.Name = "lblPassword"
        Me.NameLabel.Size = New System.Drawing.Size(85, 19)
        Me.NameLabel.TabIndex = 8
        Me.NameLabel.Text = "请输入密码"
        '
        'ListLabel
        '
        Me.ListLabel.AutoSize = True
        Me.ListLabel.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListLabel.Location = New System.Drawing.Point(10, 130)
        Me.ListLabel.Name = "lblUserName"
        Me.ListLabel.Size = New System.Drawing.Size(104, 19)
        Me.ListLabel.TabIndex = 10
        Me.ListLabel.Text = "选择仓库管理员："
        '
        'UserListBox
        '
        Me.UserListBox.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.UserListBox.FormattingEnabled = True
        Me.UserListBox.ItemHeight = 14
        Me.UserListBox.Location = New System.Drawing.Point(114, 129)
        Me.UserListBox.Name = "lbUser"
        Me.UserListBox.Size = New System.Drawing.Size(415, 32)
        Me.UserListBox.TabIndex = 6
        '
        'ExitButton
        '
        Me.ExitButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExitButton.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ExitButton.Location = New System.Drawing.Point(70, 151)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(70, 17, 70, 17)
        Me.ExitButton.Name = "btnExit"
        Me.ExitButton.Size = New System.Drawing.Size(202, 37)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "退出系统"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'BackButton
        '
        Me.BackButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackButton.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BackButton.Location = New System.Drawing.Point(412, 151)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(70, 17, 70, 17)
        Me.BackButton.Name = "btnWarehouseClient"
        Me.BackButton.Size = New System.Drawing.Size(204, 37)
        Me.BackButton.TabIndex = 1
        Me.BackButton.Text = "进入仓库客户端"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'UserListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 431)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(707, 470)
        Me.Name = "UserListForm"
        Me.Text = "仓库客户端"
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents UserListBox As System.Windows.Forms.ListBox
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
End Class
