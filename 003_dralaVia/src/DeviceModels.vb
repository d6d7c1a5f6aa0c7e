Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json

' AI-series terminals (JSON commands on TCP port 5005): the command and result shapes the device
' screens serialize, and the socket client that carries them.
Public Class _DeviceCmd(Of T)
    Public cmd As String
    Public data As T
    Public Sub New(ByVal cmd As String, ByVal data As T)
        Me.cmd = cmd
        Me.data = data
    End Sub
End Class

Public Class DeviceCmd
    Public cmd As String
    Public Sub New(ByVal cmd As String)
        Me.cmd = cmd
    End Sub
End Class

Public Class DoorStatusCmd
    Public status As String
    Public Sub New(ByVal status As String)
        Me.status = status
    End Sub
End Class

Public Class GetLogDataCmd
    Public readMark As Integer
    Public all As Integer
    Public beginTime, endTime As String
    Public clear As Byte
    Public packageId As Integer
    Public Sub New(ByVal readMark As Integer, ByVal all As Integer, ByVal beginTime As String, ByVal endTime As String, ByVal clear As Byte)
        Me.readMark = readMark
        Me.all = all
        Me.beginTime = beginTime
        Me.endTime = endTime
        Me.clear = clear
    End Sub
End Class

Public Class GetUserIdListCmd
    Public packageId As Integer
    Public Sub New(ByVal packageId As Integer)
        Me.packageId = packageId
    End Sub
End Class

Public Class GetUserInfoCmd
    Public packageId As Integer
    Public usersId As List(Of String)
    Public Sub New(ByVal packageId As Integer, ByVal usersId As IEnumerable(Of String))
        Me.packageId = packageId
        Me.usersId = If(usersId Is Nothing, New List(Of String), New List(Of String)(usersId))
    End Sub
End Class

Public Class DeleteUserInfoCmd
    Public usersCount As Integer
    Public usersId As List(Of String)
    Public Sub New(ByVal usersCount As Integer, ByVal usersId As IEnumerable(Of String))
        Me.usersCount = usersCount
        Me.usersId = If(usersId Is Nothing, New List(Of String), New List(Of String)(usersId))
    End Sub
End Class

Public Class SetUserInfoCmd(Of T)
    Public usersCount As Integer
    Public users As List(Of T)
    Public Sub New(ByVal users As List(Of T))
        Me.users = users
        usersCount = If(users Is Nothing, 0, users.Count)
    End Sub
End Class

Public Class SetUsers
    Public userId, name As String
    Public privilege As Integer
    Public card, pwd As String
    Public fps As List(Of String)
    Public photo As String
    Public face As List(Of String)
    Public faceData As String
    Public validStart, validEnd As String
    Public validFlag1, validFlag2 As Object
    Public Sub New(ByVal userId As String, ByVal name As String, ByVal privilege As Integer, ByVal card As String, ByVal pwd As String, ByVal fps As List(Of String), ByVal photo As String, ByVal face As List(Of String), ByVal faceData As String, ByVal validStart As String, ByVal validEnd As String, ByVal validFlag1 As Object, ByVal validFlag2 As Object)
        Me.userId = userId : Me.name = name : Me.privilege = privilege : Me.card = card : Me.pwd = pwd
        Me.fps = fps : Me.photo = photo : Me.face = face : Me.faceData = faceData
        Me.validStart = validStart : Me.validEnd = validEnd : Me.validFlag1 = validFlag1 : Me.validFlag2 = validFlag2
    End Sub
End Class

Public Class _ResultInfo(Of T)
    Public cmd As String
    Public result As Integer
    Public result_code As Integer
    Public result_message As String
    Public result_data As T
End Class

Public Class SetUsersErorr
    Public usersId As List(Of String)
End Class

Public Class DeviceInfo
    Public deviceId, name As String
    Public userCount, managerCount, fpCount, faceCount, logCount, maxBufferLen As Integer
End Class

Public Class Logs
    Public userId As String
    Public time As String
    Public verifyMode As Integer
    Public ioMode As Integer
    Public workCode As Integer
