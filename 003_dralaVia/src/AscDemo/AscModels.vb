Namespace AscDemo
    ' JSON shapes of the Hikvision ISAPI access-control requests and answers that the device screens use.
    Public Class CResponseStatus
        Public Property requestURL As String
        Public Property statusCode As Integer
        Public Property statusString As String
        Public Property subStatusCode As String
        Public Property errorCode As Integer
        Public Property errorMsg As String
    End Class

    Public Class CValid
        Public Property enable As Boolean
        Public Property beginTime As String
        Public Property endTime As String
        Public Property timeType As String
    End Class

    Public Class CRightPlan
        Public Property doorNo As Integer
        Public Property planTemplateNo As String
    End Class

    Public Class CUserInfo
        Public Property employeeNo As String
        Public Property name As String
        Public Property userType As String
        Public Property Valid As CValid
        Public Property doorRight As String
        Public Property RightPlan As List(Of CRightPlan)
        Public Property password As String
        Public Property localUIRight As Boolean
        Public Property roomNumber As Integer
        Public Property floorNumber As Integer
    End Class

    Public Class CUserInfoContent
        Inherits CUserInfo
        Public Property numOfCard As Integer
        Public Property numOfFP As Integer
        Public Property numOfFace As Integer
    End Class

    Public Class CUserInfoCfg
        Public Property UserInfo As CUserInfo
    End Class

    Public Class CUserInfoSearch
        Public Property searchID As String
        Public Property responseStatusStrg As String
        Public Property numOfMatches As Integer
        Public Property totalMatches As Integer
        Public Property UserInfo As List(Of CUserInfoContent)
    End Class

    Public Class CUserInfoSearchCfg
        Public Property UserInfoSearch As CUserInfoSearch
    End Class

    Public Class CUserInfoDetail
        Public Property mode As String
        Public Property EmployeeNoList As List(Of CEmployeeNoList)
    End Class

    Public Class CUserInfoDetailCfg
        Public Property UserInfoDetail As CUserInfoDetail
    End Class

    Public Class CUserInfoDetailDeleteProcess
        Public Property status As String
    End Class

    Public Class CUserInfoDetailDeleteProcessCfg
        Public Property UserInfoDetailDeleteProcess As CUserInfoDetailDeleteProcess
    End Class

    Public Class CCardInfo
        Public Property employeeNo As String
        Public Property cardNo As String
        Public Property cardType As String
    End Class

    Public Class CCardInfoCfg
        Public Property CardInfo As CCardInfo
    End Class

    Public Class CCardInfoSearchCond
        Public Property searchID As String
        Public Property searchResultPosition As Integer
        Public Property maxResults As Integer
        Public Property EmployeeNoList As List(Of CEmployeeNoList)
    End Class

    Public Class CCardInfoSearchCondCfg
        Public Property CardInfoSearchCond As CCardInfoSearchCond
    End Class

    Public Class CCardInfoSearch
        Public Property searchID As String
        Public Property responseStatusStrg As String
        Public Property numOfMatches As Integer
        Public Property totalMatches As Integer
        Public Property CardInfo As List(Of CCardInfo)
    End Class

    Public Class CCardInfoSearchCfg
        Public Property CardInfoSearch As CCardInfoSearch
    End Class

    Public Class CFingerPrintCfg
        Public Property employeeNo As String
        Public Property enableCardReader As Integer()
        Public Property fingerPrintID As Integer
        Public Property fingerType As String
        Public Property fingerData As String
    End Class

    Public Class CFingerPrintCfgCfg
        Public Property FingerPrintCfg As CFingerPrintCfg
    End Class

    Public Class CFingerPrintCond
        Public Property searchID As String
        Public Property employeeNo As String
        Public Property cardReaderNo As Integer
        Public Property fingerPrintID As Integer
    End Class

    Public Class CFingerPrintCondCfg
        Public Property FingerPrintCond As CFingerPrintCond
    End Class

    Public Class CFingerPrintList
        Public Property cardReaderNo As Integer
        Public Property fingerPrintID As Integer
        Public Property fingerType As String
        Public Property fingerData As String
    End Class

    Public Class CFingerPrintInfo
        Public Property searchID As String
        Public Property status As String
        Public Property FingerPrintList As List(Of CFingerPrintList)
    End Class

    Public Class CFingerPrintInfoCfg
        Public Property FingerPrintInfo As CFingerPrintInfo
    End Class

    Public Class CStatusList
        Public Property id As Integer
        Public Property cardReaderRecvStatus As Integer
        Public Property errorMsg As String
    End Class

    Public Class CFingerPrintStatus
        Public Property status As String
        Public Property StatusList As List(Of CStatusList)
    End Class

    Public Class CFingerPrintStatusCfg
        Public Property FingerPrintStatus As CFingerPrintStatus
    End Class

    Public Class CSetFaceDataCond
        Public Property faceLibType As String
        Public Property FDID As String
        Public Property FPID As String
    End Class

    Public Class CSearchFaceDataCond
        Public Property searchResultPosition As Integer
        Public Property maxResults As Integer
        Public Property faceLibType As String
        Public Property FDID As String
        Public Property FPID As String
    End Class

    Public Class CMatchList
        Public Property FPID As String
        Public Property faceURL As String
        Public Property modelData As String
    End Class

    Public Class CSearchFaceDataReturn
        Public Property requestURL As String
        Public Property statusCode As Integer
        Public Property statusString As String
        Public Property responseStatusStrg As String
        Public Property numOfMatches As Integer
        Public Property totalMatches As Integer
        Public Property MatchList As List(Of CMatchList)
    End Class
End Namespace
