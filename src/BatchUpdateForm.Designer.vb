Imports System.Data.SQLite

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchUpdateForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        AddHandler GetPrimaryButton().Click, AddressOf OnReloadClicked
        AddHandler GetSecondaryButton().Click, AddressOf OnExportClicked
        AddHandler GetActionButton().MouseDown, AddressOf OnMouseShowPanel
        AddHandler GetFooterLabel().Click, AddressOf RunFullUpdate
        AddHandler GetMainGrid().KeyDown, AddressOf PasteClipboardCells
    End Sub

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

    Private _dataAdapter As SQLiteDataAdapter
End Class
