Public Class StartTests

    <Fact>
    Public Sub TheKeeperListShowsTheStoredKeepers()
        ApplicationSettings.Settings.userNames = "甲,乙"
        Dim start = AppHost.MainApp.GetUserListForm()
        start.Show()
        Assert.Equal({"甲", "乙"}, start.UserListBox.Items.Cast(Of String).ToArray())
        start.Hide()
    End Sub
End Class
