' Wraps a device's HTTP JSON API and also receives records that the device pushes back. Each call
' posts or gets against a base URL built from the device IP and port, blocks on the async result,
' and deserializes the reply into an IRISModel type. Most methods then check the body's code field
' for 200 and either return a Boolean or throw. Login puts a bearer token on the shared
' HttpClient, so every later request from the same instance carries it. Iris enrollment takes
' three calls in order: StartIrisCapture, then ParseIrisCapture on its returned JSON, then
' AddUserWithIris.
Imports System.Net.Http
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Net
Imports System.IO

Public Class DeviceApiClient

    ''' <summary>
    ''' Holds scheme, host and port with no trailing slash, so each method appends its own
    ''' "/api/..." path.
    ''' </summary>
    Private ReadOnly _baseUrl As String
    Private _token As String
    ''' <summary>
    ''' One client is shared by every request, so the Authorization header that Login sets on
    ''' DefaultRequestHeaders applies to all later calls.
    ''' </summary>
    Private ReadOnly _client As HttpClient
    Private _disposed As Boolean = False
    ''' <summary>
    ''' Created by StartPunchListener and read by ListenLoop and StopListen; StopListen cancels the
    ''' token and stops the listener so the loop can end.
    ''' </summary>
    Private _listener As HttpListener
    Private _listenerCts As CancellationTokenSource
    ' Constructor
    Public Sub New(deviceIp As String, Optional port As Integer = 8080)
        _baseUrl = $"http://{deviceIp}:{port}"
        _client = New HttpClient()
        ' A request that runs past 60 seconds faults its task, and the blocking .Result used
        ' throughout then throws an AggregateException.
        _client.Timeout = TimeSpan.FromSeconds(60)
    End Sub

    ''' <summary>
    ''' The "+" host wildcard binds every host name on the port; on Windows, Start throws
    ''' HttpListenerException unless the process may register that prefix.
    ''' </summary>
    Public Sub StartPunchListener(port As Integer)

        _listener = New HttpListener()
        _listener.Prefixes.Add($"http://+:{port}/attendance/push/")
        _listener.Start()
        _listenerCts = New CancellationTokenSource()

        ' Returns at once; the Async Sub loop keeps running in the background and its task is
        ' never observed.
        Task.Run(Sub() ListenLoop(_listenerCts.Token))

    End Sub

    ''' <summary>
    ''' Cancelling first matters: Stop makes the pending GetContextAsync fault, the loop swallows
    ''' that fault, and the next token check then ends the loop. The null-conditional calls let this
    ''' run before the listener was ever started.
    ''' </summary>
    Public Sub StopListen()
        Try
            _listenerCts?.Cancel()
            _listener?.Stop()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole request body as text and deserializes it. It replies 200 with a fixed
    ''' success JSON, or 500 with no body if reading or deserializing throws.
    ''' </summary>
    Private Sub ProcessRequest(ctx As HttpListenerContext)
        Try
            Using reader = New StreamReader(ctx.Request.InputStream)
                Dim json = reader.ReadToEnd()
                Dim model = JsonConvert.DeserializeObject(Of IRISModel.RecognitionPushModel)(json)
            End Using

            ctx.Response.StatusCode = 200
            Dim okJson = "{""code"":200,""msg"":""success"",""content"":null}"
            Dim bytes = Encoding.UTF8.GetBytes(okJson)
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        Catch ex As Exception
            ctx.Response.StatusCode = 500
        Finally
            ' Closing the output stream in Finally sends the response, so the device gets a reply
            ' on both paths.
            ctx.Response.OutputStream.Close()
        End Try
    End Sub


#Region "Login"

    ''' <summary>
    ''' Posts {"userid","password"} and judges success by the body's code field rather than the HTTP
    ''' status. On code 200 it stores "Bearer &lt;token&gt;" for every later call; otherwise it
    ''' throws with the device's message.
    ''' </summary>
    Public Sub Login(userId As String, password As String)
        Dim body = New With {.userid = userId, .password = password}
        Dim json = JsonConvert.SerializeObject(body)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        ' .Result blocks the calling thread until the request finishes; every API method in this
        ' class uses the same pattern.
        Dim response = _client.PostAsync($"{_baseUrl}/api/login", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result

        Dim loginResponse = JsonConvert.DeserializeObject(Of IRISModel.LoginResponse)(result)
        If loginResponse.Code <> 200 Then
            Throw New Exception("Login failed: " & loginResponse.Message)
        End If

        _client.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Bearer", loginResponse.Token)
    End Sub

#End Region

#Region "Version Info"

    ''' <summary>
    ''' Returns only the version name; neither the HTTP status nor the body code is checked here.
    ''' </summary>
    Public Function GetVersion() As String
        Dim response = _client.GetAsync($"{_baseUrl}/api/version").Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim versionResponse = JsonConvert.DeserializeObject(Of IRISModel.VersionResponse)(result)
        Return versionResponse.Content.VersionName
    End Function

    Public Function GetDeviceTime() As String

        Dim response = _client.GetAsync($"{_baseUrl}/api/datetime").Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim timeResponse = JsonConvert.DeserializeObject(Of IRISModel.DeviceTimeResponse)(result)
        ' Joins the device's date and time strings with one space, exactly as the device sent
        ' them.
        Dim formattedDateTime As String = $"{timeResponse.Content.Date} {timeResponse.Content.Time}"
        Return formattedDateTime
    End Function

    ''' <summary>
    ''' For a time of 3:05:09 PM, the "HH" format sends "15:05:09". timeZone is passed through
    ''' unchanged, and a non-200 code returns False instead of throwing.
    ''' </summary>
    Public Function SetDeviceTime(dt As DateTime, timeZone As String) As Boolean
        ' The brackets are needed because Date is a Visual Basic keyword; the JSON key is still
        ' "date".
        Dim body = New With {.[date] = dt.ToString("yyyy-MM-dd"), .time = dt.ToString("HH:mm:ss"), .tz = timeZone}
        Dim json = JsonConvert.SerializeObject(body)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/datetime", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)
        Return apiResult.Code = 200
    End Function

#End Region

#Region "Device Info"

    ''' <summary>
    ''' Returns the raw JSON body unparsed, from the same path that EnablePunchPush posts to.
    ''' </summary>
    Public Function GetDeviceParameters() As String
        Dim response = _client.GetAsync($"{_baseUrl}/api/deviceconfig").Result
        Dim result = response.Content.ReadAsStringAsync().Result

        Return result
    End Function

#End Region

#Region "Service"

    ''' <summary>
    ''' Sends deviceId as decId with open and needClose both True, and returns whether the body code
    ''' is 200.
    ''' </summary>
    Public Function OpenRelay(deviceId As Integer) As Boolean
        Dim url As String = $"{_baseUrl}/api/openrelay"

        Dim payload = New With {.decId = deviceId, .open = True, .needClose = True}
        Dim json As String = JsonConvert.SerializeObject(payload)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync(url, content).Result
        Dim result = response.Content.ReadAsStringAsync().Result

        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)

        Return apiResult.Code = 200
    End Function

