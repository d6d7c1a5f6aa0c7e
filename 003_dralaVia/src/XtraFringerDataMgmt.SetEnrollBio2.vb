' Pushes user enrollment data to access-control terminals through two native SDKs. The
' AscDemo.CHCNetSDK remote-config channel takes JSON person and card records, and SBXPCDLL takes
' fingerprint templates, card numbers and passwords read from the fptable table. Each JSON sender
' serializes a config object into unmanaged ANSI memory, polls the SDK until it reports a final
' status, then stops its remote-config handle field and frees the memory, so the handle must
' already be started when the sender is called. The Bio-2 path calls the device first, then sends
' one item chosen by finger number. Stored fingerprint blobs hold 5 bytes per value, a flag byte
' then a big-endian value, and the conversion routines turn them into signed 4-byte terminal
' values.
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json

Partial Public Class XtraFringerDataMgmt


    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Appends one line to a per-day text file under PhotoUpload, relative to the working directory
    ''' and named by the yyyyMMdd date. Any exception, such as a missing folder, is swallowed, so
    ''' logging never interrupts the caller.
    ''' </summary>
    Public Sub TraceServiceTextProcess(ByVal errmessage As String)
        Try
            Dim fs As New System.IO.FileStream("PhotoUpload\" & Now.ToString("yyyyMMdd") & ".txt", System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
            Dim rw As New System.IO.StreamWriter(fs)
            ' Seeking to the end makes OpenOrCreate behave as append; without it each call would
            ' overwrite the start of the day's file.
            rw.BaseStream.Seek(0, System.IO.SeekOrigin.End)
            ' The Trim strips NUL characters that native text buffers can leave at either end of
            ' the message.
            rw.WriteLine(vbLf & errmessage.Trim(ControlChars.NullChar) & " " & Now.ToString("yyyy-MM-dd HH:mm:ss"))
            rw.Flush()
            rw.Close()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Turns an SDK failure code into its name plus a Chinese description. NOERROR yields an empty
    ''' string, and any code not listed falls through to the UNKNOWN text.
    ''' </summary>
    Private Function GetFailCodeMsg(ByVal em As EM_FAILCODE) As String
        Dim msg As String = ""
        Select Case em
            Case EM_FAILCODE.NOERROR
            Case EM_FAILCODE.UNKNOWN
                msg = "UNKNOWN(未知错误)"
            Case EM_FAILCODE.INVALID_PARAM
                msg = "INVALID_PARAM(参数错误)"
            Case EM_FAILCODE.INVALID_PASSWORD
                msg = "INVALID_PASSWORD(无效密码)"
            Case EM_FAILCODE.INVALID_FP
                msg = "INVALID_FP(无效指纹数据)"
            Case EM_FAILCODE.INVALID_FACE
                msg = "INVALID_FACE(无效人脸数据)"
            Case EM_FAILCODE.INVALID_CARD
                msg = "INVALID_CARD(无效卡数据)"
            Case EM_FAILCODE.INVALID_USER
                msg = "INVALID_USER(无效人数据)"
            Case EM_FAILCODE.FAILED_GET_SUBSERVICE
                msg = "FAILED_GET_SUBSERVICE(能力集子服务获取失败)"
            Case EM_FAILCODE.FAILED_GET_METHOD
                msg = "FAILED_GET_METHOD(获取组件的方法集失败)"
            Case EM_FAILCODE.FAILED_GET_SUBCAPS
                msg = "FAILED_GET_SUBCAPS(获取资源实体能力集失败)"
            Case EM_FAILCODE.ERROR_INSERT_LIMIT
                msg = "ERROR_INSERT_LIMIT(已达插入上限)"
            Case EM_FAILCODE.ERROR_MAX_INSERT_RATE
                msg = "ERROR_MAX_INSERT_RATE(已达最大插入速度)"
            Case EM_FAILCODE.FAILED_ERASE_FP
                msg = "FAILED_ERASE_FP(清除指纹数据失败)"
            Case EM_FAILCODE.FAILED_ERASE_FACE
                msg = "FAILED_ERASE_FACE(清除人脸数据失败)"
            Case EM_FAILCODE.FAILED_ERASE_CARD
                msg = "FAILED_ERASE_CARD(清除卡数据失败)"
            Case EM_FAILCODE.NO_RECORD
                msg = "NO_RECORD(没有记录)"
            Case EM_FAILCODE.NOMORE_RECORD
                msg = "NOMORE_RECORD(查找到最后，没有更多记录)"
            Case EM_FAILCODE.RECORD_ALREADY_EXISTS
                msg = "RECORD_ALREADY_EXISTS(下发卡或指纹时，数据重复)"
            Case EM_FAILCODE.MAX_FP_PERUSER
                msg = "MAX_FP_PERUSER(超过个人最大指纹记录数)"
            Case EM_FAILCODE.MAX_CARD_PERUSER
                msg = "MAX_CARD_PERUSER(超过个人最大卡片记录数)"
            Case EM_FAILCODE.EXCEED_MAX_PHOTOSIZE
                msg = "EXCEED_MAX_PHOTOSIZE(超出最大照片大小)"
            Case EM_FAILCODE.INVALID_USERID
                msg = "INVALID_USERID(用户ID无效(未找到客户))"
            Case EM_FAILCODE.EXTRACTFEATURE_FAIL
                msg = "EXTRACTFEATURE_FAIL(提取人脸特征失败)"
            Case EM_FAILCODE.PHOTO_EXIST
                msg = "PHOTO_EXIST(人脸照片已存在)"
            Case EM_FAILCODE.PHOTO_OVERFLOW
                msg = "PHOTO_OVERFLOW(超出最大人脸照片数)"
            Case EM_FAILCODE.INVALID_PHOTO_FORMAT
                msg = "INVALID_PHOTO_FORMAT(照片格式无效)"
            Case EM_FAILCODE.EXCEED_ADMINISTRATOR_LIMIT
                msg = "EXCEED_ADMINISTRATOR_LIMIT(超出管理员人数限制)"
            Case Else
                msg = "UNKNOWN(未知错误)"
        End Select
        Return msg
    End Function

    ''' <summary>
    ''' Sends one person record over the user remote-config handle. Validity dates are written as
    ''' local time without a zone, access is one right plan for door 1 with plan template 1, and
    ''' only Privilege = 1 grants local UI rights.
    ''' </summary>
    Private Sub SendUserInfo(ByVal sdwEnrollNumber As String, ByVal sName As String, ByVal ValidityStartdate As DateTime, ByVal ValidityEnddate As DateTime, ByVal Privilege As Integer, ByVal Cardnumber As String, ByVal Password As String)
        Dim JsonUserInfo As New AscDemo.CUserInfoCfg()
        JsonUserInfo.UserInfo = New AscDemo.CUserInfo()
        JsonUserInfo.UserInfo.employeeNo = sdwEnrollNumber
        JsonUserInfo.UserInfo.name = sName
        JsonUserInfo.UserInfo.userType = "normal"
        JsonUserInfo.UserInfo.Valid = New AscDemo.CValid()
        JsonUserInfo.UserInfo.Valid.enable = True
        JsonUserInfo.UserInfo.Valid.beginTime = ValidityStartdate.ToString("yyyy-MM-ddTHH:mm:ss")
        JsonUserInfo.UserInfo.Valid.endTime = ValidityEnddate.ToString("yyyy-MM-ddTHH:mm:ss")
        JsonUserInfo.UserInfo.Valid.timeType = "local"
        JsonUserInfo.UserInfo.RightPlan = New List(Of AscDemo.CRightPlan)()
        Dim JsonRightPlan As New AscDemo.CRightPlan()
        JsonRightPlan.doorNo = 1
        JsonRightPlan.planTemplateNo = CStr(1)
        JsonUserInfo.UserInfo.RightPlan.Add(JsonRightPlan)
        JsonUserInfo.UserInfo.floorNumber = 0
        JsonUserInfo.UserInfo.roomNumber = 0
        JsonUserInfo.UserInfo.password = Password
        If Privilege = 1 Then
            JsonUserInfo.UserInfo.localUIRight = True
        Else
            JsonUserInfo.UserInfo.localUIRight = False
        End If
        JsonUserInfo.UserInfo.doorRight = "1"

        ' Properties holding their type's default value are left out of the JSON, so a field set
        ' to such a value here may not be sent at all.
        Dim strJsonUserInfo As String = JsonConvert.SerializeObject(JsonUserInfo, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
        ' The ANSI copy lives in unmanaged memory and is released only by the FreeHGlobal calls at
        ' the end.
        Dim ptrJsonUserInfo As IntPtr = Marshal.StringToHGlobalAnsi(strJsonUserInfo)
        ' The 1024-byte response buffer is zeroed first so PtrToStringAnsi finds a terminating NUL
        ' even when the SDK writes a short reply or nothing.
        Dim ptrJsonData As IntPtr = Marshal.AllocHGlobal(1024)
        Dim dwState As Integer
        Dim dwReturned As UInteger
        For i As Integer = 0 To 1023
            Marshal.WriteByte(ptrJsonData, i, 0)
        Next
        dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
        dwReturned = 0
        ' Only NEEDWAIT repeats the call, after a 10 ms sleep; every other status, known or not,
        ' ends the loop after one pass.
        While True
            ' The length is the byte count in the system default ANSI encoding, which matches how
            ' StringToHGlobalAnsi encoded the text, so names with multibyte characters are
            ' measured in bytes rather than characters.
            dwState = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, ptrJsonUserInfo, CUInt(System.Text.Encoding.Default.GetByteCount(strJsonUserInfo)), ptrJsonData, 1024, dwReturned)
            Dim strJsonData As String = Marshal.PtrToStringAnsi(ptrJsonData)
            If dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                System.Threading.Thread.Sleep(10)
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                Exit While
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                Dim JsonResponseStatus As New AscDemo.CResponseStatus()
                ' The reply text is parsed only on SUCCESS, and its statusCode does not change
                ' which step comes next.
                JsonResponseStatus = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(strJsonData)
                If JsonResponseStatus.statusCode = 1 Then
                Else
                End If
                Exit While
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH Then
                Exit While
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                Exit While
            Else
                Exit While
            End If
        End While
        ' The handle is closed after a single send and reset to -1 only when the stop succeeds, so
        ' each further send needs a newly started handle.
        If m_lSetUserCfgHandle <> -1 Then
            If AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then
                m_lSetUserCfgHandle = -1
            End If
        End If
        Marshal.FreeHGlobal(ptrJsonUserInfo)
        Marshal.FreeHGlobal(ptrJsonData)
    End Sub

    ''' <summary>
    ''' Sends one normal card bound to an employee number over the card remote-config handle, with
    ''' the same poll, stop and free sequence as SendUserInfo.
    ''' </summary>
    Private Sub SendCardData(ByVal EmployeeNo As String, ByVal CardNo As String)
        Dim JsonCardInfo As New AscDemo.CCardInfoCfg()
        JsonCardInfo.CardInfo = New AscDemo.CCardInfo()
        JsonCardInfo.CardInfo.employeeNo = EmployeeNo
        JsonCardInfo.CardInfo.cardNo = CardNo
        JsonCardInfo.CardInfo.cardType = "normalCard"

        Dim strJsonCardInfo As String = JsonConvert.SerializeObject(JsonCardInfo, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
        Dim ptrJsonCardInfo As IntPtr = Marshal.StringToHGlobalAnsi(strJsonCardInfo)
        Dim ptrJsonData As IntPtr = Marshal.AllocHGlobal(1024)
        Dim dwState As Integer
        Dim dwReturned As UInteger
        For i As Integer = 0 To 1023
            Marshal.WriteByte(ptrJsonData, i, 0)
        Next
        dwState = 0
        dwReturned = 0
        While True
            ' The length passed here is the string's character count, which equals its ANSI byte
            ' count only while the JSON is single-byte text.
            dwState = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetCardCfgHandle, ptrJsonCardInfo, CUInt(strJsonCardInfo.Length), ptrJsonData, 1024, dwReturned)
            Dim strJsonData As String = Marshal.PtrToStringAnsi(ptrJsonData)
            If dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                System.Threading.Thread.Sleep(10)
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                Exit While
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                Dim JsonResponseStatus As New AscDemo.CResponseStatus()
                JsonResponseStatus = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(strJsonData)
                If JsonResponseStatus.statusCode = 1 Then
                Else
                End If
                Exit While
            ElseIf dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                Exit While
            Else
                Exit While
            End If
        End While
        If m_lSetCardCfgHandle <> -1 Then
            If AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) Then
                m_lSetCardCfgHandle = -1
            End If
        End If
        Marshal.FreeHGlobal(ptrJsonCardInfo)
        Marshal.FreeHGlobal(ptrJsonData)
    End Sub

