Namespace AppHost

    ''' <summary>
    ''' The program's form registry: the keeper list, whose UserListBox is the chosen keeper (also
    ''' the database name) and whose NameTextBox is the operator, and the main menu shown after
    ''' login.
    ''' </summary>
    Friend Module MainApp

        Friend Function GetUserListForm() As UserListForm
            Return My.Forms.UserListForm
        End Function

        Friend Function GetMainForm() As MainMenuForm
            Return My.Forms.MainMenuForm
        End Function
    End Module
End Namespace