#End Region

#Region "User Query"

    Public Function QueryUser(jobNo As String) As IRISModel.DeviceUserRecord
        ' Escaping keeps characters such as "&" from breaking the query; "A&B" is sent as "A%26B".
        Dim url As String = $"{_baseUrl}/api/user/query?jobNo={Uri.EscapeDataString(jobNo)}"
        Dim response = _client.GetAsync(url).Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim userResponse = JsonConvert.DeserializeObject(Of IRISModel.UserQueryResponse)(result)

        If userResponse.Code <> 200 Then Throw New Exception(userResponse.Message)

        Return userResponse.Record
    End Function

#End Region

#Region "Log View"

    ''' <summary>
    ''' start and limit are always sent, and each filter is added only when supplied. For example,
    ''' start 0, limit 50 and jobNo "7" give "/api/log?start=0&amp;limit=50&amp;jobNo=7".
    ''' </summary>
    Public Function GetLogs(start As Integer, limit As Integer, Optional jobNo As String = Nothing, Optional fromTime As DateTime? = Nothing, Optional toTime As DateTime? = Nothing, Optional recMode As Integer? = Nothing) As List(Of IRISModel.DeviceLogRecord)
        Dim query As New List(Of String)
        query.Add($"start={start}")
        query.Add($"limit={limit}")

        ' An empty or whitespace-only jobNo is treated as no filter.
        If Not String.IsNullOrWhiteSpace(jobNo) Then
            query.Add($"jobNo={Uri.EscapeDataString(jobNo)}")
        End If
        If fromTime.HasValue Then
            ' The time is formatted with a literal "T" separator and no UTC offset, so it is sent
            ' as local wall time.
            query.Add($"from={fromTime.Value:yyyy-MM-ddTHH:mm:ss}")
        End If
        If toTime.HasValue Then
            query.Add($"to={toTime.Value:yyyy-MM-ddTHH:mm:ss}")
        End If
        If recMode.HasValue Then
            query.Add($"recMode={recMode.Value}")
        End If

        Dim fullUrl As String = $"{_baseUrl}/api/log?{String.Join("&", query)}"

        Dim response = _client.GetAsync(fullUrl).Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim logResponse = JsonConvert.DeserializeObject(Of IRISModel.LogQueryResponse)(result)

        If logResponse.Code <> 200 Then
            Throw New Exception(logResponse.Message)
        End If

        ' A missing Records list becomes an empty list, so callers can iterate without a null
        ' check.
        Return If(logResponse.Records, New List(Of IRISModel.DeviceLogRecord))
    End Function

