Imports System.Runtime.InteropServices
Imports dralaVia.AscDemo

' The Common members that talk to attendance devices, and the saving of what they read into MachineRawPunch.
Partial Public Class Common

    Public Shared Function HikvisionLogin(ByVal ip As String, ByVal user As String, ByVal password As String, ByRef deviceInfo As CHCNetSDK.NET_DVR_DEVICEINFO_V40, ByRef userID As Integer, ByRef message As String) As Boolean
        Try
            Dim login As New CHCNetSDK.NET_DVR_USER_LOGIN_INFO With {.sDeviceAddress = If(ip, "").Trim, .wPort = 8000, .sUserName = user, .sPassword = password}
            userID = CHCNetSDK.NET_DVR_Login_V40(login, deviceInfo)
            message = If(userID < 0, "Login failed, error " & CHCNetSDK.NET_DVR_GetLastError(), "")
        Catch ex As Exception
            userID = -1
            message = ex.Message
        End Try
        Return userID >= 0
    End Function

    Public Shared Function HikvisionLogOut(ByVal userID As Integer) As Boolean
        Try
            Return CHCNetSDK.NET_DVR_Logout_V30(userID)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function initClientEF45(ByVal ip As String) As AlraTo.UMXClient.Client
        Return New AlraTo.UMXClient.Client(If(ip, "").Trim, "", False)
    End Function

    Public Shared Function GetStrLogTime(ByVal t As CHCNetSDK.NET_DVR_TIME) As String
        Return String.Format("{0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", t.dwYear, t.dwMonth, t.dwDay, t.dwHour, t.dwMinute, t.dwSecond)
    End Function

    ''' <summary>TrueFace terminals take a card number as its hexadecimal text; other text stays as it is.</summary>
    Public Shared Function ConvertCardToTrueFace(ByVal card As String) As String
        Dim n As Long
        If Long.TryParse(If(card, "").Trim, n) Then Return n.ToString("X8")
        Return card
    End Function

    Public Shared Function HexToByte(ByVal hex As String) As Byte()
        Dim s As String = If(hex, "").Replace(" ", "").Replace("-", "")
        Dim b(s.Length \ 2 - 1) As Byte
        For i As Integer = 0 To b.Length - 1
            b(i) = Convert.ToByte(s.Substring(i * 2, 2), 16)
        Next
        Return b
    End Function

    ''' <summary>Nothing has to be set on the terminal before an upload in this build.</summary>
    Public Shared Sub SetCGI(ByVal ip As String)
    End Sub

    Public Shared Function ReturnResultPrint(ByVal code As Integer) As String
        Dim texts As String() = {"No support", "Successful!", "Unknown error", "Cannot Open Connection", "Write Error", "Read Error", "Parameter Error",
            "execution of command failed", "End of data", "Nonexistence data", "Memory Allocating Error", "License Error",
            "full enrolldata & can`t put enrolldata", "this ID is already  existed.", "Unknown error", "full manager & can`t put manager.", "mistake fp data version."}
        Dim i As Integer = If(code = 1, 1, If(code = 0, 0, 1 - code))
        Return If(code <= 1 AndAlso i < texts.Length, texts(i), "Unknown error")
    End Function

    Public Shared Sub ConvertStructureToByteArray(ByVal struct As Object, ByRef bytes As Byte())
        Dim size As Integer = Marshal.SizeOf(struct)
        Dim ptr As IntPtr = Marshal.AllocHGlobal(size)
        Try
            Marshal.StructureToPtr(struct, ptr, False)
            If bytes Is Nothing Then bytes = New Byte(size - 1) {}
            Marshal.Copy(ptr, bytes, 0, Math.Min(size, bytes.Length))
        Finally
            Marshal.FreeHGlobal(ptr)
        End Try
    End Sub

    Public Shared Function ConvertByteArrayToStructure(ByVal bytes As Byte(), ByVal t As Type) As Object
        Dim size As Integer = Marshal.SizeOf(t)
        If bytes Is Nothing OrElse bytes.Length < size Then Return Nothing
        Dim h As GCHandle = GCHandle.Alloc(bytes, GCHandleType.Pinned)
        Try
            Return Marshal.PtrToStructure(h.AddrOfPinnedObject(), t)
        Finally
            h.Free()
        End Try
    End Function

    Public Sub funcGetGeneralLogDataZK(ByVal enroll As Object, ByVal verifyMode As Object, ByVal inOutMode As Object, ByVal punchTime As String, ByVal workCode As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal card As String)
        SaveDevicePunch(CStr(enroll), punchTime, pur, operationType, location, fileName)
    End Sub

    Public Sub funcGetGeneralLogDataZKTemprature(ByVal enroll As Object, ByVal verifyMode As Object, ByVal temperature As String, ByVal punchTime As String, ByVal mask As String, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal card As Object)
        SaveDevicePunch(CStr(enroll), punchTime, pur, operationType, location, fileName, temperature, mask)
    End Sub

    ''' <summary>
    ''' Saves one punch read from a device: a line in the download's data file, then, for an active employee
    ''' whose PRESENTCARDNO is the (12-digit) enroll number, a row in MachineRawPunch and MachineRawPunchAll,
    ''' or in TBLCANTEEN for a canteen device. "B" (both-way) devices alternate In and Out through the day.
    ''' Returns the employee to reprocess, or Nothing.
    ''' </summary>
    Friend Shared Function SaveDevicePunch(ByVal enroll As String, ByVal punchTime As String, ByVal pur As Object, ByVal inOut As String, ByVal machineNo As Object, ByVal dataFile As String, Optional ByVal temperature As String = "", Optional ByVal mask As String = "") As AttProcessDataClass?
        Dim cardno As String = If(enroll, "").Trim
        If cardno = "" OrElse cardno = "0" Then Return Nothing
        If IsNumeric(cardno) Then cardno = Convert.ToInt64(cardno).ToString("000000000000")
        Dim punch As DateTime = Convert.ToDateTime(punchTime)
        Dim logTime As String = punch.ToString(If(AllowSeconds = "Y", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:00"))
        Dim mc As String = Convert.ToString(machineNo)
        Try
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(dataFile)))
            IO.File.AppendAllText(dataFile, cardno & " " & logTime & " " & mc & vbCrLf)
        Catch ex As Exception
        End Try
        Dim emp As DataTable = FillTable("select TblEmployee.EMPNAME, TblEmployee.PAYCODE, tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id from TblEmployee, tblEmployeeShiftMaster, EmployeeGroup" &
            " where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.ACTIVE = 'Y' and TblEmployee.PRESENTCARDNO = @p0 and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId", cardno)
        If emp.Rows.Count = 0 Then Return Nothing
        Dim paycode As String = emp.Rows(0)("PAYCODE").ToString.Trim
        Dim access As Boolean = servername = "Access"
        If Convert.ToString(pur).Trim = "C" Then
            Dim meal As String = "N", shift As String = ""
            For Each r As DataRow In FillTable("select * from tblTimeSlab").Rows
                Dim t As String = punch.ToString("HH:mm")
                If t >= Convert.ToDateTime(r("BStart").ToString).ToString("HH:mm") AndAlso t <= Convert.ToDateTime(r("BEnd").ToString).ToString("HH:mm") Then
                    meal = r("MealType").ToString.Trim : shift = r("shift").ToString.Trim : Exit For
                End If
            Next
            ExecSql("insert into TBLCANTEEN(CARDNO, OFFICEPUNCH, ISMANUAL, SHIFT, PURPOSE, ISVEG, WorkCode) VALUES(@p0,@p1,'N', @p2, @p3,'Y','')", cardno, logTime, shift, meal)
            Return Nothing
        End If
        Dim direction As String = If(inOut, "").Trim
        If direction = "B" Then
            Dim n As Integer = CInt(FillTable(If(access, "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = @p1",
                "select count (CARDNO) from MachineRawPunch where CARDNO = @p0 and convert(varchar, OFFICEPUNCH, 23) = @p1"), cardno, punch.ToString("yyyy-MM-dd")).Rows(0)(0))
            direction = If(n Mod 2 = 0, "I", "O")
        End If
        Dim sameTime As String = If(access, "FORMAT(OFFICEPUNCH,'yyyy-MM-dd HH:mm:ss') = @p2", "OFFICEPUNCH = @p2")
        If FillTable("select * from MachineRawPunch where CARDNO = @p0 and " & sameTime.Replace("@p2", "@p1"), cardno, logTime).Rows.Count > 0 Then
            For Each t As String In {"MachineRawPunch", "MachineRawPunchAll"}
                ExecSql("update " & t & " set PAYCODE=@p0 where CARDNO=@p1 and " & sameTime & " and PAYCODE=''", paycode, cardno, logTime)
            Next
        Else
            For Each t As String In {"MachineRawPunch", "MachineRawPunchAll"}
                ExecSql("insert into " & t & " ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal]) values(@p0,@p1,'N','N','',@p2,@p3,@p4,@p5,@p6,'')",
                        cardno, logTime, mc, direction, paycode, If(temperature, ""), If(mask, ""))
            Next
        End If
        If IsParallel = "Y" Then parallelInsert(enroll, paycode, punch, direction, "N", emp.Rows(0)("EMPNAME").ToString.Trim, mc, If(temperature, ""))
        Return New AttProcessDataClass With {.paycode = paycode, .GrpId = emp.Rows(0)("Id").ToString, .ISROUNDTHECLOCKWORK = emp.Rows(0)("ISROUNDTHECLOCKWORK").ToString.Trim}
    End Function

    ''' <summary>Reprocesses attendance from fromDate for each employee that got punches, as the ZK download does.</summary>
    Friend Shared Sub ProcessDevicePunches(ByVal punches As IEnumerable(Of AttProcessDataClass), ByVal fromDate As DateTime)
        Dim c As New Common
        For Each p As AttProcessDataClass In punches.Distinct()
            c.Remove_Duplicate_Punches(fromDate, p.paycode, p.GrpId)
            If p.ISROUNDTHECLOCKWORK = "Y" Then
                c.Process_AllRTC(fromDate.AddDays(-1), Now, p.paycode, p.paycode, p.GrpId)
            Else
                c.Process_AllnonRTC(fromDate, Now, p.paycode, p.paycode, p.GrpId)
                If EmpGrpArr(CInt(p.GrpId)).SHIFTTYPE = "M" Then c.Process_AllnonRTCMulti(fromDate, Now, p.paycode, p.paycode, p.GrpId)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads a device's general log through an SDK's calls and saves each record. nextLog returns
    ''' {enroll, time} or Nothing at the end. Returns "Success" or the reason it stopped.
    ''' </summary>
    Private Shared Function DownloadDeviceLog(ByVal connect As Func(Of Boolean), ByVal serial As Func(Of String), ByVal load As Func(Of Boolean), ByVal nextLog As Func(Of Object()),
                                              ByVal finish As Action(Of Boolean), ByVal clear As Boolean, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String) As String
        Try
            If Not connect() Then Return "Unable to connect device"
            Dim ok As Boolean = False
            Try
                Dim sn As String = If(serial Is Nothing, Nothing, serial())
                If sn IsNot Nothing AndAlso Not license.DeviceSerialNo.Contains(sn.Trim) Then Return "Invalid Serial number " & sn
                If Not load() Then Return "No logs read"
                Dim punches As New List(Of AttProcessDataClass)
                Dim first As DateTime = Now
                Dim rec As Object() = nextLog()
                While rec IsNot Nothing
                    Dim t As DateTime = Convert.ToDateTime(rec(1))
                    If t < first Then first = t
                    Dim p = SaveDevicePunch(Convert.ToString(rec(0)), t.ToString("yyyy-MM-dd HH:mm:ss"), pur, operationType, location, fileName)
                    If p.HasValue Then punches.Add(p.Value)
                    rec = nextLog()
                End While
                ExecSql("UPDATE tblMachine set [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@p0", Convert.ToString(location))
                ProcessDevicePunches(punches, first)
                ok = True
            Finally
                finish(ok AndAlso clear)
            End Try
            Return "Success"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Shared Function DownloadFK(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal timeOut As Integer, ByVal licence As Integer, ByVal newVal As Integer, ByVal clear As Boolean, ByVal checkSerial As Boolean,
                                       ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String) As String
        Dim h As Integer
        Dim stringID As Boolean
        Return DownloadDeviceLog(
            Function()
                h = mdlFunction_VF.FK_ConnectNet(machineNo, ip, port, timeOut, 0, 0, licence)
                If h <= 0 Then Return False
                mdlFunction_VF.FK_EnableDevice(h, 0)
                stringID = mdlFunction_VF.FK_GetIsSupportStringID(h) = 1
                Return True
            End Function,
            If(checkSerial, Function()
                                Dim sn As String = ""
                                mdlFunction_VF.FK_GetProductData(h, 1, sn)
                                Return sn
                            End Function, Nothing),
            Function() mdlFunction_VF.FK_LoadGeneralLogData(h, newVal) = RUN_SUCCESS,
            Function()
                Dim verify, io As Integer, t As DateTime
                If stringID Then
                    Dim id As String = ""
                    If mdlFunction_VF.FK_GetGeneralLogData_StringID(h, id, verify, io, t) <> RUN_SUCCESS Then Return Nothing
                    Return New Object() {id.Trim, t}
                End If
                Dim n As Integer
                If mdlFunction_VF.FK_GetGeneralLogData(h, n, verify, io, t) <> RUN_SUCCESS Then Return Nothing
                Return New Object() {n, t}
            End Function,
            Sub(empty)
                If empty Then mdlFunction_VF.FK_EmptyGeneralLogData(h)
                mdlFunction_VF.FK_EnableDevice(h, 1)
                mdlFunction_VF.FK_DisConnect(h)
            End Sub, clear, pur, operationType, location, fileName)
    End Function

    Public Function funcGetGeneralLogData(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal connectTimeOut As Long, ByVal card As Long, ByVal timeOut As Integer, ByVal licence As Long, ByVal newVal As Integer, ByVal clear As Boolean,
                                          ByVal inout As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal flag As Boolean) As String
        Return DownloadFK(machineNo, ip, port, CInt(connectTimeOut), CInt(licence), newVal, clear, True, pur, operationType, location, fileName)
    End Function

    Public Function funcGetGeneralLogData_VF(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal connectTimeOut As Long, ByVal card As Long, ByVal timeOut As Integer, ByVal licence As Long, ByVal newVal As Integer, ByVal clear As Boolean,
                                             ByVal inout As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal flag As Boolean) As String
        Return DownloadFK(machineNo, ip, port, CInt(connectTimeOut), CInt(licence), newVal, clear, True, pur, operationType, location, fileName)
    End Function

    Public Function funcGetGeneralLogData_f9(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal connectTimeOut As Long, ByVal card As Long, ByVal timeOut As Integer, ByVal licence As Long, ByVal newVal As Integer, ByVal clear As Boolean,
                                             ByVal inout As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal flag As Boolean) As String
        Return DownloadFK(machineNo, ip, port, CInt(connectTimeOut), CInt(licence), newVal, clear, False, pur, operationType, location, fileName)
    End Function

    Public Function funcGetGeneralLogData_ATF686n(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal connectTimeOut As Long, ByVal card As Long, ByVal timeOut As Integer, ByVal licence As Long, ByVal newVal As Integer, ByVal clear As Boolean,
                                                  ByVal inout As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal flag As Boolean) As String
        Dim h As Integer
        Return DownloadDeviceLog(
            Function()
                h = mdlFunction_Atf686n.ST_ConnectNet(machineNo, ip, port, CInt(connectTimeOut), 0, 0, CInt(licence))
                If h <= 0 Then Return False
                mdlFunction_Atf686n.ST_EnableDevice(h, 0)
                Return True
            End Function, Nothing,
            Function() mdlFunction_Atf686n.ST_LoadGeneralLogData(h, newVal) = RUN_SUCCESS,
            Function()
                Dim id As String = "", verify, io As Integer, t As DateTime
                If mdlFunction_Atf686n.ST_GetGeneralLogData_SID(h, id, verify, io, t) <> RUN_SUCCESS Then Return Nothing
                Return New Object() {id.Trim, t}
            End Function,
            Sub(empty)
                If empty Then mdlFunction_Atf686n.ST_EmptyGeneralLogData(h)
                mdlFunction_Atf686n.ST_EnableDevice(h, 1)
                mdlFunction_Atf686n.ST_DisConnect(h)
            End Sub, clear, pur, operationType, location, fileName)
    End Function

    Public Function funcGetGeneralLogData_TF01(ByVal machineNo As Integer, ByVal ip As String, ByVal port As Integer, ByVal connectTimeOut As Long, ByVal card As Long, ByVal timeOut As Integer, ByVal licence As Long, ByVal newVal As Integer, ByVal clear As Boolean,
                                               ByVal inout As Object, ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal flag As Boolean, ByVal clock As AxFP_CLOCKLib.AxFP_CLOCK) As String
        Return DownloadDeviceLog(
            Function() clock.SetIPAddress(ip, port, 0) AndAlso clock.OpenCommPort(machineNo) AndAlso clock.EnableDevice(machineNo, 0), Nothing,
            Function() clock.ReadGeneralLogData(machineNo, newVal = 1),
            Function()
                Dim id As String = "", verify, io As Integer, t As DateTime
                If Not clock.GetGeneralLogData(machineNo, id, verify, io, t) Then Return Nothing
                Return New Object() {id, t}
            End Function,
            Sub(empty)
                If empty Then clock.EmptyGeneralLogData(machineNo)
                clock.EnableDevice(machineNo, 1)
                clock.CloseCommPort()
            End Sub, clear, pur, operationType, location, fileName)
    End Function

    ''' <summary>
    ''' Puts an employee on a device of tblMachine as a user (enroll number, name, card) and, when a photo is given,
    ''' as its face or photo: the Export to Device screens' job for the ZK, TrueFace and TF-01 devices.
    ''' Returns False when the device can't be reached or takes no users this way.
    ''' </summary>
    Public Shared Function ExportUserToDevice(ByVal device As DataRow, ByVal enroll As String, ByVal name As String, ByVal card As String, ByVal photo As Byte()) As Boolean
        Dim ip As String = device("LOCATION").ToString.Trim, key As String = device("commkey").ToString.Trim
        Dim id As String = If(IsNumeric(enroll), Convert.ToInt64(enroll).ToString, enroll.Trim)
        Select Case device("DeviceType").ToString.Trim
            Case "ZK(TFT)", "Bio-1Pro/ATF305Pro/ATF686Pro"
                Dim zk As New zkemkeeper.CZKEM
                zk.SetCommPassword(CInt(Val(key)))
                If Not zk.Connect_Net(ip, 4370) Then Return False
                zk.SetStrCardNumber(card)
                Dim ok As Boolean = zk.SSR_SetUserInfo(1, id, name, "", 0, True)
                zk.RefreshData(1)
                zk.Disconnect()
                Return ok
            Case "TF-01"
                Dim clock As New AxFP_CLOCKLib.AxFP_CLOCK, n As Integer = CInt(Val(device("ID_NO").ToString))
                If Not (clock.SetIPAddress(ip, 5005, 0) AndAlso clock.OpenCommPort(n)) Then Return False
                Try
                    If Not clock.SetUserName(0, n, id, n, CObj(name)) Then Return False
                    If card <> "" Then clock.SetEnrollData(n, id, n, XtraFringerDataMgmt.BACKUP_CARD, 0, Nothing, card)
                    If photo Is Nothing Then Return True
                    Dim h As GCHandle = GCHandle.Alloc(photo, GCHandleType.Pinned)
                    Try
                        Return clock.SetEnrollPhotoCS(n, id, photo.Length, h.AddrOfPinnedObject())
                    Finally
                        h.Free()
                    End Try
                Finally
                    clock.CloseCommPort()
                End Try
            Case "TrueFace"
                Dim info As New NetSDKCS.NET_DEVICEINFO_Ex, port As UInteger = 37777, fails As NetSDKCS.NET_EM_FAILCODE() = Nothing
                UInteger.TryParse(key, port)
                Dim login As IntPtr = NetSDKCS.NETClient.LoginWithHighLevelSecurity(ip, CUShort(port), My.Settings.TrueFaceUserName, My.Settings.TrueFacePassword, NetSDKCS.EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, info)
                If login = IntPtr.Zero Then Return False
                Try
                    Dim user As New NetSDKCS.NET_ACCESS_USER_INFO With {.szUserID = id, .szName = name, .szPsw = "", .nDoorNum = 1, .nDoors = New Integer(31) {}, .nTimeSectionNum = 1,
                        .nTimeSectionNo = Enumerable.Repeat(255, 32).ToArray(), .nSpecialDaysSchedule = New Integer(127) {}, .nFirstEnterDoors = New Integer(31) {},
                        .stuValidBeginTime = NetSDKCS.NET_TIME.FromDateTime(Now.Date), .stuValidEndTime = NetSDKCS.NET_TIME.FromDateTime(New Date(2037, 12, 31))}
                    If Not NetSDKCS.NETClient.InsertOperateAccessUserService(login, {user}, fails, 5000) Then Return False
                    If card <> "" Then NetSDKCS.NETClient.InsertOperateAccessCardService(login, {New NetSDKCS.NET_ACCESS_CARD_INFO With {.szCardNo = ConvertCardToTrueFace(card), .szUserID = id}}, fails, 5000)
                    If photo Is Nothing Then Return True
                    Dim face As New NetSDKCS.NET_ACCESS_FACE_INFO With {.szUserID = id, .nFacePhoto = 1, .nInFacePhotoLen = {photo.Length, 0, 0, 0, 0}, .nOutFacePhotoLen = New Integer(4) {}, .pFacePhoto = New IntPtr(4) {}}
                    Dim faceIn As New NetSDKCS.NET_IN_ACCESS_FACE_SERVICE_INSERT With {.dwSize = CUInt(Marshal.SizeOf(GetType(NetSDKCS.NET_IN_ACCESS_FACE_SERVICE_INSERT))), .nFaceInfoNum = 1}
                    Dim faceOut As New NetSDKCS.NET_OUT_ACCESS_FACE_SERVICE_INSERT With {.dwSize = CUInt(Marshal.SizeOf(GetType(NetSDKCS.NET_OUT_ACCESS_FACE_SERVICE_INSERT))), .nMaxRetNum = 1}
                    Dim mem As New List(Of IntPtr)
                    Dim alloc As Func(Of Integer, IntPtr) = Function(size)
                                                                mem.Add(Marshal.AllocHGlobal(size))
                                                                Return mem(mem.Count - 1)
                                                            End Function
                    Try
                        face.pFacePhoto(0) = alloc(photo.Length)
                        Marshal.Copy(photo, 0, face.pFacePhoto(0), photo.Length)
                        faceIn.pFaceInfo = alloc(Marshal.SizeOf(face))
                        Marshal.StructureToPtr(face, faceIn.pFaceInfo, False)
                        faceOut.pFailCode = alloc(Marshal.SizeOf(GetType(NetSDKCS.NET_EM_FAILCODE)))
                        Dim inPtr As IntPtr = alloc(Marshal.SizeOf(faceIn)), outPtr As IntPtr = alloc(Marshal.SizeOf(faceOut))
                        Marshal.StructureToPtr(faceIn, inPtr, False)
                        Marshal.StructureToPtr(faceOut, outPtr, False)
                        Return NetSDKCS.NETClient.OperateAccessFaceService(login, NetSDKCS.EM_NET_ACCESS_CTL_FACE_SERVICE.INSERT, inPtr, outPtr, 5000) OrElse
                            NetSDKCS.NETClient.OperateAccessFaceService(login, NetSDKCS.EM_NET_ACCESS_CTL_FACE_SERVICE.UPDATE, inPtr, outPtr, 5000)
                    Finally
                        mem.ForEach(AddressOf Marshal.FreeHGlobal)
                    End Try
                Finally
                    NetSDKCS.NETClient.Logout(login)
                End Try
        End Select
        Return False
    End Function
End Class