#Region " *** Bio Mini or Bio Micro Machine *** "


    ''' <summary>
    ''' Writes one enrollment item for a user to a Bio-2 device through SBXPCDLL. FpNo below 10
    ''' sends a fingerprint template, 11 a card number and 15 a password; any other value makes no
    ''' write after the EnableDevice call. mUser_ID must parse as a 64-bit integer or Convert
    ''' throws. Database rows are matched on the number padded to 12 digits, so user 25 is looked up
    ''' as 000000000025.
    ''' </summary>
    Private Sub cmdSetAllEnrollData_Bio2All(ByVal mMachine_ID As Long, ByVal mUser_ID As String, ByVal FpNo As Long, ByVal LstMachineIdDest As Long, ByVal Password As String, ByVal Cardnumber As String, ByVal UserName As String, ByVal Privilege As Integer)
        Dim mEnrollNumber As Long = System.Convert.ToInt64(mUser_ID)
        Dim mEnrollNo As String = mUser_ID
        Dim byteBuf As Long
        Dim ret As Boolean
        Dim tmp_mon As String = ""
        Dim tmp_day As String = ""

        Dim dsPhoto As New DataSet
        Dim sqlpph As String
        Dim dsFP As New DataSet
        Dim dsFPdept As New DataSet

        Dim r As Long
        Dim cardptr As Integer

        byteBuf = mMachine_ID
        ' If EnableDevice fails, a message names the destination device and nothing is written.
        ret = sbxpc.SBXPCDLL.EnableDevice(byteBuf, 0)
        If ret = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Unable to connect Device Id " & LstMachineIdDest & "</size>", "<size=9>Information</size>")
            Exit Sub
        Else
            System.Threading.Thread.Sleep(3)
        End If

        ' The address taken here is never passed to the SDK; each native call below re-pins the
        ' array and takes a fresh pointer first.
        Dim ppp1 As GCHandle = GCHandle.Alloc(gTemplngEnrollData, GCHandleType.Pinned)
        Dim p1 As IntPtr = ppp1.AddrOfPinnedObject()
        ppp1.Free()

        If FpNo < 10 Then
            Dim myPassportPhoto As String = "select Template_TW from fptable where Enrollnumber='" & mEnrollNumber.ToString("000000000000") & "' and DeviceType ='Bio-2' and EMachineNumber=" & LstMachineIdDest & " and FingerNumber =" & FpNo & ""

            Dim dsfpdata As New DataSet
            If Common.servername = "Access" Then
                Dim da As New OleDb.OleDbDataAdapter(myPassportPhoto, Common.con1)
                da.Fill(dsfpdata)
            Else
                Dim da As New SqlClient.SqlDataAdapter(myPassportPhoto, Common.con)
                da.Fill(dsfpdata)
            End If

            ' At least one matching row is required, since Rows(0) throws when the query returns
            ' none.
            Dim templ_byte() As Byte = dsfpdata.Tables(0).Rows(0)(0)

            ' Reads 354 values of 5 bytes each, so the blob needs at least 1770 bytes. Bytes 1 to
            ' 4 build the value high byte first, and byte 0 is the flag. For bytes 0,0,0,1,2 the
            ' value is 1*256+2 = 258, and flag 0 turns it into -258. Flag 0 with a zero value
            ' becomes Integer.MinValue, and any nonzero flag leaves the value positive.
            For r = 0 To 353
                gTemplngEnrollData(r) = templ_byte(r * 5 + 1)
                gTemplngEnrollData(r) = gTemplngEnrollData(r) * 256 + templ_byte(r * 5 + 2)
                gTemplngEnrollData(r) = gTemplngEnrollData(r) * 256 + templ_byte(r * 5 + 3)
                gTemplngEnrollData(r) = gTemplngEnrollData(r) * 256 + templ_byte(r * 5 + 4)

                If templ_byte(r * 5) = 0 Then
                    If gTemplngEnrollData(r) = 0 Then
                        gTemplngEnrollData(r) = Integer.MinValue
                    Else
                        gTemplngEnrollData(r) = -gTemplngEnrollData(r)
                    End If
                End If
            Next

            ' Pinning stops the garbage collector from moving the array while the native call
            ' reads it through p1; the pin is released right after the call.
            ppp1 = GCHandle.Alloc(gTemplngEnrollData, GCHandleType.Pinned)
            p1 = ppp1.AddrOfPinnedObject()

            ' cardptr has not been assigned on this path, so it is passed as 0.
            ret = sbxpc.SBXPCDLL.SetEnrollData1(byteBuf, mEnrollNumber, FpNo, 0, p1.ToInt32, cardptr)
            ppp1.Free()
        End If

        ' card number
        If FpNo = 11 Then
            Dim tmpCardptr As Integer
            sqlpph = "select Cardnumber from fptable where Enrollnumber='" & mEnrollNumber.ToString("000000000000") & "' and DeviceType ='Bio-2'  and FingerNumber =" & FpNo & " "

            Dim dsnum As New DataSet
            If Common.servername = "Access" Then
                Dim da As New OleDb.OleDbDataAdapter(sqlpph, Common.con1)
                da.Fill(dsnum)
            Else
                Dim da As New SqlClient.SqlDataAdapter(sqlpph, Common.con)
                da.Fill(dsnum)
            End If

            ' A missing row, a DBNull or a non-numeric value all give 0, and a 0 result leaves
            ' cardptr at its prior value of 0.
            Try
                tmpCardptr = Convert.ToInt32(dsnum.Tables(0).Rows(0).Item(0))
            Catch ex As Exception
                tmpCardptr = 0
            End Try

            If tmpCardptr <> 0 Then
                cardptr = tmpCardptr
            End If

            ppp1 = GCHandle.Alloc(gTemplngEnrollData, GCHandleType.Pinned)
            p1 = ppp1.AddrOfPinnedObject()
            ' The template buffer is passed as well and still holds whatever the array contained
            ' before this call.
            ret = sbxpc.SBXPCDLL.SetEnrollData1(byteBuf, mEnrollNumber, FpNo, 0, p1.ToInt32, cardptr)
            ppp1.Free()
        End If

        ' password
        If FpNo = 15 Then
            Dim strfpPWDCol As String
            Dim ilen_pwd As Integer
            sqlpph = "select Password from fptable where Enrollnumber='" & mEnrollNumber.ToString("000000000000") & "' and DeviceType ='Bio-2'   and FingerNumber =" & FpNo & "  "

            Dim dsnum As New DataSet
            If Common.servername = "Access" Then
                Dim da As New OleDb.OleDbDataAdapter(sqlpph, Common.con1)
                da.Fill(dsnum)
            Else
                Dim da As New SqlClient.SqlDataAdapter(sqlpph, Common.con)
                da.Fill(dsnum)
            End If

            ' Requires a matching row, and only the first six characters of the password are
            ' encoded.
            strfpPWDCol = dsnum.Tables(0).Rows(0).Item(0)
            ilen_pwd = strfpPWDCol.Length
            If ilen_pwd > 6 Then
                ilen_pwd = 6
            End If
            cardptr = 0
            ' Walks from the last kept character back to the first, adding each digit plus one and
            ' multiplying by the base BACKUP_PALMVEIN_3, so a 0 digit still adds 1 and the first
            ' digit ends up as the lowest term. With base B, "12" gives 0*B+2+1 = 3, then 3*B+1+1
            ' = 3B+2. A non-digit character makes Convert.ToInt16 throw.
            Do While ilen_pwd > 0
                cardptr = cardptr * BACKUP_PALMVEIN_3 + Convert.ToInt16(Mid(strfpPWDCol, ilen_pwd, 1)) + 1
                ilen_pwd = ilen_pwd - 1
            Loop

            ppp1 = GCHandle.Alloc(gTemplngEnrollData, GCHandleType.Pinned)
            p1 = ppp1.AddrOfPinnedObject()
            ret = sbxpc.SBXPCDLL.SetEnrollData1(byteBuf, mEnrollNumber, FpNo, 0, p1.ToInt32, cardptr)
            ppp1.Free()
        End If


    End Sub


    ''' <summary>
    ''' Fills mbytCurEnrollData from a stored blob according to the backup number. Numbers 0 to 19
    ''' are converted as fingerprints, BACKUP_VEIN_0 or 21 copy PWD_DATA_SIZE bytes, 22 copies 20080
    ''' bytes, and 23 to 26 copy nFpDataSize bytes. Data shorter than the amount needed clears the
    ''' whole destination, any other number leaves it unchanged, and the result is always True. The
    ''' destination must be at least as long as the amount copied or Array.Copy throws.
    ''' </summary>
    Private Function readEnrollDataFromDBByID(ByVal astrStringID As String, ByVal anBackupNumber As Integer, ByVal BackupData As Object, ByRef mbytCurEnrollData() As Byte) As Boolean
        'Get Blob Data from Database
        '*******************************

        Dim abytCvt As Byte()
        Dim abytTempData As Byte()
        Dim nFpDataSize As Integer = 20080


        ' Processes pending UI messages so the form stays responsive while records are read one by
        ' one.
        Application.DoEvents()

        If (anBackupNumber >= 0 AndAlso anBackupNumber <= 19) Then
            'Case Template
            abytCvt = BackupData

            abytTempData = New Byte(FP_DATA_SIZE - 1) {}
            ' The length test uses FP_DATA_SIZE against the raw 5-byte database format, not the
            ' converted 4-byte size.
            If abytCvt.Length < FP_DATA_SIZE Then
                Array.Clear(mbytCurEnrollData, 0, mbytCurEnrollData.Length)
            Else
                ConvFpDataAfterReadFromDbForCompatibility_ATF686n(abytCvt, abytTempData)
                Array.Copy(abytTempData, mbytCurEnrollData, FP_DATA_SIZE)
            End If

        ElseIf (anBackupNumber = BACKUP_VEIN_0) OrElse anBackupNumber = 21 Then
            ' Case VEIN
            abytCvt = New Byte() {}
            ' If BackupData cannot be converted to a byte array, the exception is swallowed and
            ' abytCvt stays empty, so the length test below clears the destination.
            Try
                abytCvt = BackupData
            Catch
            End Try
            If abytCvt.Length < PWD_DATA_SIZE Then
                Array.Clear(mbytCurEnrollData, 0, mbytCurEnrollData.Length)
            Else
                'Long string is scrambled, so we do not use the value from DB directly.
                Array.Copy(abytCvt, mbytCurEnrollData, PWD_DATA_SIZE)
            End If

        ElseIf (anBackupNumber = 22) Then
            'Case PALMVEIN
            abytCvt = BackupData

            If abytCvt.Length < 20080 Then
                Array.Clear(mbytCurEnrollData, 0, mbytCurEnrollData.Length)
            Else
                Array.Copy(abytCvt, mbytCurEnrollData, 20080)
            End If

        ElseIf (anBackupNumber >= 23 AndAlso anBackupNumber <= 26) Then
            ' FACE
            abytCvt = BackupData
            If abytCvt.Length < nFpDataSize Then
                Array.Clear(mbytCurEnrollData, 0, mbytCurEnrollData.Length)
            Else
                Array.Copy(abytCvt, mbytCurEnrollData, nFpDataSize)
            End If
        End If


        Return True
    End Function

    ''' <summary>
    ''' Converts finger data read from the database into the terminal format.
    ''' </summary>
    ''' <param name="abytSrc">Finger data as saved in the database, in groups of 5 bytes.
    ''' Byte 0 indicates 0 is normal, 2 invalid.
    ''' (Bytes 1-4 hold the value, high byte first)
    ''' </param>
    ''' <param name="abytDest">The data in the terminal format, 4 bytes per value.</param>
    ''' <remarks></remarks>
    Private Sub ConvFpDataAfterReadFromDbForCompatibility(ByRef abytSrc As Byte(), ByRef abytDest As Byte())
        ' The / operator divides as floating point and the result is rounded into a Long; a
        ' 1770-byte blob gives exactly 354 values.
        Dim nNum As Long = abytSrc.Length / 5

        Dim nNewNum As Long
        nNewNum = nNum * 4
        If nNewNum < FP_DATA_SIZE Then
            nNewNum = FP_DATA_SIZE
        End If

        ' VB array bounds are inclusive, so this buffer has nNewNum + 1 bytes, one more than the
        ' padded size.
        Dim abytTmp(nNewNum) As Byte

        For i As Long = 0 To nNum - 1
            '0-4'
            Dim templong As Long
            Dim ppp1 As [Byte]() = New [Byte](3) {}
            ' The four value bytes are stored in reverse order, so on a little-endian machine
            ' BitConverter.ToInt32 reads the big-endian stored value.
            ppp1(0) = abytSrc(i * 5 + 4)
            ppp1(1) = abytSrc(i * 5 + 3)
            ppp1(2) = abytSrc(i * 5 + 2)
            ppp1(3) = abytSrc(i * 5 + 1)
            templong = BitConverter.ToInt32(ppp1, 0)
            'Convert the Finger Code
            'NORMAL Finger
            If abytSrc(i * 5) = 0 Then
                ' Flag 0 negates the value, flag 2 forces Integer.MinValue, and any other flag
                ' keeps it unchanged. Here a zero value with flag 0 stays 0. For example, 258 with
                ' flag 0 becomes -258 and is written as bytes FE FE FF FF.
                templong = -templong
                'Lock Finger
            ElseIf abytSrc(i * 5) = 2 Then
                templong = Integer.MinValue 'The minimum integer value -2147483648
            End If
            'value to byte array
            ppp1 = BitConverter.GetBytes(templong)
            'finger data
            abytTmp(i * 4 + 3) = ppp1(3)
            abytTmp(i * 4 + 2) = ppp1(2)
            abytTmp(i * 4 + 1) = ppp1(1)
            abytTmp(i * 4 + 0) = ppp1(0)
        Next i

        ' Because abytDest is ByRef, the caller's variable is replaced by the new array rather
        ' than having its old array filled.
        abytDest = abytTmp
    End Sub

    ''' <summary>
    ''' Converts finger data read from the database for the new finger algorithm.
    ''' </summary>
    ''' <param name="abytSrc">Finger data as saved in the database, in groups of 5 bytes.
    ''' Byte 0 indicates 0 is normal, 2 invalid.
    ''' (Bytes 1-4 hold the value, high byte first)
    ''' </param>
    ''' <param name="abytDest">The data in the terminal format, 4 bytes per value.</param>
    ''' <remarks></remarks>
    Private Sub ConvFpDataAfterReadFromDbForCompatibility_ATF686n(ByVal abytSrc As Byte(), ByRef abytDest As Byte())
        ' Integer division drops any trailing partial group, so a 1772-byte blob yields 354
        ' values.
        Dim nNum As Integer = abytSrc.Length \ 5

        Dim nNewNum As Integer = nNum * 4
        If nNewNum < FP_DATA_SIZE Then
            nNewNum = FP_DATA_SIZE
        End If

        ' The array is exactly nNewNum bytes, at least FP_DATA_SIZE, so readEnrollDataFromDBByID
        ' can always copy FP_DATA_SIZE bytes from it. Positions past nNum * 4 stay zero.
        Dim abytTmp(nNewNum - 1) As [Byte]
        ' This buffer only serves the first read; from then on ppp1 is the 4-byte array returned
        ' by GetBytes in the previous pass, which is then reused for the next read.
        Dim ppp1 As [Byte]() = New [Byte](3) {}

        For i% = 0 To nNum - 1
            '0-4'
            ppp1(0) = abytSrc(i * 5 + 4)
            ppp1(1) = abytSrc(i * 5 + 3)
            ppp1(2) = abytSrc(i * 5 + 2)
            ppp1(3) = abytSrc(i * 5 + 1)
            Dim templong As Integer = BitConverter.ToInt32(ppp1, 0)

            'Convert the Finger Code
            'NORMAL Finger
            If abytSrc(i * 5) = 0 Then
                templong = -templong
                'Lock Finger
            ElseIf abytSrc(i * 5) = 2 Then
                templong = Integer.MinValue 'The minimum integer value -2147483648
            End If

            'value to byte array
            ppp1 = BitConverter.GetBytes(templong)

            'finger data
            abytTmp(i * 4 + 3) = ppp1(3)
            abytTmp(i * 4 + 2) = ppp1(2)
            abytTmp(i * 4 + 1) = ppp1(1)
            abytTmp(i * 4 + 0) = ppp1(0)
        Next i

        abytDest = abytTmp
    End Sub
#End Region

End Class
