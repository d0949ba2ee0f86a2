Partial Public Class AddUserForm

    Public Sub New()
        InitializeComponent()
        AddHandler ConfirmButton.Click, AddressOf OnAddUserClick
    End Sub

    Private Sub OnReturnClicked(sender As Object, e As EventArgs) Handles ReturnButton.Click
        ' Hiding rather than closing keeps this form reusable and does not raise FormClosing.
        Me.Hide()
        AppHost.MainApp.Shared_Begin.Show()
    End Sub

    Private Overloads Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any close, not only Return, brings the start screen back.
        AppHost.MainApp.Shared_Begin.Show()
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        FormStyler.CenterToScreen(Me)
    End Sub
End Class