End Class

Public Class RecordInfo(Of T)
    Public packageId As Integer
    Public logsCount As Integer
    Public logs As T()
End Class

Public Class UserIdName
    Public userId As String
    Public name As String
End Class

Public Class UserListInfo(Of T)
    Public packageId As Integer
    Public usersCount As Integer
    Public users As T()
End Class

Public Class GetUsers
    Public userId, name As String
    Public privilege As Integer
    Public card, pwd, photo As String
    Public fps As List(Of String)
    Public face As String
    Public palm As List(Of String)
    Public validStart, validEnd As String
End Class

Public Class PersonInfo(Of T)
    Public packageId As Integer
    Public usersCount As Integer
    Public users As T()
End Class

''' <summary>Sends one JSON command to an AI-series terminal and reads its JSON answer.</summary>
Public Class SocKetClient_AISeries
    Private client As TcpClient

    Public Function SendData(ByRef data As StringBuilder, ByVal ip As String, ByVal port As String, ByVal commKey As Object) As Integer
        Try
            Close()
            client = New TcpClient()
            client.Connect(ip.Trim(), CInt(port))
            client.ReceiveTimeout = 10000
            Dim body As Byte() = Encoding.UTF8.GetBytes(data.ToString())
            Dim header As Byte() = BitConverter.GetBytes(body.Length)
            client.GetStream().Write(header, 0, 4)
            client.GetStream().Write(body, 0, body.Length)
            Return 0
        Catch ex As Exception
            Close()
            Return -1
        End Try
    End Function

    Public Function Recive(ByRef data As StringBuilder, ByVal flag As String) As Integer
        If client Is Nothing Then Return -1
        Try
            Dim s = client.GetStream()
            Dim header(3) As Byte
            ReadAll(s, header)
            Dim body(BitConverter.ToInt32(header, 0) - 1) As Byte
            ReadAll(s, body)
            data.Clear()
            data.Append(Encoding.UTF8.GetString(body))
            Return 0
        Catch ex As Exception
            Return -1
        Finally
            Close()
        End Try
    End Function

    ''' <summary>Bytes one user takes in a SetUserInfo command, to keep a batch under the device's buffer.</summary>
    Public Function CalculatedLength(ByVal user As Object) As Integer
        Return Encoding.UTF8.GetByteCount(JsonConvert.SerializeObject(user))
    End Function

    Private Shared Sub ReadAll(ByVal s As IO.Stream, ByVal buf As Byte())
        Dim got As Integer = 0
        While got < buf.Length
            Dim n As Integer = s.Read(buf, got, buf.Length - got)
            If n <= 0 Then Throw New IO.EndOfStreamException()
            got += n
        End While
    End Sub

    Private Sub Close()
        If client IsNot Nothing Then client.Close()
        client = Nothing
    End Sub
End Class

''' <summary>The JSON a face terminal posts to the real-time listener for one punch.</summary>
Public Class MonitoringLogs
    Public userId As String
    Public time As String
    Public verifyMode As String
    Public deviceId As String
End Class

''' <summary>One punch of the real-time HTTP record callback.</summary>
Public Class RecordCallbackPunch
    ''' <summary>Card, paycode, punch time, in/out, name and machine number of the punch.</summary>
    Public CardNo, Paycode, PunchTime, InOut, EmpName, MachineNo As String

    ''' <summary>Copies the punch to the parallel database (run on its own thread).</summary>
    Public Sub CopyToParallel()
        Common.parallelInsert(CardNo, Paycode, Convert.ToDateTime(PunchTime), InOut, "N", EmpName, MachineNo, "0")
    End Sub
End Class

<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
Public Structure GENERALDATE
    Public Year As Short
    Public Month As Byte
    Public Day As Byte
End Structure

<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)>
Public Structure SYS_BELL
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=24)> Public BellTime As Byte()
End Structure

<Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)>
Public Structure WorkingShift
    Public StartHour, StartMinute, EndHour, EndMinute As Byte
End Structure

