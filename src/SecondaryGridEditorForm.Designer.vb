<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecondaryGridEditorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents dtp1 As DateTimePicker
    Friend WithEvents btnmerge As Label
End Class
