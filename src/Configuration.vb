''' <summary>
''' Holds program-wide login and database settings as shared strings, each starting empty.
''' </summary>
Module Configuration
    Public LoginUser As String = ""
    Public ConnectionStr As String = ""
    Public CFDataSource As String = ""
    Public CFDatabase As String = ""
    Public CFUser As String = ""
    Public CFPasswd As String = ""
    Public DBUser As String = ""
    Public DBPasswd As String = ""

    ''' <summary>
    ''' Returns ConnectionStr unchanged, so callers get an empty string until it is assigned.
    ''' </summary>
    Public Function GetSqlConnString() As String
        Return ConnectionStr
    End Function
End Module
