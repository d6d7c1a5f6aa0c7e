' Declares the JSON shapes exchanged with a biometric device's HTTP API, nested inside IRISModel
' so callers refer to them as IRISModel.LoginResponse and so on. Newtonsoft.Json fills the reply
' classes from device responses. Every class named as a response inherits Code and Message from
' ApiResult and adds its own payload under content, record or count. Request and push shapes
' mostly carry no attributes, so their property names are the JSON keys themselves. IrisData is
' shared by both capture replies.
Imports Newtonsoft.Json

Public Class IRISModel

#Region "通用响应"

''' <summary>
''' Base of every reply type, giving each one Code and Message from the code and msg keys. If a key
''' is missing, Code stays 0 and Message stays Nothing, so a 0 alone does not prove the device sent
''' one.
''' </summary>
Public Class ApiResult
    <JsonProperty("code")>
    Public Property Code As Integer

    <JsonProperty("msg")>
    Public Property Message As String
End Class

Public Class LoginResponse
    Inherits ApiResult
    <JsonProperty("token")>
    Public Property Token As String
End Class

Public Class VersionResponse
    Inherits ApiResult
    <JsonProperty("content")>
    Public Property Content As VersionContent
End Class

Public Class VersionContent
    ''' <summary>
    ''' Long rather than Integer, so a version number above the Integer range still deserializes.
    ''' </summary>
    <JsonProperty("versionCode")>
    Public Property VersionCode As Long

    <JsonProperty("versionName")>
    Public Property VersionName As String
End Class

#End Region

#Region "Status模块"

Public Class DeviceTimeResponse
    Inherits ApiResult
    <JsonProperty("content")>
    Public Property Content As DeviceTimeContent
End Class

Public Class DeviceTimeContent
    ''' <summary>
    ''' Date is a VB keyword, so the brackets let the property keep that name. The date, time and tz
    ''' values stay as raw strings, with no parsing here.
    ''' </summary>
    <JsonProperty("date")>
    Public Property [Date] As String

    <JsonProperty("time")>
    Public Property Time As String

    <JsonProperty("tz")>
    Public Property TimeZone As String
End Class

#End Region

#Region "USER模块"

Public Class DeviceUserRecord
    <JsonProperty("jobNo")>
    Public Property JobNo As String

    <JsonProperty("empName")>
    Public Property EmpName As String

    <JsonProperty("cardNo")>
    Public Property CardNo As String

    <JsonProperty("entryTime")>
    Public Property EntryTime As String

    <JsonProperty("bioMode")>
    Public Property BioMode As Integer

    <JsonProperty("isAdmin")>
    Public Property IsAdmin As Boolean

    <JsonProperty("reserved")>
    Public Property Reserved As String
End Class

Public Class UserQueryResponse
    Inherits ApiResult
    ''' <summary>
    ''' The record key holds a single object here but a list in UserListResponse and
    ''' LogQueryResponse, so the same key needs a different class for each endpoint.
    ''' </summary>
    <JsonProperty("record")>
    Public Property Record As DeviceUserRecord
End Class

Public Class UserListResponse
    Inherits ApiResult
    <JsonProperty("count")>
    Public Property [Count] As Integer

    ''' <summary>
    ''' If the reply lacks record, Records stays Nothing rather than becoming an empty list, so code
    ''' that iterates it must check for Nothing first.
    ''' </summary>
    <JsonProperty("record")>
    Public Property Records As List(Of DeviceUserRecord)
End Class

#End Region

#Region "LOG模块"

