' Plain data holder for a user search result: an ID, status text, two counts and a user list.
Namespace AscDemo
Public Class CUserInfoSearchContent

    Public Property searchID As String
    Public Property responseStatusStrg As String
    Public Property numOfMatches As Integer
    Public Property totalMatches As Integer
    Public Property UserInfo As List(Of CUserInfoContent)

End Class
End Namespace
