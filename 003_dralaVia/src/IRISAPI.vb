Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports System.Net.Http.Headers
Imports dralaVia.IRISModel

''' <summary>
''' Thin synchronous client for the device's HTTP JSON API. Each method builds a request against the
''' base URL, blocks on .Result, deserializes the JSON body and treats the body's Code field, not
''' the HTTP status, as the outcome, with 200 meaning success. Login must run first, because it puts
''' the bearer token on the shared HttpClient that every later call reuses.
''' </summary>
Public Class DeviceApi
    Implements IDisposable

    ''' <summary>
    ''' One client is shared by every call, so the Authorization header set in Login goes out with
    ''' each later request. This instance owns it and releases it in Dispose.
    ''' </summary>
    Private ReadOnly _client As HttpClient
    Private ReadOnly _baseUrl As String
    ''' <summary>
    ''' Lets Dispose run more than once while disposing the client only the first time.
    ''' </summary>
    Private _disposed As Boolean = False


    Public Sub New(deviceIp As String, Optional port As Integer = 8080)
        ' The scheme is always plain http, and no trailing slash is added, so paths below begin
        ' with "/".
        _baseUrl = $"http://{deviceIp}:{port}"
        ' The 60-second timeout covers every request through this client, including capture
        ' starts. A timeout surfaces from .Result as an exception rather than as a Code.
        _client = New HttpClient() With {.Timeout = TimeSpan.FromSeconds(60)}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _disposed Then
            _client.Dispose()
            _disposed = True
        End If
    End Sub

    ''' <summary>
    ''' Success always returns True; a non-200 Code throws with the mapped message, so callers never
    ''' see False from this method.
    ''' </summary>
    Public Function Login(userId As String, password As String) As Boolean
        ' The anonymous type's lower-case member names become the JSON keys "userid" and
        ' "password".
        Dim loginData = New With {.userid = userId, .password = password}
        Dim json = JsonConvert.SerializeObject(loginData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/login",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        ' The device's Code in the body decides the outcome here, exactly as in the other methods;
        ' response.StatusCode is never read.
        Dim result = JsonConvert.DeserializeObject(Of LoginResponse)(response.Content.ReadAsStringAsync().Result)

        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If

        ' This assignment changes state shared by all later requests on this instance, and calling
        ' Login again replaces the token.
        _client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", result.Token)

        Return True
    End Function

    Public Function GetVersion() As String
        ' No Code check is made; VersionName is read straight from the parsed Content object.
        Dim response = _client.GetAsync($"{_baseUrl}/api/version").Result
        Dim apiResult = response.Content.ReadAsStringAsync().Result

        Dim versionResponse = JsonConvert.DeserializeObject(Of VersionResponse)(apiResult)
        Return versionResponse.Content.VersionName

    End Function
    ''' <summary>
    ''' Returns the raw response body without parsing, so callers must decode it themselves.
    ''' </summary>
    Public Function GetDeviceSN() As String
        Dim response = _client.GetAsync($"{_baseUrl}/api/getDeviceSN").Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Return result
    End Function


    Public Function GetDeviceParameters() As String
        Dim response = _client.GetAsync($"{_baseUrl}/api/deviceconfig").Result
        Dim apiResult = response.Content.ReadAsStringAsync().Result

        ' Only the decId field of the returned configuration is handed back, converted to text.
        Dim configResponse = JsonConvert.DeserializeObject(Of DeviceConfigResponse)(apiResult)
        If configResponse.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(configResponse.Code))
        End If

        Return configResponse.Content.decId.ToString()
    End Function

    ''' <summary>
    ''' config is serialized as given, so its property names become the JSON keys the device reads.
    ''' A non-200 Code returns False instead of throwing.
    ''' </summary>
    Public Function SetDeviceParameters(config As Object) As Boolean
        Dim json = JsonConvert.SerializeObject(config)
        Dim response = _client.PostAsync($"{_baseUrl}/api/deviceconfig",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function GetDeviceTime() As String
        ' Returns the raw JSON body with no parsing or Code check.
        Dim response = _client.GetAsync($"{_baseUrl}/api/datetime").Result
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Public Function SetDeviceTime(dt As DateTime, tz As String) As Boolean
        ' The [date] brackets escape the VB keyword so the JSON key is "date". "HH" uses the
        ' 24-hour clock, so 2:05:09 PM is sent as "14:05:09". dt is used without time-zone
        ' conversion, and tz passes through untouched.
        Dim timeData = New With {
            .[date] = dt.ToString("yyyy-MM-dd"),
            .time = dt.ToString("HH:mm:ss"),
            .tz = tz
        }
        Dim json = JsonConvert.SerializeObject(timeData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/datetime",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function GetUserList(start As Integer, limit As Integer) As List(Of DeviceUserRecord)
        ' start and limit go into the query unvalidated, so paging rules are whatever the device
        ' enforces.
        Dim url As String = $"{_baseUrl}/api/user/list?start={start}&limit={limit}"
        Dim response = _client.GetAsync(url).Result
        Dim responseText = response.Content.ReadAsStringAsync().Result

        Dim result = JsonConvert.DeserializeObject(Of UserListResponse)(responseText)

        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If

        ' A body with no records array yields an empty list, so callers can iterate without a null
        ' check.
        Return If(result.Records, New List(Of DeviceUserRecord)())
    End Function

    Public Function GetUser(jobNo As String) As DeviceUserRecord
        ' EscapeDataString keeps job numbers containing spaces or "&" from breaking the query. For
        ' example, "A 1" is sent as "A%201".
        Dim response = _client.GetAsync($"{_baseUrl}/api/user/query?jobNo={Uri.EscapeDataString(jobNo)}").Result
        Dim responseText = response.Content.ReadAsStringAsync().Result
        Dim result = JsonConvert.DeserializeObject(Of UserQueryResponse)(responseText)

        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If

        ' Returns whatever Record deserialized to, which is Nothing if the body carried no record.
        Return result.Record
    End Function

    Public Function CaptureTemplate(jobNo As String) As CaptureResponse
        ' Uses the same fixed taskId, captureMode and callbackType as StartCapture. The difference
        ' is that this method parses the response and checks its Code.
        Dim captureReq = New With {
            .taskId = 1,
            .jobNo = jobNo,
            .captureMode = 7,
            .callbackType = 0
        }

        Dim json = JsonConvert.SerializeObject(captureReq)

        Dim response = _client.PostAsync(
            $"{_baseUrl}/api/capture/start",
            New StringContent(json, Encoding.UTF8, "application/json")
        ).Result

        Dim responseText = response.Content.ReadAsStringAsync().Result
        Dim result = JsonConvert.DeserializeObject(Of CaptureResponse)(responseText)

        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If

        ' The whole parsed response is returned, so callers can read the captured data from
        ' Content.
        Return result
    End Function

    ''' <summary>
    ''' Card defaults to an empty cardNo. Unlike the biometric variants, a non-200 Code returns
    ''' False instead of throwing.
    ''' </summary>
    Public Function AddUser(jobNo As String, empName As String,
                            Optional isAdmin As Boolean = False,
                            Optional Card As String = "") As Boolean
        Dim userData = New With {
            .jobNo = jobNo,
            .empName = empName,
            .cardNo = Card,
            .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
            .isAdmin = isAdmin,
            .bioMode = 0,
            .imageMode = 0,
            .reserved = ""
        }
        Dim json = JsonConvert.SerializeObject(userData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function
    ''' <summary>
    ''' Posts to the same endpoint as AddUser, but sets bioMode and imageMode to 7 and adds face and
    ''' iris objects. Face fields come from the caller's FaceData, while all four iris quality
    ''' values are fixed at 60.
    ''' </summary>
    Public Function AddUserWithBiometric(jobNo As String, empName As String, face As FaceData, iris As IrisData) As Boolean


        Dim userData = New With {
        .jobNo = jobNo,
        .empName = empName,
        .cardNo = "",
        .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
        .isAdmin = False,
        .bioMode = 7,
        .imageMode = 7,
        .face = New With {
            .operation = 7,
            .faceVersion = "1.3.0",
            .faceCode = face.FaceCode,
            .imageCode = face.ImageCode,
            .quality = face.Quality,
            .matchRS = face.MatchRS
        },
        .iris = New With {
            .irisVersion = "1.2.0.8",
            .irisCodeLeft1 = iris.IrisCodeLeft1,
            .irisCodeLeft2 = iris.IrisCodeLeft2,
            .irisCodeRight1 = iris.IrisCodeRight1,
            .irisCodeRight2 = iris.IrisCodeRight2,
            .irisQualityLeft1 = 60,
            .irisQualityLeft2 = 60,
            .irisQualityRight1 = 60,
            .irisQualityRight2 = 60
        },
        .reserved = ""
    }
        Dim json = JsonConvert.SerializeObject(userData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add",
                                         New StringContent(json, Encoding.UTF8, "application/json")).Result

        ' A non-200 Code, for example 710 for an existing job number, becomes an exception with
        ' the mapped text.
        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If
        Return True
    End Function


    Public Function BatchAddUsers(request As BatchAddRequest) As BatchAddResponse
        ' BatchAddRequest is serialized as is, so its JSON property names define the payload.
        Dim json = JsonConvert.SerializeObject(request)
        Dim content = New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/user/batchAdd", content).Result
        Dim responseText = response.Content.ReadAsStringAsync().Result
        Dim result = JsonConvert.DeserializeObject(Of BatchAddResponse)(responseText)

        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If

        ' The full response goes back to the caller only after the Code check passes.
        Return result
    End Function




    ''' <summary>
    ''' Uses the same payload shape as AddUserWithBiometric, but one base64 string fills both
    ''' faceCode and imageCode, and every iris code and image field is sent empty.
    ''' </summary>
    Public Function AddUserWithFaceBase64(jobNo As String, empName As String, faceBase64 As String) As Boolean
        Dim userData = New With {
        .jobNo = jobNo,
        .empName = empName,
        .cardNo = "",
        .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
        .isAdmin = False,
        .bioMode = 7,
        .imageMode = 7,
        .face = New With {
            .operation = 7,
            .faceVersion = "1.3.0",
            .faceCode = faceBase64,     ' ใส่ template เข้าไปโดยตรง
            .imageCode = faceBase64,    ' หากไม่มีรูปจริง ใส่ base64 เดิมกินก็ได้
            .quality = "",
            .matchRS = 80
        },
        .iris = New With {
            .irisCodeLeft1 = "",
            .irisVersion = "1.2.0.8",
            .irisCodeLeft2 = "",
            .irisCodeRight1 = "",
            .irisCodeRight2 = "",
            .irisQualityLeft1 = 60,
            .irisQualityLeft2 = 60,
            .irisQualityRight1 = 60,
            .irisQualityRight2 = 60,
            .irisImageCodeLeft1 = "",
            .irisImageCodeLeft2 = "",
            .irisImageCodeRight1 = "",
            .irisImageCodeRight2 = ""
        },
        .reserved = ""
    }
        Dim json = JsonConvert.SerializeObject(userData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add",
                                         New StringContent(json, Encoding.UTF8, "application/json")).Result
        Dim responseText = response.Content.ReadAsStringAsync().Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(responseText)
        If result.Code <> 200 Then
            Throw New Exception(GetDeviceErrorMessage(result.Code))
        End If
        Return True
    End Function

    ''' <summary>
    ''' Starts a face capture and then adds the user in one call. Either step's failure throws with
    ''' a step-specific prefix, and the add request is never sent if the capture fails.
    ''' </summary>
    Public Function EnrollUserWithFace(jobNo As String, empName As String) As Boolean
        ' 1. Capture face via device
        Dim captureReq = New With {
            .taskId = 1,
            .jobNo = jobNo,
            .captureMode = 1,
            .callbackType = 0
        }
        Dim captureJson = JsonConvert.SerializeObject(captureReq)
        Dim captureHttp = _client.PostAsync($"{_baseUrl}/api/capture/start",
                                            New StringContent(captureJson, Encoding.UTF8, "application/json")).Result
        Dim captureText = captureHttp.Content.ReadAsStringAsync().Result
        ' The face data comes from this capture/start response, which is already parsed before the
        ' sleep below. The pause therefore does not change which data is used.
        Dim capture = JsonConvert.DeserializeObject(Of CaptureResponse)(captureText)
        If capture.Code <> 200 Then
            Throw New Exception("Capture failed: " & GetDeviceErrorMessage(capture.Code))
        End If

        ' 2. รอจนกว่าระบบจะจับภาพ (ตัวอย่างนี้ delay สักพัก)
        System.Threading.Thread.Sleep(3000)

        ' 3. ดึงข้อมูลใบหน้าจาก response
        Dim face As FaceData = capture.Content.Face
        ' Stops before the add request when the capture response carried no face or an empty
        ' template.
        If face Is Nothing OrElse String.IsNullOrEmpty(face.FaceCode) Then
            Throw New Exception("Face capture failed")
        End If

        ' 4. สร้าง user พร้อม template จาก FaceData
        Dim userData = New With {
        .jobNo = jobNo,
        .empName = empName,
        .cardNo = "",
        .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
        .isAdmin = False,
        .bioMode = 1, ' เฉพาะใบหน้า
        .imageMode = 1,
        .face = New With {
            .operation = 0,         ' หรือ device-specific flag
            .faceVersion = "1.3.0",
            .faceCode = face.FaceCode,
            .imageCode = face.ImageCode,
            .quality = face.Quality,
            .matchRS = face.MatchRS
        },
        .reserved = ""
    }

        ' 5. ส่งเรียก add
        Dim json = JsonConvert.SerializeObject(userData)
        ' Posts to the same add endpoint as the other enrolment methods, this time with bioMode 1
        ' and only a face object.
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add",
                                         New StringContent(json, Encoding.UTF8, "application/json")).Result
        Dim responseText = response.Content.ReadAsStringAsync().Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(responseText)
        If result.Code <> 200 Then
            ' The prefix separates this failure from the capture failure raised earlier in the
            ' same method.
            Throw New Exception("Add user failed: " & GetDeviceErrorMessage(result.Code))
        End If

        Return True
    End Function


    Public Function UpdateUser(jobNo As String, name As String) As Boolean
        ' Only jobNo and empName are sent; no other user field is part of this payload.
        Dim updateData = New With {.jobNo = jobNo, .empName = name}
        Dim json = JsonConvert.SerializeObject(updateData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/update",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function DeleteUser(jobNos As List(Of String)) As Boolean
        ' All job numbers travel in one jobNos array, and the method reports a single Boolean for
        ' the whole list.
        Dim deleteData = New With {.jobNos = jobNos}
        Dim json = JsonConvert.SerializeObject(deleteData)
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/delete",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function GetLogsFiltered(start As Integer, limit As Integer,
                                  Optional jobNo As String = Nothing,
                                  Optional fromTime As DateTime? = Nothing,
                                  Optional toTime As DateTime? = Nothing,
                                  Optional recMode As Integer? = Nothing) As List(Of DeviceLogRecord)

        ' Start and limit are always present; each optional filter is added only when supplied.
        Dim queryParams As New List(Of String)
        queryParams.Add("start=" & start)
        queryParams.Add("limit=" & limit)

        ' A jobNo that is blank or whitespace-only is treated as absent rather than sent.
        If Not String.IsNullOrWhiteSpace(jobNo) Then queryParams.Add("jobNo=" & Uri.EscapeDataString(jobNo))
        ' Timestamps are formatted but not URL-escaped, so their colons go into the query as they
        ' are.
        If fromTime.HasValue Then queryParams.Add("from=" & fromTime.Value.ToString("yyyy-MM-ddTHH:mm:ss"))
        If toTime.HasValue Then queryParams.Add("to=" & toTime.Value.ToString("yyyy-MM-ddTHH:mm:ss"))
        If recMode.HasValue Then queryParams.Add("recMode=" & recMode.Value)

        ' For example, start 0, limit 50 and jobNo "A 1" give base +
        ' "/api/log?start=0&limit=50&jobNo=A%201".
        Dim url As String = _baseUrl & "/api/log?" & String.Join("&", queryParams)

        Dim response = _client.GetAsync(url).Result
        Dim apiResult = response.Content.ReadAsStringAsync().Result
        Dim result = JsonConvert.DeserializeObject(Of LogQueryResponse)(apiResult)

        ' This is the only method here that checks for a Nothing parse result. It returns Nothing
        ' rather than an empty list, so callers must handle both cases.
        If result Is Nothing Then
            Return Nothing
        ElseIf result.Code <> 200 Then
            ' Uses the device's own Message text instead of GetDeviceErrorMessage.
            Throw New Exception("Error: " & result.Message)
        End If

        Return If(result.Records, New List(Of DeviceLogRecord))
    End Function

    '----------------------------------------- Device Action -----------------------------------------
    Public Function StartCapture(jobNo As String) As String
        ' Sends the same payload as CaptureTemplate, but returns the raw body with no Code check,
        ' leaving interpretation to the caller.
        Dim payload = New With {.taskId = 1, .jobNo = jobNo, .captureMode = 7, .callbackType = 0}
        Dim json = JsonConvert.SerializeObject(payload)
        Dim response = _client.PostAsync($"{_baseUrl}/api/capture/start",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Return response.Content.ReadAsStringAsync().Result
    End Function

    Public Function CancelCapture() As Boolean
        ' The POST carries no body; only the path selects the action.
        Dim response = _client.PostAsync($"{_baseUrl}/api/capture/cancel", Nothing).Result
        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function


    Public Function RestartDevice() As Boolean
        ' Follows the same bodiless POST pattern as CancelCapture, with a non-200 Code returning
        ' False.
        Dim response = _client.PostAsync($"{_baseUrl}/api/restartmachine", Nothing).Result
        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function ResetDevice() As Boolean
        ' Same bodiless POST pattern; a non-200 Code returns False.
        Dim response = _client.PostAsync($"{_baseUrl}/api/reset", Nothing).Result
        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function OpenRelay() As Boolean
        ' Same bodiless POST pattern; a non-200 Code returns False.
        Dim response = _client.PostAsync($"{_baseUrl}/api/openrelay", Nothing).Result
        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    Public Function SetHeartbeat(url As String) As Boolean
        ' url is sent unchanged in a JSON field named "url".
        Dim data = New With {.url = url}
        Dim json = JsonConvert.SerializeObject(data)
        Dim response = _client.PostAsync($"{_baseUrl}/api/heart",
            New StringContent(json, Encoding.UTF8, "application/json")).Result

        Dim result = JsonConvert.DeserializeObject(Of ApiResult)(response.Content.ReadAsStringAsync().Result)
        Return result.Code = 200
    End Function

    ''' <summary>
    ''' Provides the short messages used by the throwing methods in this class, except
    ''' GetLogsFiltered. Unlisted codes fall to the Else branch, so 404 gives "Unknown error (404)".
    ''' </summary>
    Public Function GetDeviceErrorMessage(code As Integer) As String
        Select Case code
            Case 200 : Return "Success"
            Case 400 : Return "Parameter error"
            Case 500 : Return "Device internal error"
            Case 501 : Return "Device busy"
            Case 710 : Return "User already exists"
            Case 711 : Return "Invalid face image"
            Case Else : Return $"Unknown error ({code})"
        End Select
    End Function
    ''' <summary>
    ''' A longer message table covering more codes. For example, 404 gets a message here but is
    ''' reported as unknown by GetDeviceErrorMessage.
    ''' </summary>
    Public Function GetDeviceErrorMessageAll(code As Integer) As String
        Select Case code
            Case 200 : Return "Success"
            Case 400 : Return "Parameter error. Please check request data."
            Case 404 : Return "Resource not found on device."
            Case 500 : Return "Internal device error."
            Case 501 : Return "Device is busy. Please retry after a few seconds."
            Case 502 : Return "Operation not supported by this device."
            Case 710 : Return "User employee number already exists."
            Case 711 : Return "Invalid face image."
            Case 712 : Return "No face detected in the image."
            Case 713 : Return "Face image quality is insufficient."
            Case 714 : Return "Failed to generate face template."
            Case 720 : Return "Face information already registered."
            Case 721 : Return "Face acquisition timed out."
            Case 722 : Return "Face acquisition cancelled."
            Case 723 : Return "Duplicate iris information detected."
            Case 724 : Return "Iris acquisition timed out."
            Case 725 : Return "Iris acquisition cancelled."
            Case 800 : Return "Please start batch issuance first."
            Case Else : Return $"Unknown device error (Code: {code})"
        End Select
    End Function

End Class

''' <summary>
''' Wraps a DeviceApi so callers can log in with default credentials, and disposing the session
''' disposes the underlying client.
''' </summary>
Public Class DeviceSession
    Implements IDisposable

    ''' <summary>
    ''' Created in the constructor and owned by the session for its lifetime.
    ''' </summary>
    Public ReadOnly Property Api As DeviceApi

    Public Sub New(deviceIp As String, Optional port As Integer = 8080)
        Api = New DeviceApi(deviceIp, port)
    End Sub

    ''' <summary>
    ''' Default credentials apply when the arguments are omitted. Failure throws from
    ''' DeviceApi.Login rather than returning False.
    ''' </summary>
    Public Function Login(Optional userId As String = "admin", Optional password As String = "admin") As Boolean
        Return Api.Login(userId, password)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the session more than once is harmless because DeviceApi guards with
        ' _disposed.
        Api.Dispose()
    End Sub

End Class