''' <summary>General-log verify and alarm codes of the FK devices, as XtraDevice shows them.</summary>
Public Enum Glog_Mode
    GLOG_FP_VERIFY = 1
    GLOG_PASSWORD_VERIFY = 2
    GLOG_CARD_VERIFY = 3
    GLOG_FP_PASSWORD = 4
    GLOG_FPCARD_VERIFY = 5
    GLOG_CARD_PASSWORD = 6
    GLOG_FP_CARD_PASSWORD = 7
    GLOG_FACE_VERIFY = 20
    GLOG_FACECARD_VERIFY = 21
    GLOG_FACE_PASSWORD = 22
    GLOG_FACE_CARD_PASSWORD = 23
    GLOG_FACEFP_VERIFY = 24
    GLOG_KEY_PROG_OPEN = 51
    GLOG_KEY_PROG_CLOSE = 52
    GLOG_KEY_PROG_LOCK = 53
    GLOG_KEY_HAND_LOCK = 54
    GLOG_KEY_AUTO_RECOVER = 55
    GLOG_ALARM_ILLEGAL_OPEN = 101
    GLOG_ALARM_LOCK_OVER = 102
    GLOG_ALARM_TAMPER_DETECT = 103
    GLOG_ALARM_DURESS = 104
End Enum

''' <summary>Enroll slots of the FK template screen: fingers 1-10, then password, card, face and vein.</summary>
Public Enum FingerMenuEnum
    USERFINGER_1 = 0
    USERFINGER_10 = 9
    PASSWORD = 10
    CARDNUMBER = 11
    FACE = 12
    VEIN_BACKUP_NUM = 20
End Enum

''' <summary>Enroll data kept beside the program (EnrollData.xml) for the Bio-2 template screen.</summary>
Public Class EnrollData
    Public Shared DataModule As EnrollData
    Private ReadOnly file As String

    Public Sub New(ByVal folder As String)
        file = IO.Path.Combine(folder, "EnrollData.xml")
    End Sub

    Public Function GetEnrollDatas() As DataSet
        Dim ds As New DataSet("EnrollDatas")
        If IO.File.Exists(file) Then ds.ReadXml(file)
        Return ds
    End Function
End Class

Namespace AcsDemo
    ''' <summary>Hikvision access-event type codes by name, for the event search of XtraDevice.</summary>
    Public Class GetAcsEventType
        Public Shared Function ReturnMajorTypeValue(ByVal name As String) As UInteger
            Select Case name
                Case "Alarm" : Return 1
                Case "Exception" : Return 2
                Case "Operation" : Return 3
                Case "Event" : Return 5
                Case Else : Return 0
            End Select
        End Function

        Public Shared Function ReturnMinorTypeValue(ByVal name As String) As UInteger
            Return 0
        End Function
    End Class
End Namespace

