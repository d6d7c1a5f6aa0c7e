''' <summary>
''' Holds count results as plain properties with no behavior; user and card counts each sit one
''' level down inside a wrapper object, while the face record count keeps its number beside status
''' and error fields.
''' </summary>
Public Class CUserInfoCount
    Public Property UserInfoCount As CUserInfoCountContent
End Class

Public Class CUserInfoCountContent
    Public Property userNumber As Integer
End Class

Public Class CFaceRecordCount
    Public Property requestURL As String
    Public Property statusCode As Integer
    Public Property statusString As String
    Public Property subStatusCode As String
    Public Property errorCode As Integer
    Public Property errorMsg As String
    Public Property FDID As String
    Public Property faceLibType As String
    Public Property recordDataNumber As Integer
End Class

Public Class CCardInfoCount
    Public Property CardInfoCount As CCardInfoCountContent
End Class

Public Class CCardInfoCountContent
    Public Property cardNumber As Integer
End Class
