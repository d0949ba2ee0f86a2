''' <summary>
''' Matches a record whose Code equals Code.
''' </summary>
Friend Class CodeMatchFilter
    ''' <summary>
    ''' Left unset, Code is Nothing, and VB's = treats Nothing and an empty string as equal, so an
    ''' unset filter matches items whose Code is empty or Nothing.
    ''' </summary>
    Public Property Code As String

    Public Function MatchesCode(ByVal item As NamedItem) As Boolean
        ' A Nothing item throws here, since its Code is read before the comparison.
        Return item.Code = Code
    End Function

    Public Function MatchesCodeRecord(ByVal item As NamedItem) As Boolean
        ' This wrapper and the two below only forward to MatchesCode, so a change there changes
        ' all three.
        Return MatchesCode(item)
    End Function

    Public Function MatchesCodeEntry(ByVal item As NamedItem) As Boolean
        Return MatchesCode(item)
    End Function

    Public Function MatchesCodeItem(ByVal item As NamedItem) As Boolean
        Return MatchesCode(item)
    End Function
End Class

''' <summary>
''' Matches a record whose Code equals Name.
''' </summary>
Friend Class CodeFilter
    Public Property Name As String

    Public Function MatchesName(ByVal item As NamedItem) As Boolean
        ' This is the same test as CodeMatchFilter.MatchesCode, with the wanted code held in Name.
        Return item.Code = Name
    End Function

    Public Function MatchesNameRecord(ByVal item As NamedItem) As Boolean
        Return MatchesName(item)
    End Function

    Public Function MatchesNameEntry(ByVal item As NamedItem) As Boolean
        Return MatchesName(item)
    End Function
End Class

''' <summary>
''' Matches a record whose Name equals Title.
''' </summary>
Friend Class NameFilter
    Public Property Title As String

    Public Function MatchesTitle(ByVal item As NamedItem) As Boolean
        ' The same rule that Nothing equals an empty string applies, so an unset Title matches
        ' items with no Name.
        Return item.Name = Title
    End Function

    Public Function MatchesTitleRecord(ByVal item As NamedItem) As Boolean
        Return MatchesTitle(item)
    End Function

    Public Function MatchesTitleEntry(ByVal item As NamedItem) As Boolean
        Return MatchesTitle(item)
    End Function
End Class
