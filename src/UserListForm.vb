''' <summary>
''' Shows the user names stored as one comma-separated setting, reloading them each time the form
''' becomes visible, goes back to AddUserForm on Back, and ends the process on close; Exit and
''' Confirm clicks are wired in the constructor.
''' </summary>
Public Class UserListForm

    Public Sub New()
        InitializeComponent()
        AddHandler ExitButton.Click, AddressOf ValidateAndProceed
        AddHandler ConfirmButton.Click, AddressOf RemoveSelectedUser
    End Sub

    Private Sub OnBackClick(ByVal sender As Object, ByVal e As EventArgs) Handles BackButton.Click
        Me.Hide()
        AddUserForm.Show()
    End Sub

    Private Overloads Sub OnVisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' Clearing first stops repeated showings from adding the names twice.
            Me.UserListBox.Items.Clear()
            Dim userNames = My.Settings.userNames
            Dim names = userNames.Split(","c)
            For Each itemName In names
                Me.UserListBox.Items.Add(itemName)
            Next
        End If
    End Sub

    Private Overloads Sub OnFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Exits the whole process, so forms that are only hidden, such as AddUserForm, end too.
        Environment.Exit(0)
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        FormStyler.CenterToScreen(Me)
    End Sub
End Class