#End Region

#Region "Add User"

#Region "Add User With Face"

    Public Function AddUserFace(jobNo As String, empName As String, faceBase64 As String) As Boolean
        ' Construct user request body
        Dim userData = New With {
        .jobNo = jobNo,
        .empName = empName,
        .cardNo = "",
        .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
        .isAdmin = False,
        .bioMode = 1,
        .imageMode = 1,
        .face = New With {.operation = 1, .faceVersion = "1.3.0", .faceCode = "", .imageCode = faceBase64, .quality = 0, .matchRS = 80},
        .reserved = ""
        }

        ' bioMode 1 is "Face" in GetBioModeDescription, and the Base64 image travels in
        ' face.imageCode. Unlike AddUserBasic, a non-200 code returns False instead of throwing.
        Dim json = JsonConvert.SerializeObject(userData)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")
        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)

        Return apiResult.Code = 200
    End Function

#End Region

    ''' <summary>
    ''' bioMode 0 is "No Biometrics". Because failure throws, the only value this can return is
    ''' True.
    ''' </summary>
    Public Function AddUserBasic(jobNo As String, empName As String, Optional isAdmin As Boolean = False) As Boolean
        Dim user = New With {
            .jobNo = jobNo,
            .empName = empName,
            .cardNo = "",
            .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
            .isAdmin = isAdmin,
            .bioMode = 0,
            .imageMode = 0,
            .reserved = ""
        }
        Dim json = JsonConvert.SerializeObject(user)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result

        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)

        If apiResult.Code <> 200 Then Throw New Exception("AddUser failed: " & apiResult.Message)
        Return True
    End Function

