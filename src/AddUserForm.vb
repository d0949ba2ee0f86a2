' Appends a typed name to the saved comma-joined name setting, then hides itself and shows the
' user list form, which also reappears on return or close.
Partial Public Class AddUserForm

    Public Sub New()
        InitializeComponent()
        AddHandler ConfirmButton.Click, AddressOf OnAddUserClick
    End Sub

    Private Sub OnReturnClicked(sender As Object, e As EventArgs) Handles ReturnButton.Click
        Me.Hide()
        AppHost.MainApp.GetUserListForm().Show()
    End Sub

    Private Overloads Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        AppHost.MainApp.GetUserListForm().Show()
    End Sub

    ''' <summary>
    ''' Adds the typed name to the stored keepers, joined by "," as the keeper list splits them.
    ''' </summary>
    Private Sub OnAddUserClick(sender As Object, e As EventArgs)
        If FirstTextBox.Text = String.Empty Then
            MsgBox("请输入仓库管理员名称")
            Exit Sub
        End If
        Dim userNames As String = My.Settings.userNames
        ' Example: stored "A" plus typed "B" gives "A,B"; an empty setting takes the name alone,
        ' with no leading comma.
        My.Settings.userNames = If(userNames = String.Empty, FirstTextBox.Text, userNames & "," & FirstTextBox.Text)
        My.Settings.Save()
        ' Hides this form and shows the list after saving.
        OnReturnClicked(sender, e)
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        FormStyler.CenterToScreen(Me)
    End Sub
End Class
