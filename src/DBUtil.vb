Module DBUtil

    ''' <summary>
    ''' The stored-date and export-name format.
    ''' </summary>
    Public Const AppLsfs As String = "yyyy-MM-dd"

    ''' <summary>
    ''' The data folder: the program's folder with a separator at the end.
    ''' </summary>
    Public Function GetDBPath() As String
        Return Application.StartupPath & IO.Path.DirectorySeparatorChar
    End Function

    Public Function GetConnectionString(ByVal path As String) As String
        Return "Data Source=" & path
    End Function
End Module
