''' <summary>
''' Stand-in for the original build's hidden string table, which this source does not hold. It
''' decodes nothing: every member raises an exception that names the id, so a job that needs one
''' of these strings stops there with the message of its own Catch.
''' </summary>
Public NotInheritable Class ResourceStrings

    Public Shared Function GetString(ByVal id As Integer) As String
        Throw New NotSupportedException("隐藏字符串 " & id & " 不在此版本中")
    End Function
End Class