Namespace EventByDeploy
    ''' <summary>Names the minor type of a Hikvision log entry for the real-time list.</summary>
    Public Class TypeMap
        Public Shared Sub AlarmMinorTypeMap(ByVal log As AscDemo.CHCNetSDK.NET_DVR_LOG_V30, ByRef info As String)
            info = "Alarm " & log.dwMinorType
        End Sub
        Public Shared Sub ExceptionMinorTypeMap(ByVal log As AscDemo.CHCNetSDK.NET_DVR_LOG_V30, ByRef info As String)
            info = "Exception " & log.dwMinorType
        End Sub
        Public Shared Sub OperationMinorTypeMap(ByVal log As AscDemo.CHCNetSDK.NET_DVR_LOG_V30, ByRef info As String)
            info = "Operation " & log.dwMinorType
        End Sub
        Public Shared Sub EventMinorTypeMap(ByVal log As AscDemo.CHCNetSDK.NET_DVR_LOG_V30, ByRef info As String)
            info = "Event " & log.dwMinorType
        End Sub
    End Class
End Namespace

Namespace Smackbio
    Public Delegate Function TimeLogCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal logTime As DateTime, ByVal userID As Long, ByVal doorID As Integer, ByVal attendanceStatus As String, ByVal logVerifyMode As String, ByVal jobCode As Integer, ByVal antipass As String, ByVal photo As Byte(), ByVal body_temperature_100 As Integer, ByVal mood As Integer) As Boolean
    Public Delegate Function AdminLogCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal logTime As DateTime, ByVal adminID As Long, ByVal userID As Long, ByVal action As String, ByVal result As Integer) As Boolean
    Public Delegate Function AlarmLogCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal logTime As DateTime, ByVal userID As Long, ByVal doorID As Integer, ByVal alarmType As String) As Boolean
    Public Delegate Sub PingCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer)
    Public Delegate Function VerifyRequestCallback(ByVal terminalType As String, ByVal terminalID As Integer, ByVal serialNumber As String, ByVal transactionID As Integer, ByVal userID As Long) As Boolean

    ''' <summary>
    ''' Listens for Bio-2 terminals pushing their logs: each line a terminal sends is one JSON message
    ''' whose "type" (time, admin, alarm, ping, verify) picks the callback; the answer goes back as "OK" or "NG".
    ''' </summary>
    Public Class LogServer
        Implements IDisposable
        Private ReadOnly listener As TcpListener
        Private ReadOnly onTime As TimeLogCallback, onAdmin As AdminLogCallback, onAlarm As AlarmLogCallback, onPing As PingCallback, onVerify As VerifyRequestCallback

        Public Sub New(ByVal port As UShort, ByVal onTime As TimeLogCallback, ByVal onAdmin As AdminLogCallback, ByVal onAlarm As AlarmLogCallback, ByVal onPing As PingCallback, ByVal onVerify As VerifyRequestCallback)
            Me.onTime = onTime : Me.onAdmin = onAdmin : Me.onAlarm = onAlarm : Me.onPing = onPing : Me.onVerify = onVerify
            listener = New TcpListener(IPAddress.Loopback, port)
            listener.Start()
            Dim t As New Thread(AddressOf Accept) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub Accept()
            Try
                While True
                    Dim c As TcpClient = listener.AcceptTcpClient()
                    Dim t As New Thread(Sub() Serve(c)) With {.IsBackground = True}
                    t.Start()
                End While
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Serve(ByVal c As TcpClient)
            Try
                Using c
                    Dim r As New IO.StreamReader(c.GetStream()), w As New IO.StreamWriter(c.GetStream()) With {.AutoFlush = True}
                    Dim line As String = r.ReadLine()
                    While line IsNot Nothing
                        If line.Trim() <> "" Then w.WriteLine(If(Handle(Linq.JObject.Parse(line)), "OK", "NG"))
                        line = r.ReadLine()
                    End While
                End Using
            Catch ex As Exception
            End Try
        End Sub

        Private Function Handle(ByVal j As Linq.JObject) As Boolean
            Dim kind As String = CStr(j("terminalType")), id As Integer = CInt(If(j("terminalID"), 0)), sn As String = CStr(j("serialNumber")), tr As Integer = CInt(If(j("transactionID"), 0))
            Dim t As DateTime = If(j("logTime") Is Nothing, Now, CDate(j("logTime")))
            Dim user As Long = CLng(If(j("userID"), 0))
            Select Case CStr(j("type"))
                Case "time" : Return onTime(kind, id, sn, tr, t, user, CInt(If(j("doorID"), 0)), CStr(j("attendanceStatus")), CStr(j("verifyMode")), CInt(If(j("jobCode"), 0)), CStr(j("antipass")), Nothing, CInt(If(j("temperature"), 0)), 0)
                Case "admin" : Return onAdmin(kind, id, sn, tr, t, CLng(If(j("adminID"), 0)), user, CStr(j("action")), CInt(If(j("result"), 0)))
                Case "alarm" : Return onAlarm(kind, id, sn, tr, t, user, CInt(If(j("doorID"), 0)), CStr(j("alarmType")))
                Case "verify" : Return onVerify(kind, id, sn, tr, user)
                Case Else
                    onPing(kind, id, sn, tr)
                    Return True
            End Select
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Stop()
        End Sub
    End Class
End Namespace