#Region "Add User With Iris"

    'Describing Iris Capture and add steps
    Public Function StartIrisCapture(jobNo As String, Optional taskId As Integer = 1) As String
        ' First step of iris enrollment. It returns the raw response body, which the caller passes
        ' to ParseIrisCapture.
        Dim payload = New With {
        .taskId = taskId,
        .jobNo = jobNo,
        .captureMode = 6,
        .callbackType = 0
    }

        Dim json = JsonConvert.SerializeObject(payload)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/capture/start", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result

        ' Only the HTTP status is checked here; the body's own code is checked later in
        ' ParseIrisCapture.
        If response.StatusCode <> HttpStatusCode.OK Then Throw New Exception("Capture start failed")

        Return result
    End Function

    ''' <summary>
    ''' Throws with the device message on a non-200 code; otherwise returns the nested iris data for
    ''' AddUserWithIris.
    ''' </summary>
    Public Function ParseIrisCapture(json As String) As IRISModel.IrisData
        Dim resp = JsonConvert.DeserializeObject(Of IRISModel.IrisCaptureResponse)(json)
        If resp.Code <> 200 Then Throw New Exception("Iris capture failed: " & resp.Message)
        Return resp.Content.Iris
    End Function

    ''' <summary>
    ''' Copies the version and all four code and quality pairs into a nested iris object. bioMode 6
    ''' maps to "Right Eye + Left Eye" in GetBioModeDescription.
    ''' </summary>
    Public Function AddUserWithIris(jobNo As String, empName As String, iris As IRISModel.IrisData) As Boolean
        Dim user = New With {
        .jobNo = jobNo,
        .empName = empName,
        .cardNo = "",
        .entryTime = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"),
        .isAdmin = False,
        .bioMode = 6, 'iris
        .imageMode = 0,
        .iris = New With {
            .irisVersion = iris.IrisVersion,
            .irisCodeLeft1 = iris.IrisCodeLeft1,
            .irisCodeLeft2 = iris.IrisCodeLeft2,
            .irisCodeRight1 = iris.IrisCodeRight1,
            .irisCodeRight2 = iris.IrisCodeRight2,
            .irisQualityLeft1 = iris.IrisQualityLeft1,
            .irisQualityLeft2 = iris.IrisQualityLeft2,
            .irisQualityRight1 = iris.IrisQualityRight1,
            .irisQualityRight2 = iris.IrisQualityRight2
        },
        .reserved = ""
    }

        Dim json = JsonConvert.SerializeObject(user)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/user/add", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result

        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)
        If apiResult.Code <> 200 Then Throw New Exception("AddUserWithIris failed: " & apiResult.Message)

        Return True
    End Function

#End Region

#End Region

    ''' <summary>
    ''' Posts the upload URL with enableSendOffline set to True, and throws with the device message
    ''' when the code is not 200.
    ''' </summary>
    Public Function EnablePunchPush(uploadUrl As String) As Boolean
        Dim body = New With {.uploadUrl = uploadUrl, .enableSendOffline = True, .decId = "12345"}
        Dim json = JsonConvert.SerializeObject(body)
        Dim content As New StringContent(json, Encoding.UTF8, "application/json")

        Dim response = _client.PostAsync($"{_baseUrl}/api/deviceconfig", content).Result
        Dim result = response.Content.ReadAsStringAsync().Result
        Dim apiResult = JsonConvert.DeserializeObject(Of IRISModel.ApiResult)(result)

        If apiResult.Code <> 200 Then Throw New Exception("DeviceConfig failed: " & apiResult.Message)
        Return True
    End Function

#Region "Public MEthod"

    ''' <summary>
    ''' The values 1, 2 and 4 stand for Face, Right Eye and Left Eye, and the combinations are their
    ''' sums, for example 6 = 2 + 4. Anything outside 0 to 7, negatives included, gives "Unknown
    ''' Biometric Mode".
    ''' </summary>
    Public Function GetBioModeDescription(bioMode As Integer) As String
        Select Case bioMode
            Case 0
                Return "No Biometrics"
            Case 1
                Return "Face"
            Case 2
                Return "Right Eye"
            Case 3
                Return "Face + Right Eye"
            Case 4
                Return "Left Eye"
            Case 5
                Return "Face + Left Eye"
            Case 6
                Return "Right Eye + Left Eye"
            Case 7
                Return "Face + Right Eye + Left Eye"
            Case Else
                Return "Unknown Biometric Mode"
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Each pass awaits one request and handles it fully before accepting the next, so pushes are
    ''' served one at a time. Every exception is swallowed so that a single bad request does not end
    ''' the loop.
    ''' </summary>
    Private Async Sub ListenLoop(token As CancellationToken)
        While Not token.IsCancellationRequested
            Try
                Dim ctx As HttpListenerContext = Await _listener.GetContextAsync()
                ProcessRequest(ctx)
            Catch ex As Exception
            End Try
        End While
    End Sub

End Class
