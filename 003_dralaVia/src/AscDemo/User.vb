' Plain data classes nest a search condition inside a wrapper object, holding a search ID, a
' result position, a maximum result count and a list of employee numbers.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports dralaVia.SDKConnector

Namespace AscDemo
Public Class CUserInfoSearchCondCfg
    Public Property UserInfoSearchCond As CUserInfoSearchCond
End Class

Public Class CUserInfoSearchCond
    Public Property searchID As String
    Public Property searchResultPosition As Integer
    Public Property maxResults As Integer
    ''' <summary>
    ''' Each list entry wraps one employee number string.
    ''' </summary>
    Public Property EmployeeNoList As List(Of CEmployeeNoList)
End Class
Public Class CEmployeeNoList
    Public Property employeeNo As String
End Class
End Namespace