Public Class DeviceLogRecord
    <JsonProperty("recordId")>
    Public Property RecordId As String

    <JsonProperty("jobNo")>
    Public Property JobNo As String

    <JsonProperty("empName")>
    Public Property EmpName As String

    <JsonProperty("recTime")>
    Public Property RecTime As String

    <JsonProperty("recMode")>
    Public Property RecMode As Integer

    <JsonProperty("rlType")>
    Public Property RelayType As Integer

    <JsonProperty("devSN")>
    Public Property DeviceSN As String

    ''' <summary>
    ''' Nullable, so a missing or null temperature stays Nothing instead of reading as 0.0.
    ''' </summary>
    <JsonProperty("temperature")>
    Public Property Temperature As Double?
End Class

Public Class LogQueryResponse
    Inherits ApiResult
    <JsonProperty("count")>
    Public Property [Count] As Integer

    <JsonProperty("record")>
    Public Property Records As List(Of DeviceLogRecord)
End Class

#End Region

#Region "IDENTIFY模块"

Public Class CaptureResponse
    Inherits ApiResult
    <JsonProperty("content")>
    Public Property Content As CaptureContent
End Class

Public Class CaptureContent
    <JsonProperty("jobNo")>
    Public Property JobNo As String

    <JsonProperty("face")>
    Public Property Face As FaceData

    <JsonProperty("iris")>
    Public Property Iris As IrisData
End Class

Public Class FaceData
    <JsonProperty("faceCode")>
    Public Property FaceCode As String

    <JsonProperty("imageCode")>
    Public Property ImageCode As String

    <JsonProperty("quality")>
    Public Property Quality As Integer

    <JsonProperty("matchRS")>
    Public Property MatchRS As Integer
End Class

Public Class IrisData
    <JsonProperty("irisVersion")>
    Public Property IrisVersion As String

    <JsonProperty("irisCodeLeft1")>
    Public Property IrisCodeLeft1 As String

    <JsonProperty("irisCodeLeft2")>
    Public Property IrisCodeLeft2 As String

    <JsonProperty("irisCodeRight1")>
    Public Property IrisCodeRight1 As String

    <JsonProperty("irisCodeRight2")>
    Public Property IrisCodeRight2 As String

    <JsonProperty("irisQualityLeft1")>
    Public Property IrisQualityLeft1 As Integer

    <JsonProperty("irisQualityLeft2")>
    Public Property IrisQualityLeft2 As Integer

    <JsonProperty("irisQualityRight1")>
    Public Property IrisQualityRight1 As Integer

    <JsonProperty("irisQualityRight2")>
    Public Property IrisQualityRight2 As Integer
End Class

#End Region

#Region "CONFIG模块"

Public Class DeviceConfigResponse
    Inherits ApiResult
    <JsonProperty("content")>
    Public Property Content As DeviceConfigContent
End Class

''' <summary>
''' There are no JsonProperty attributes here, so each lowerCamel property name is itself the JSON
''' key. Renaming a property changes the key that is sent or read.
''' </summary>
Public Class DeviceConfigContent
    Public Property decId As Integer
    Public Property decName As String
    Public Property bell As Boolean
    Public Property irisShow As Boolean
    Public Property soundEnable As Boolean
    Public Property volume As Integer
    Public Property antiTamper As Boolean

    ' 识别类型 ///数值
    Public Property verificationType As Integer
    ' 虹膜精度
    Public Property irisIdentifyAccuracy As Integer
    ' 人脸阀值
    Public Property faceIdentifyAccuracy As Integer
    Public Property wiegand As Integer
    Public Property output As Integer
    Public Property relayDelay As Integer
    Public Property antiSpoofing As Boolean
    Public Property tempUpper As Double
    Public Property tempLower As Double
    Public Property playHint As Boolean
    Public Property uploadUrl As String
    Public Property relayType As Integer

    ' 当推送识别记录失败时，记录到离线数据库
    Public Property enableSendOffline As Boolean

    ' 是否保存人脸图片
    Public Property enableSaveFaceImage As Boolean

    ' 只保存xxKB以上的人脸图片
    Public Property saveFaceImageMaxSize As Integer

    ' 防假体严格模式 是否仅识别正脸
    Public Property antiSpoofingStrict As Boolean
End Class

#End Region

#Region "用户管理模块"

''' <summary>
''' Properties declared without an access modifier in a class are Public in VB, so these serialize
''' like the attributed ones, with keys spelled exactly as the names are written.
''' </summary>
Public Class BatchAddRequest
    Property batchStep As Integer
    Property checkJobNoDup As Boolean
    Property batch As List(Of BatchUser)
End Class

Public Class BatchUser
    Property jobNo As String
    Property empName As String
    Property cardNo As String
    Property entryTime As String
    Property isAdmin As Boolean
    Property bioMode As Integer
    Property imageMode As Integer
    ''' <summary>
    ''' If iris or face is left Nothing, Newtonsoft writes null for that key under its default
    ''' settings.
    ''' </summary>
    Property iris As IrisBatchData
    Property face As FaceBatchData
    Property reserved As String
End Class

Public Class IrisBatchData
    Property irisVersion As String
    Property irisCodeLeft1 As String
    Property irisCodeLeft2 As String
    Property irisCodeRight1 As String
    Property irisCodeRight2 As String
    Property irisQualityLeft1 As Integer
    Property irisQualityLeft2 As Integer
    Property irisQualityRight1 As Integer
    Property irisQualityRight2 As Integer
    Property irisImageCodeLeft1 As String
    Property irisImageCodeLeft2 As String
    Property irisImageCodeRight1 As String
    Property irisImageCodeRight2 As String
End Class

Public Class FaceBatchData
    Property operation As Integer     '//操作，0：添加，1：删除，2：更新
    Property faceVersion As String   '//人脸算法版本
    Property faceCode As String      '//人脸特征码，该字段必填
    Property imageCode As String
    Property quality As Integer      '//质量
    Property matchRS As Integer
End Class

''' <summary>
''' One entry per submitted user, tied back by jobNo. Its code is a String and is separate from the
''' Integer Code that BatchAddResponse inherits for the call as a whole.
''' </summary>
Public Class BatchAddUserResult
    Property jobNo As String
    Property code As String
    Property msg As String
    Property content As String
End Class

Public Class BatchAddResponse
    Inherits ApiResult
    Property content As List(Of BatchAddUserResult)
    Property count As Integer
End Class

#End Region

#Region "推送识别记录"

Public Class RecognitionPushModel
    ''' <summary>
    ''' Operator is a VB keyword, hence the brackets; the JSON key is still operator.
    ''' </summary>
    Property [operator] As String     '固定“upload”，表示该记录是上传到其他系统
    Property recordId As String      '识别记录id
    Property decSerlId As Integer
    Property devSN As String
    Property jobNo As String
    Property empName As String
    Property recTime As String       '识别时间
    Property decName As String
    Property recMode As Integer      '识别方式，0：未注册，1：仅人脸，2：仅虹膜，3：仅密码，4：仅刷卡，

    Property rlType As Integer       '图像类型：_1 表示整镜头（带人脸，带虹膜） 1、 表示人脸    2、表示虹膜（拆分出来的数据，上传时不处理和不传）
    Property temperature As Double?  '体温

    ''' <summary>
    ''' Only this property is renamed, to the snake-case key identify_image; the others use their
    ''' own names as keys.
    ''' </summary>
    <JsonProperty("identify_image")>
    Public Property IdentifyImage As String
End Class

#End Region

Public Class IrisCaptureResponse
    Inherits ApiResult
    <JsonProperty("content")>
    Public Property Content As IrisCaptureContent
End Class

''' <summary>
''' Reuses IrisData, so any change to IrisData affects both CaptureContent.Iris and this reply.
''' </summary>
Public Class IrisCaptureContent
    <JsonProperty("iris")>
    Public Property Iris As IrisData
End Class

''' <summary>
''' Each value is a distinct bit, so modes combine with Or. For example, Face Or LeftEye is 1 + 4 =
''' 5, both eyes are 2 + 4 = 6, and all three are 7. To test one mode, use (value And
''' BiometricMode.LeftEye) &lt;&gt; 0.
''' </summary>
<Flags>
Public Enum BiometricMode
    None = 0
    Face = 1
    RightEye = 2
    LeftEye = 4
End Enum

End Class
