' Pushes employee records to an access-control device through CHCNetSDK remote-config sessions
' held in the form's handle fields: user details as JSON, and card records and fingerprint
' templates as marshalled structures. SendUserInfo sends one JSON record over m_lSetUserCfgHandle
' and then stops that session, so the handle must be reopened before the next user is sent.
' GetSelItem builds a card structure from a GridView2 row and the validity dates, and SendCardData
' marshals it to unmanaged memory and sends it on m_lSetCardCfgHandle. Fingerprint records are
' filled into m_struRecordCardCfg by UpdateFingerPrintCfg and sent one at a time by
' SendNextFingerPrint, which ProcessSetFingerPrintCfgCallbackData calls again as device status
' arrives. Both callbacks post numbered window messages to the handle passed as user data.
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Byte offset in the card callback buffer where the error number is read; the status sits at
    ''' offset 0 and the error card number at offset 4.
    ''' </summary>
    Private Const PWD_DATA_SIZE As Integer = 40

    ''' <summary>
    ''' Builds one user as JSON: a validity window in local time, one right plan (door 1, template
    ''' 1), and the local UI right only when Privilege is 1. It sends the JSON on the open user
    ''' session, waits out NEEDWAIT answers, and then stops the session. m_lSetUserCfgHandle must be
    ''' open before the call.
    ''' </summary>
    Private Sub SendUserInfo(ByVal sdwEnrollNumber As String, ByVal sName As String, ValidityStartdate As DateTime, ValidityEnddate As DateTime, ByVal Privilege As Integer, ByVal Cardnumber As String, ByVal Password As String)
        Dim userInfoCfg As New AscDemo.CUserInfoCfg
        userInfoCfg.UserInfo = New AscDemo.CUserInfo
        userInfoCfg.UserInfo.employeeNo = sdwEnrollNumber
        userInfoCfg.UserInfo.name = sName
        userInfoCfg.UserInfo.userType = "normal"
        userInfoCfg.UserInfo.Valid = New AscDemo.CValid
        userInfoCfg.UserInfo.Valid.enable = True
        userInfoCfg.UserInfo.Valid.beginTime = ValidityStartdate.ToString("yyyy-MM-ddTHH:mm:ss")
        userInfoCfg.UserInfo.Valid.endTime = ValidityEnddate.ToString("yyyy-MM-ddTHH:mm:ss")
        userInfoCfg.UserInfo.Valid.timeType = "local"
        userInfoCfg.UserInfo.RightPlan = New List(Of AscDemo.CRightPlan)
        Dim cRightPlan As New AscDemo.CRightPlan
        cRightPlan.doorNo = 1
        cRightPlan.planTemplateNo = 1
        userInfoCfg.UserInfo.RightPlan.Add(cRightPlan)
        userInfoCfg.UserInfo.floorNumber = 0
        userInfoCfg.UserInfo.roomNumber = 0
        userInfoCfg.UserInfo.password = Password
        If (Privilege = 1) Then
            userInfoCfg.UserInfo.localUIRight = True
        Else
            userInfoCfg.UserInfo.localUIRight = False
        End If

        userInfoCfg.UserInfo.doorRight = "1"
        ' With DefaultValueHandling.Ignore, any member equal to its type's default is left out of
        ' the JSON entirely.
        Dim userInfoCfgMsg = JsonConvert.SerializeObject(userInfoCfg, Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
        ' Unmanaged ANSI copy of the JSON, freed after the loop; the length sent is the string's
        ' character count.
        Dim input = Marshal.StringToHGlobalAnsi(userInfoCfgMsg)

        'NET_DVR_SendWithRecvRemoteConfig(Interface Mode)(Asynchronous Interface)
        'Create config output buffer
        Dim pOutBuffer As IntPtr = Marshal.AllocHGlobal(1024)
        ' The buffer is zeroed so that PtrToStringAnsi finds a terminator even when the device
        ' writes little or nothing into it.
        For byTemp = 0 To 1023 Step 1
            Marshal.WriteByte(pOutBuffer, byTemp, &H0)
        Next

        Dim dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
        Dim dwSTATUS_SIZE As UInt32 = 0

        ' NEEDWAIT resends the same input every 10 ms, and any other status leaves the loop. There
        ' is no retry limit, so a device that keeps answering NEEDWAIT keeps this loop running.
        While (True)
            dwState = AscDemo.CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetUserCfgHandle, input, CUInt(userInfoCfgMsg.Length), pOutBuffer, 1024, dwSTATUS_SIZE)
            Dim ResponseMsg = Marshal.PtrToStringAnsi(pOutBuffer)

            If (dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT) Then
                Thread.Sleep(10)
                Continue While
            ElseIf (dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED) Then
                Exit While
            ElseIf (dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS) Then
                ' process the parameters
                Dim Json As New AscDemo.CResponseStatus
                ' Only on SUCCESS is the output buffer parsed as a status reply.
                Json = JsonConvert.DeserializeObject(Of AscDemo.CResponseStatus)(ResponseMsg)

                If Json.statusCode = 1 Then

                Else

                End If
                Exit While
            ElseIf (dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_FINISH) Then
                Exit While
            ElseIf (dwState = AscDemo.CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION) Then
                Exit While
            Else
                Exit While
            End If
        End While
        ' One call ends the session. The handle is reset to -1 only when the stop succeeds;
        ' otherwise it keeps its old value.
        If (m_lSetUserCfgHandle <> -1) Then
            If (AscDemo.CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle)) Then
                m_lSetUserCfgHandle = -1
            End If
        End If
        Marshal.FreeHGlobal(input)
        Marshal.FreeHGlobal(pOutBuffer)

    End Sub

    ''' <summary>
    ''' Fills a NET_DVR_CARD_CFG_V50 from the dates, name and card number passed in, plus the
    ''' Password and EnrollNumber cells of the given grid row. The result is stored in
    ''' m_struCardInfo(0) and returned.
    ''' </summary>
    Private Function GetSelItem(ByVal rowHandleEmp As Integer, ByVal ValidityStartdate As Date, ByVal ValidityEnddate As Date, ByVal sName As String, ByVal MachineCard As String) As AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50
        Dim iSelItem As Integer = 0
        Dim struCardCfg As New AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50
        ' VB array bounds are inclusive, so New Byte(31) gives 32 bytes; every array is allocated
        ' before Marshal.SizeOf is taken for dwSize.
        struCardCfg.byCardNo = New Byte(31) {}
        struCardCfg.byName = New Byte(31) {}
        ' Each Or sets one bit of dwModifyParamType, and the mask ends as 2+4+8+64+128+256 = 462.
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 128)
        struCardCfg.byCardPassword = New Byte(7) {}
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 64)
        struCardCfg.byBelongGroup = New Byte(127) {}
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 8)
        struCardCfg.byDoorRight = New Byte(255) {}
        struCardCfg.byLockCode = New Byte(7) {}
        struCardCfg.byRes2 = New Byte(2) {}
        struCardCfg.byRes3 = New Byte(82) {}
        struCardCfg.byRoomCode = New Byte(7) {}
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 256)
        struCardCfg.wCardRightPlan = New UInt16(1023) {}
        struCardCfg.wCardRightPlan(0) = 1
        struCardCfg.struValid.byEnable = 1
        struCardCfg.struValid.byRes1 = New Byte(2) {}
        struCardCfg.struValid.byRes2 = New Byte(31) {}
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 2)
        struCardCfg.struValid.struBeginTime.wYear = CType(ValidityStartdate.Year, UInt16)
        struCardCfg.struValid.struBeginTime.byMonth = CType(ValidityStartdate.Month, Byte)
        struCardCfg.struValid.struBeginTime.byDay = CType(ValidityStartdate.Day, Byte)
        struCardCfg.struValid.struBeginTime.byHour = CType(ValidityStartdate.Hour, Byte)
        struCardCfg.struValid.struBeginTime.byMinute = CType(ValidityStartdate.Minute, Byte)
        struCardCfg.struValid.struBeginTime.bySecond = CType(ValidityStartdate.Second, Byte)
        struCardCfg.struValid.struEndTime.wYear = CType(ValidityEnddate.Year, UInt16)
        struCardCfg.struValid.struEndTime.byMonth = CType(ValidityEnddate.Month, Byte)
        struCardCfg.struValid.struEndTime.byDay = CType(ValidityEnddate.Day, Byte)
        struCardCfg.struValid.struEndTime.byHour = CType(ValidityEnddate.Hour, Byte)
        struCardCfg.struValid.struEndTime.byMinute = CType(ValidityEnddate.Minute, Byte)
        struCardCfg.struValid.struEndTime.bySecond = CType(ValidityEnddate.Second, Byte)
        ' Taken after all arrays are in place, so the size covers the finished structure.
        struCardCfg.dwSize = CType(Marshal.SizeOf(struCardCfg), UInt32)
        Dim Username As String = ""
        Dim Password As String = ""
        Password = GridView2.GetRowCellValue(rowHandleEmp, "Password").ToString().Trim()
        Dim EnrollNumber = GridView2.GetRowCellValue(rowHandleEmp, "EnrollNumber").ToString().Trim()
        ' A numeric enrolment number goes through Double, so leading zeros are dropped: "00123"
        ' becomes "123".
        If IsNumeric(EnrollNumber) = True Then
            Username = Convert.ToDouble(EnrollNumber)
        Else
            Username = EnrollNumber
        End If

        '[Card No]
        Dim byCardNo() As Byte = Encoding.UTF8.GetBytes(MachineCard)
        Dim ibyCardNoLen As Int32 = byCardNo.Length
        Dim i As Int32 = 0
        ' The copy has no bound check, so a card number over 32 UTF-8 bytes throws
        ' IndexOutOfRangeException. The name has the same 32-byte limit, and the password an
        ' 8-byte limit (a 9-byte password throws).
        While (i < ibyCardNoLen)
            struCardCfg.byCardNo(i) = byCardNo(i)
            i = i + 1
        End While

        '[Name]
        byCardNo = Encoding.UTF8.GetBytes(sName)
        ibyCardNoLen = byCardNo.Length
        i = 0
        While (i < ibyCardNoLen)
            struCardCfg.byName(i) = byCardNo(i)
            i = i + 1
        End While

        '[Password]
        byCardNo = Encoding.UTF8.GetBytes(Password)
        ibyCardNoLen = byCardNo.Length
        i = 0
        While (i < ibyCardNoLen)
            struCardCfg.byCardPassword(i) = byCardNo(i)
            i = i + 1
        End While

        '[CardValid]
        struCardCfg.byCardValid = 1

        '[LeaderCard]
        struCardCfg.byLeaderCard = 0

        '[SchedulePlanType]
        struCardCfg.bySchedulePlanType = 2

        '[EmployeeNo]
        struCardCfg.dwEmployeeNo = Username

        '[DepartmentNo]
        struCardCfg.wDepartmentNo = 1

        '[SchedulePlanNo]
        struCardCfg.wSchedulePlanNo = 1

        '[Door1]
        struCardCfg.byDoorRight(0) = 1
        struCardCfg.dwModifyParamType = (struCardCfg.dwModifyParamType Or 4)

        '[CardType]
        struCardCfg.byCardType = 1

        '[FloorNumber]
        Int16.TryParse(0, struCardCfg.wFloorNumber)


        ' Slot 0 is overwritten on every call, so only the latest card is kept there.
        m_struCardInfo(iSelItem) = struCardCfg
        Return m_struCardInfo(iSelItem)
    End Function
    ''' <summary>
    ''' Fills a caller-supplied fingerprint structure whose byte arrays must already be allocated.
    ''' It returns False when the card number does not fit byCardNo. Otherwise it reads up to 512
    ''' template bytes from FPath and returns True.
    ''' </summary>
    Private Function UpdateFingerPrintCfg(ByRef struFingerPrintCfg As AscDemo.CHCNetSDK.NET_DVR_FINGER_PRINT_CFG_V50,
                                          ByVal cardNumber As String, ByVal FNumber As String, ByVal FPath As String) As Boolean

        ' dwSize is set first, so even a record that later returns False counts as filled in
        ' SendNextFingerPrint.
        struFingerPrintCfg.dwSize =
            CType(Marshal.SizeOf(struFingerPrintCfg), UInt32)

        '[Card No]
        Dim byCardNo() As Byte = Encoding.UTF8.GetBytes(cardNumber)


        Dim i As Integer = 0
        While (i < byCardNo.Length)
            If (i >= struFingerPrintCfg.byCardNo.Length) Then
                Return False
            End If

            struFingerPrintCfg.byCardNo(i) = byCardNo(i)

            i = i + 1
        End While

        '[FingerPrintLen] 
        struFingerPrintCfg.dwFingerPrintLen = 512

        '[EnableCardReader]
        struFingerPrintCfg.byEnableCardReader = Me.m_struFingerPrintOne.byEnableCardReader

        '[LeaderFP]
        struFingerPrintCfg.byLeaderFP = Me.m_struFingerPrintOne.byLeaderFP

        '[FingerPrintID]
        Byte.TryParse(FNumber, struFingerPrintCfg.byFingerPrintID)

        '[FingerType]
        struFingerPrintCfg.byFingerType = 0

        byCardNo = Encoding.UTF8.GetBytes("")

        i = 0
        While (i < byCardNo.Length)
            If (i >= struFingerPrintCfg.byEmployeeNo.Length) Then
                Return False
            End If

            struFingerPrintCfg.byEmployeeNo(i) = byCardNo(i)

            i = i + 1
        End While

        ' OpenOrCreate creates a missing file, so a missing path is handled like an empty
        ' template: first data byte 0, result True.
        Dim fs As New FileStream(FPath, FileMode.OpenOrCreate)
        If (fs.Length = 0) Then
            struFingerPrintCfg.byFingerData(0) = 0
            fs.Close()
            Return True
        End If

        Dim br As BinaryReader = New BinaryReader(fs)

        If (struFingerPrintCfg.dwFingerPrintLen > 768) Then
            Return False
        End If

        ' Copies min(dwFingerPrintLen, file length) bytes. A 300-byte file fills bytes 0 to 299; a
        ' 1000-byte file fills only the first 512.
        i = 0
        While (i < struFingerPrintCfg.dwFingerPrintLen)
            If (i >= fs.Length) Then
                Exit While
            End If

            struFingerPrintCfg.byFingerData(i) = br.ReadByte()

            i = i + 1

        End While
        fs.Close()
        Return True
    End Function
    ''' <summary>
    ''' Marshals one card structure and sends it on the card session. It does nothing when
    ''' m_lSetCardCfgHandle is -1.
    ''' </summary>
    Private Sub SendCardData(ByVal struCardCfg As AscDemo.CHCNetSDK.NET_DVR_CARD_CFG_V50, Optional ByVal dwDiffTime As UInteger = 0)
        If (-1 = m_lSetCardCfgHandle) Then
            Return
        End If

        Dim dwSendSize As Integer = 0
        dwSendSize = Marshal.SizeOf(struCardCfg)
        Dim lpSend As IntPtr = Marshal.AllocHGlobal(dwSendSize)
        Marshal.StructureToPtr(struCardCfg, lpSend, False)

        ' Command 3 is sent, and the buffer is freed on both paths once the call returns; the send
        ' result is not passed back to the caller.
        If (Not AscDemo.CHCNetSDK.NET_DVR_SendRemoteConfig(m_lSetCardCfgHandle, 3, lpSend, CType(dwSendSize, UInteger))) Then


            Marshal.FreeHGlobal(lpSend)
            Return

        Else


            Marshal.FreeHGlobal(lpSend)
            Return

        End If

    End Sub
    ''' <summary>
    ''' Handles card-session status. pUserData is the window handle that receives the posted
    ''' messages, and a zero handle ends the call at once.
    ''' </summary>
    Private Sub ProcessSetGatewayCardCallback(ByVal dwType As UInteger, ByVal lpBuffer As IntPtr,
                                                 ByVal dwBufLen As UInteger, ByVal pUserData As IntPtr)
        If (pUserData.Equals(IntPtr.Zero)) Then
            Return
        End If

        ' The first 4 bytes of the buffer hold the status code.
        Dim dwStatus As UInteger = CType(Marshal.ReadInt32(lpBuffer), UInteger)

        If (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_PROCESSING) Then
            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = "SUCC"
            Dim strTemp As String

            If (Me.m_bSendOne) Then
                Me.m_bSendOne = False
            Else

            End If

            ' PROCESSING and FAILED post 1002, and SUCCESS and EXCEPTION post 1001, so the
            ' receiving window can tell the two groups apart by message number.
            AscDemo.CHCNetSDK.PostMessage(pUserData, 1002, 0, 0)
        ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_FAILED) Then
            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = "FAIL"
            Dim strTemp As String
            ' The error card number is read at offset 4 and the error number at PWD_DATA_SIZE.
            Dim dwErrorCardNo As UInteger = CType(Marshal.ReadInt32(lpBuffer + 4), UInteger)
            Dim dwErrorNo As UInteger = CType(Marshal.ReadInt32(lpBuffer + PWD_DATA_SIZE), UInteger)
            Dim dwError As Integer = AscDemo.CHCNetSDK.NET_DVR_GetLastError()

            'Show Card No.
            Dim strCardNo As String = Me.m_struSelSendCardCfg.dwEmployeeNo

            AscDemo.CHCNetSDK.PostMessage(pUserData, 1002, 0, 0)
        ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_SUCCESS) Then

            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = "SUCC"
            Item.SubItems.Add("NET_DVR_SET_CARD_CFG_V50 Set finish")


            AscDemo.CHCNetSDK.PostMessage(pUserData, 1001, 0, 0)
        ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_EXCEPTION) Then

            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = "FAIL"
            Item.SubItems.Add("NET_DVR_SET_CARD_CFG_V50 Set FAIL")

            AscDemo.CHCNetSDK.PostMessage(pUserData, 1001, 0, 0)
        End If

    End Sub
    ''' <summary>
    ''' Converts 5-byte records into 4-byte integers. Byte 0 is a flag, and bytes 1 to 4 hold the
    ''' magnitude with the most significant byte first. abytDest receives a new array; abytSrc is
    ''' only read.
    ''' </summary>
    Private Sub ConvFpDataAfterReadFromDbForCompatibility(ByRef abytSrc As Byte(), ByRef abytDest As Byte())
        Dim i As Long
        Dim lDataCnt As Long
        Dim lValue As Long
        ' "/" is floating division rounded when stored in a Long, so the source length is expected
        ' to be a multiple of 5.
        lDataCnt = abytSrc.Length / 5
        Dim lDstSize As Long = lDataCnt * 4
        ' The output has at least 1680 bytes, and since Byte(n) makes n+1 elements, the array is
        ' one byte longer. 500 source bytes give 100 records, 400 bytes, raised to 1680; 2500
        ' source bytes give 2000.
        If (lDstSize < 1680) Then
            lDstSize = 1680
        End If
        Dim abytTmpData As Byte() = New Byte(lDstSize) {}
        ' For example, the record 01 00 00 01 2C has magnitude 0x12C = 300; flag 1 keeps it
        ' positive, and the output is 2C 01 00 00.
        For i = 0 To lDataCnt - 1
            Dim abytTmp As Byte() = New Byte(3) {}
            abytTmp(0) = abytSrc(i * 5 + 4)
            abytTmp(1) = abytSrc(i * 5 + 3)
            abytTmp(2) = abytSrc(i * 5 + 2)
            abytTmp(3) = abytSrc(i * 5 + 1)
            lValue = BitConverter.ToInt32(abytTmp, 0)

            ' Flag 0 negates the value (300 becomes -300, written D4 FE FF FF), flag 2 forces
            ' Int32.MinValue, and any other flag keeps the value positive.
            If (abytSrc(i * 5) = 0) Then
                lValue = -lValue
            ElseIf (abytSrc(i * 5) = 2) Then
                lValue = System.Int32.MinValue
            End If

            ' GetBytes on a Long returns 8 bytes in machine order; only the low 4 are kept, which
            ' is little-endian on x86.
            abytTmp = BitConverter.GetBytes(lValue)
            abytTmpData(i * 4 + 3) = abytTmp(3)
            abytTmpData(i * 4 + 2) = abytTmp(2)
            abytTmpData(i * 4 + 1) = abytTmp(1)
            abytTmpData(i * 4 + 0) = abytTmp(0)
        Next

        abytDest = abytTmpData

    End Sub
    ''' <summary>
    ''' Handles fingerprint-session callbacks and moves the batch forward by calling
    ''' SendNextFingerPrint. dwType 0 carries a status word, and dwType 2 carries a
    ''' NET_DVR_FINGER_PRINT_STATUS_V50.
    ''' </summary>
    Private Sub ProcessSetFingerPrintCfgCallbackData(ByVal dwType As UInteger, ByVal lpBuffer As IntPtr, ByVal dwBufLen As UInteger, ByVal pUserData As IntPtr)
        If (pUserData.Equals(IntPtr.Zero)) Then
            Return
        End If

        If (dwType = 0) Then
            Dim dwStatus As UInteger = CType(Marshal.ReadInt32(lpBuffer), UInteger)
            If (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_PROCESSING) Then
                Dim strTemp As String
                ' m_iSendIndex still points at the record in flight, because SendNextFingerPrint
                ' advances it before sending.
                strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1}", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))

                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add(strTemp)

                ' A failed record also advances, so one bad template does not stall the batch.
                SendNextFingerPrint()


            ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_FAILED) Then

                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "FAIL"
                Item.SubItems.Add("SetFingerPrint Err:NET_SDK_CALLBACK_STATUS_FAILED")

                SendNextFingerPrint()

            ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_SUCCESS) Then
                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add("SetFingerPrint SUCCESS")

                Item = New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add("NET_DVR_SET_FINGERPRINT_CFG_V50 Set finish")

                ' Only SUCCESS posts 1001. EXCEPTION and unknown statuses post nothing and send
                ' nothing further.
                AscDemo.CHCNetSDK.PostMessage(pUserData, 1001, 0, 0)

            ElseIf (dwStatus = AscDemo.CHCNetSDK.NET_SDK_CALLBACK_STATUS_EXCEPTION) Then
                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "FAIL"
                Item.SubItems.Add("SetFingerPrint EXCEPTION")

                Item = New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add("NET_DVR_SET_FINGERPRINT_CFG_V50 Set finish")

            Else
                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add("SetFingerPrint SUCCESS")

                Item = New System.Windows.Forms.ListViewItem
                Item.Text = "SUCC"
                Item.SubItems.Add("NET_DVR_SET_FINGERPRINT_CFG_V50 Set finish")
            End If
        ElseIf (dwType = 2) Then
            Dim struFingerPrintStatus As New AscDemo.CHCNetSDK.NET_DVR_FINGER_PRINT_STATUS_V50
            struFingerPrintStatus = CType(Marshal.PtrToStructure(lpBuffer, GetType(AscDemo.CHCNetSDK.NET_DVR_FINGER_PRINT_STATUS_V50)),
                                          AscDemo.CHCNetSDK.NET_DVR_FINGER_PRINT_STATUS_V50)
            Dim bRet As Boolean = False
            ' bRet ends with the verdict of the last reader whose status is not 8. For readers [1,
            ' 0, 8], the 1 sets True, the 0 sets False, and the 8 changes nothing, so the result
            ' is False.
            If (struFingerPrintStatus.byRecvStatus = 0) Then
                Dim i As Integer = 0
                While (i < struFingerPrintStatus.byCardReaderRecvStatus.Length)
                    If (1 = struFingerPrintStatus.byCardReaderRecvStatus(i)) Then
                        bRet = True
                        Dim Item As New System.Windows.Forms.ListViewItem
                        Item.Text = "SUCC"
                        Dim strTemp As String = Nothing
                        Item.SubItems.Add(strTemp)
                    ElseIf (&H8 = struFingerPrintStatus.byCardReaderRecvStatus(i)) Then

                    Else
                        bRet = False
                        Dim Item As New System.Windows.Forms.ListViewItem
                        Item.Text = "FAIL"
                        Dim strTemp As String = Nothing
                        Item.SubItems.Add(strTemp)
                    End If

                    i += 1
                End While
            Else
                bRet = False
                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "FAIL"
                Dim strTemp As String = Nothing
                ' Codes 1 to 5 pick a fixed message text; any other code is shown as a number.
                If (1 = struFingerPrintStatus.byRecvStatus) Then
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Error Finger ID", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))
                ElseIf (2 = struFingerPrintStatus.byRecvStatus) Then
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Error Finger Print Type", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))
                ElseIf (3 = struFingerPrintStatus.byRecvStatus) Then
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Illegal Card No", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))
                ElseIf (4 = struFingerPrintStatus.byRecvStatus) Then
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Finger Print Not Link Employee No Or Card No", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))
                ElseIf (5 = struFingerPrintStatus.byRecvStatus) Then
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Employee No Not Exist", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))
                Else
                    strTemp = String.Format("SetFingerPrint PROCESSING,CardNo:{0},EmployeeNo:{1},Error Code:{2}", System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}), System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}), struFingerPrintStatus.byRecvStatus)
                End If

                Item.SubItems.Add(strTemp)
            End If

            If (Not bRet) Then
                Dim Item As New System.Windows.Forms.ListViewItem
                Item.Text = "FAIL"
                Dim strTemp As String = Nothing
                Item.SubItems.Add(strTemp)
            End If

            ' The next record is sent whatever this record's outcome was.
            SendNextFingerPrint()
        End If
    End Sub
    ''' <summary>
    ''' Advances m_iSendIndex and sends that record on the fingerprint session. It returns True when
    ''' a send is accepted or all filled records are done. It returns False when there is no session
    ''' or the send fails; in that case nothing else resumes the chain.
    ''' </summary>
    Private Function SendNextFingerPrint() As Boolean
        If (-1 = m_lSetFingerPrintCfgHandle) Then
            Return False
        End If

        ' The index is incremented before use, so it must start at -1 for record 0 to be sent
        ' first.
        m_iSendIndex = m_iSendIndex + 1
        ' The records to send are those UpdateFingerPrintCfg has filled in, which sets dwSize.
        Dim iFingerPrintNum As Integer = m_struRecordCardCfg.Count(Function(r) r.dwSize <> 0)
        ' With 3 filled records the sent indexes are 0, 1 and 2; at 3 the method returns True
        ' without sending.
        If (m_iSendIndex >= iFingerPrintNum) Then
            Return True
        End If

        Dim dwSendSize As Integer =
            Marshal.SizeOf(m_struRecordCardCfg(m_iSendIndex))

        Dim lpSend As IntPtr = Marshal.AllocHGlobal(dwSendSize)
        Marshal.StructureToPtr(m_struRecordCardCfg(m_iSendIndex), lpSend, False)

        ' The unmanaged copy is freed after the call on both paths; a failure is only formatted
        ' into a local item.
        If (Not AscDemo.CHCNetSDK.NET_DVR_SendRemoteConfig(m_lSetFingerPrintCfgHandle, 3, lpSend, CType(dwSendSize, UInteger))) Then
            Dim Item As New System.Windows.Forms.ListViewItem
            Item.Text = "FAIL"

            Dim strMsg As String = String.Format("Send Fail,CardNo:{0},EmployeeNo:{1}",
                        System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byCardNo).TrimEnd(New Char() {ControlChars.NullChar}),
                        System.Text.Encoding.UTF8.GetString(Me.m_struRecordCardCfg(m_iSendIndex).byEmployeeNo).TrimEnd(New Char() {ControlChars.NullChar}))

            Item.SubItems.Add(strMsg)

            Marshal.FreeHGlobal(lpSend)
            Return False

        Else

            Marshal.FreeHGlobal(lpSend)
            Return True
        End If
    End Function

End Class
