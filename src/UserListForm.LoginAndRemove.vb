' Handles login and removal on the user list: login requires a typed name, a selection and an
' existing database file for that user before switching to the main form, and removal rewrites the
' saved user list.
Partial Public NotInheritable Class UserListForm
    Inherits Form

    Private Sub ValidateAndProceed(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If NameTextBox.Text = String.Empty OrElse UserListBox.SelectedItem Is Nothing Then
                MsgBox(ResourceStrings.GetString(1172292342))
            Else
                Dim folderPath As String = ResourceStrings.GetString(1172278060) & UserListBox.SelectedItem.ToString() & ResourceStrings.GetString(1172292243)
                Dim fileName As String = UserListBox.SelectedItem.ToString() & ResourceStrings.GetString(1172278032)
                ' The file name uses the same extension string as GridEditorForm's database path,
                ' so a user without that file cannot proceed.
                If RecordGrid.FileExistsIn(folderPath, fileName) = False Then
                    MsgBox(ResourceStrings.GetString(1172291885))
                Else
                    ' Hiding keeps UserListBox and NameTextBox readable, and GridEditorForm reads
                    ' both through AppHost.MainApp.GetUserListForm().
                    Me.Hide()
                    AppHost.MainApp.GetMainForm().Show()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub

    Private Sub RemoveSelectedUser(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If UserListBox.SelectedItem Is Nothing Then
                MsgBox(ResourceStrings.GetString(1172291846))
            Else
                ' Only the name leaves the list; the remaining items are rejoined and saved to
                ' My.Settings.userNames so the removal persists, and the user's folder and files
                ' are left as they are.
                UserListBox.Items.Remove(UserListBox.SelectedItem)
                Dim userNames As New List(Of String)
                For Each userName As String In UserListBox.Items
                    userNames.Add(userName)
                Next
                Dim joinedNames As String = String.Join(ResourceStrings.GetString(1172284660), userNames)
                My.Settings.userNames = joinedNames
                My.Settings.Save()
                MsgBox(ResourceStrings.GetString(1172291951))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ErrorLogger.LogException(ex)
        End Try
    End Sub
End Class
