Imports System.Runtime.InteropServices

Namespace AscDemo
    ''' <summary>
    ''' The program's P/Invoke wrapper of the Hikvision device network SDK (HCNetSDK.dll): the functions,
    ''' structures, callbacks and constants that the device screens use. The library is native and Windows-only.
    ''' </summary>
    Public Class CHCNetSDK
        Public Const HCNetSDK As String = "HCNetSDK.dll"

        Public Const NET_DVR_JSON_CONFIG As Integer = 2550
        Public Const NET_DVR_FACE_DATA_RECORD As Integer = 2551
        Public Const NET_DVR_GET_ACS_EVENT As Integer = 2514
        Public Const NET_DVR_GET_CARD_CFG_V50 As Integer = 2178
        Public Const NET_DVR_SET_CARD_CFG_V50 As Integer = 2179
        Public Const NET_DVR_SET_FINGERPRINT_CFG_V50 As Integer = 2183
        Public Const NET_DVR_CLEAR_ACS_PARAM As Integer = 2118
        Public Const NET_DVR_GET_WEEK_PLAN_CFG As Integer = 2124
        Public Const NET_DVR_SET_WEEK_PLAN_CFG As Integer = 2125
        Public Const NET_DVR_GET_VERIFY_WEEK_PLAN As Integer = 2130
        Public Const NET_DVR_SET_VERIFY_WEEK_PLAN As Integer = 2131
        Public Const NET_DVR_GET_CARD_RIGHT_WEEK_PLAN_V50 As Integer = 2304
        Public Const NET_DVR_SET_CARD_RIGHT_WEEK_PLAN_V50 As Integer = 2305
        Public Const ENUM_ACS_SEND_DATA As Integer = 3
        Public Const COMM_ALARM_ACS As Integer = &H5002
        Public Const COMM_ISAPI_ALARM As Integer = &H6009
        Public Const NET_SDK_CALLBACK_TYPE_STATUS As Integer = 0
        Public Const NET_SDK_CALLBACK_TYPE_PROGRESS As Integer = 1
        Public Const NET_SDK_CALLBACK_TYPE_DATA As Integer = 2
        Public Const NET_SDK_CALLBACK_STATUS_SUCCESS As Integer = 1000
        Public Const NET_SDK_CALLBACK_STATUS_PROCESSING As Integer = 1001
        Public Const NET_SDK_CALLBACK_STATUS_FAILED As Integer = 1002
        Public Const NET_SDK_CALLBACK_STATUS_EXCEPTION As Integer = 1003
        Public Const NET_SDK_GET_NEXT_STATUS_SUCCESS As Integer = 1000
        Public Const NET_SDK_GET_NEXT_STATUS_NEED_WAIT As Integer = 1001
        Public Const NET_SDK_GET_NEXT_STATUS_FINISH As Integer = 1002
        Public Const NET_SDK_GET_NEXT_STATUS_FAILED As Integer = 1003
        Public Const NET_SDK_CONFIG_STATUS_SUCCESS As Integer = 1000
        Public Const NET_SDK_CONFIG_STATUS_NEEDWAIT As Integer = 1001
        Public Const NET_SDK_CONFIG_STATUS_NEED_WAIT As Integer = 1001
        Public Const NET_SDK_CONFIG_STATUS_FINISH As Integer = 1002
        Public Const NET_SDK_CONFIG_STATUS_FAILED As Integer = 1003
        Public Const NET_SDK_CONFIG_STATUS_EXCEPTION As Integer = 1004
        Public Const MAX_CARD_READER_NUM_512 As Integer = 512
        Public Const MAX_FINGER_PRINT_LEN As Integer = 768
        Public Const ACS_CARD_NO_LEN As Integer = 32
        Public Const NAME_LEN As Integer = 32
        Public Const MAX_DOOR_NUM_256 As Integer = 256
        Public Const MAX_GROUP_NUM_128 As Integer = 128
        Public Const MAX_CARD_RIGHT_PLAN_NUM As Integer = 4
        Public Const MAX_DAYS As Integer = 7
        Public Const MAX_TIMESEGMENT_V30 As Integer = 8
        Public Const SERIALNO_LEN As Integer = 48

        Public Delegate Sub RemoteConfigCallback(ByVal dwType As UInteger, ByVal lpBuffer As IntPtr, ByVal dwBufLen As UInteger, ByVal pUserData As IntPtr)
        Public Delegate Sub MSGCallBack(ByVal lCommand As Integer, ByRef pAlarmer As NET_DVR_ALARMER, ByVal pAlarmInfo As IntPtr, ByVal dwBufLen As UInteger, ByVal pUser As IntPtr)

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_TIME
            Public dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSecond As Integer
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_TIME_EX
            Public wYear As UShort
            Public byMonth, byDay, byHour, byMinute, bySecond, byRes As Byte
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_VALID_PERIOD_CFG
            Public byEnable As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes1 As Byte()
            Public struBeginTime As NET_DVR_TIME_EX
            Public struEndTime As NET_DVR_TIME_EX
            Public byTimeType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=31)> Public byRes2 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_DEVICEINFO_V30
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=SERIALNO_LEN)> Public sSerialNumber As Byte()
            Public byAlarmInPortNum, byAlarmOutPortNum, byDiskNum, byDVRType, byChanNum, byStartChan As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_DEVICEINFO_V40
            Public struDeviceV30 As NET_DVR_DEVICEINFO_V30
            Public bySupportLock, byRetryLoginTime, byPasswordLevel, byProxyType As Byte
            Public dwSurplusLockTime As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=248)> Public byRes2 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_USER_LOGIN_INFO
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=129)> Public sDeviceAddress As String
            Public byUseTransport As Byte
            Public wPort As UShort
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public sUserName As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public sPassword As String
            Public cbLoginResult As IntPtr
            Public pUser As IntPtr
            Public bUseAsynLogin As Boolean
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> Public byRes2 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_CARD_CFG_V50
            Public dwSize As UInteger
            Public dwModifyParamType As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            Public byCardValid, byCardType, byLeaderCard, byRes1 As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_DOOR_NUM_256)> Public byDoorRight As Byte()
            Public struValid As NET_DVR_VALID_PERIOD_CFG
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_GROUP_NUM_128)> Public byBelongGroup As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public byCardPassword As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_DOOR_NUM_256 * MAX_CARD_RIGHT_PLAN_NUM)> Public wCardRightPlan As UShort()
            Public dwMaxSwipeTime, dwSwipeTime As UInteger
            Public wRoomNumber As UShort
            Public wFloorNumber As Short
            Public dwEmployeeNo As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NAME_LEN)> Public byName As Byte()
            Public wDepartmentNo, wSchedulePlanNo As UShort
            Public bySchedulePlanType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes2 As Byte()
            Public dwLockID As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public byLockCode As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public byRoomCode As Byte()
            Public dwCardRight, dwPlanTemplate, dwCardUserId As UInteger
            Public byCardModelType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=83)> Public byRes3 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_FINGER_PRINT_CFG_V50
            Public dwSize As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_CARD_READER_NUM_512)> Public byEnableCardReader As Byte()
            Public byFingerPrintID, byFingerType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public byRes1 As Byte()
            Public dwFingerPrintLen As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_FINGER_PRINT_LEN)> Public byFingerData As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byEmployeeNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_DOOR_NUM_256)> Public byLeaderFP As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> Public byRes As Byte()

            Public Sub Init()
                byCardNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                byEnableCardReader = New Byte(MAX_CARD_READER_NUM_512 - 1) {}
                byRes1 = New Byte(29) {}
                byFingerData = New Byte(MAX_FINGER_PRINT_LEN - 1) {}
                byEmployeeNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                byLeaderFP = New Byte(MAX_DOOR_NUM_256 - 1) {}
                byRes = New Byte(127) {}
            End Sub
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_FINGER_PRINT_STATUS_V50
            Public dwSize As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_CARD_READER_NUM_512)> Public byCardReaderRecvStatus As Byte()
            Public byFingerPrintID, byFingerType, byRecvStatus As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=61)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_FINGER_PRINT_BYCARD_V50
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_CARD_READER_NUM_512)> Public byEnableCardReader As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public byFingerPrintID As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public byRes1 As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byEmployeeNo As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_FINGER_PRINT_INFO_CTRL_BYCARD_V50
            Public dwSize As UInteger
            Public byMode As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes1 As Byte()
            Public struByCard As NET_DVR_FINGER_PRINT_BYCARD_V50
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=64)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_JSON_DATA_CFG
            Public dwSize As UInteger
            Public lpJsonData As IntPtr
            Public dwJsonDataSize As UInteger
            Public lpPicData As IntPtr
            Public dwPicDataSize As UInteger
            Public dwInfraredFacePicSize As UInteger
            Public lpInfraredFacePicBuffer As IntPtr
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=248)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_XML_CONFIG_INPUT
            Public dwSize As UInteger
            Public lpRequestUrl As IntPtr
            Public dwRequestUrlLen As UInteger
            Public lpInBuffer As IntPtr
            Public dwInBufferSize As UInteger
            Public dwRecvTimeOut As UInteger
            Public byForceEncrpt, byNumOfMultiPart As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_XML_CONFIG_OUTPUT
            Public dwSize As UInteger
            Public lpOutBuffer As IntPtr
            Public dwOutBufferSize As UInteger
            Public dwReturnedXMLSize As UInteger
            Public lpStatusBuffer As IntPtr
            Public dwStatusSize As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_PARAM_TYPE
            Public dwSize As UInteger
            Public dwParamType As UInteger
            Public wLocalControllerID As UShort
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_EVENT_INFO
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            Public byCardType, byWhiteListNo, byReportChannel, byCardReaderKind As Byte
            Public dwCardReaderNo, dwDoorNo, dwVerifyNo, dwAlarmInNo, dwAlarmOutNo, dwCaseSensorNo, dwRs485No, dwMultiCardGroupNo As UInteger
            Public wAccessChannel As UShort
            Public byDeviceNo, byDistractControlNo As Byte
            Public dwEmployeeNo As UInteger
            Public wLocalControllerID As UShort
            Public byInternetAccess, byType, byMACAddr As Byte
            Public bySwipeCardType, byMask, byIsAbnomalTemperature As Byte
            Public fCurrTemperature As Single
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byEmployeeNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_EVENT_COND
            Public dwSize, dwMajor, dwMinor As UInteger
            Public struStartTime, struEndTime As NET_DVR_TIME
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byCardNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NAME_LEN)> Public byName As Byte()
            Public byPicEnable As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes2 As Byte()
            Public dwBeginSerialNo, dwEndSerialNo, dwIOTChannelNo As UInteger
            Public wInductiveEventType As UShort
            Public bySearchType As Byte
            Public byRes1 As Byte
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=64)> Public szMonitorID As String
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byEmployeeNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=140)> Public byRes As Byte()

            Public Sub Init()
                byCardNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                byName = New Byte(NAME_LEN - 1) {}
                byRes2 = New Byte(2) {}
                byEmployeeNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                byRes = New Byte(139) {}
            End Sub
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_EVENT_CFG
            Public dwSize, dwMajor, dwMinor As UInteger
            Public struTime As NET_DVR_TIME
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public sNetUser As Byte()
            Public struRemoteHostAddr As NET_DVR_IPADDR
            Public struAcsEventInfo As NET_DVR_ACS_EVENT_INFO
            Public dwPicDataLen As UInteger
            Public pPicData As IntPtr
            Public wInductiveEventType As UShort
            Public byTimeType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=61)> Public byRes As Byte()

            Public Sub init()
                sNetUser = New Byte(15) {}
                struRemoteHostAddr.Init()
                struAcsEventInfo.byCardNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                struAcsEventInfo.byEmployeeNo = New Byte(ACS_CARD_NO_LEN - 1) {}
                struAcsEventInfo.byRes = New Byte(15) {}
                byRes = New Byte(60) {}
            End Sub
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_IPADDR
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public sIpV4 As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> Public byIPv6 As Byte()

            Public Sub Init()
                sIpV4 = New Byte(15) {}
                byIPv6 = New Byte(127) {}
            End Sub
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_EVENT_INFO_EXTEND
            Public dwFrontSerialNo As Integer
            Public byUserType, byCurrentVerifyMode, byCurrentEvent, byPurePwdVerifyEnable As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=ACS_CARD_NO_LEN)> Public byEmployeeNo As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=188)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_EVENT_INFO_EXTEND_V20
            Public byRemoteCheck, byThermometryUnit, byIsAbnomalTemperature, byRes2 As Byte
            Public fCurrTemperature As Single
            Public struRegionCoordinates As Integer
            Public dwQRCodeInfoLen, dwVisibleLightDataLen, dwThermalDataLen As UInteger
            Public pQRCodeInfo, pVisibleLightData, pThermalData As IntPtr
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ACS_ALARM_INFO
            Public dwSize, dwMajor, dwMinor As UInteger
            Public struTime As NET_DVR_TIME
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public sNetUser As Byte()
            Public struRemoteHostAddr As NET_DVR_IPADDR
            Public struAcsEventInfo As NET_DVR_ACS_EVENT_INFO
            Public dwPicDataLen As UInteger
            Public pPicData As IntPtr
            Public wInductiveEventType As UShort
            Public byPicTransType, byRes1 As Byte
            Public dwIOTChannelNo As UInteger
            Public pAcsEventInfoExtend As IntPtr
            Public byAcsEventInfoExtend, byTimeType, byRes2, byAcsEventInfoExtendV20 As Byte
            Public pAcsEventInfoExtendV20 As IntPtr
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public byRes As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ALARMER
            Public byUserIDValid, bySerialValid, byVersionValid, byDeviceNameValid, byMacAddrValid, byLinkPortValid, byDeviceIPValid, bySocketIPValid As Byte
            Public lUserID As Integer
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=SERIALNO_LEN)> Public sSerialNumber As Byte()
            Public dwDeviceVersion As UInteger
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=NAME_LEN)> Public sDeviceName As String
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public byMacAddr As Byte()
            Public wLinkPort As UShort
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)> Public sDeviceIP As String
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)> Public sSocketIP As String
            Public byIpProtocol As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Public byRes2 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ALARM_ISAPI_PICDATA
            Public dwPicLen As UInteger
            Public byPicType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=256)> Public szFilename As Byte()
            Public pPicData As IntPtr
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_ALARM_ISAPI_INFO
            Public pAlarmData As IntPtr
            Public dwAlarmDataLen As UInteger
            Public byDataType, byPicturesNumber As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public byRes As Byte()
            Public pPicPackData As IntPtr
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public byRes1 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_SETUPALARM_PARAM
            Public dwSize As UInteger
            Public byLevel, byAlarmInfoType, byRetAlarmTypeV40, byRetDevInfoVersion, byRetVQDAlarmType, byFaceAlarmDetection, bySupport, byBrokenNetHttp As Byte
            Public wTaskNo As UShort
            Public byDeployType As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes1 As Byte()
            Public byAlarmTypeURL, byCustomCtrl As Byte
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_LOG_V30
            Public strLogTime As NET_DVR_TIME
            Public dwMajorType, dwMinorType As UInteger
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public sPanelUser As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public sNetUser As Byte()
            Public struRemoteHostAddr As NET_DVR_IPADDR
            Public dwParaType, dwChannel, dwDiskNumber, dwAlarmInPort, dwAlarmOutPort, dwInfoLen As UInteger
            <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11840)> Public sInfo As String
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_SIMPLE_DAYTIME
            Public byHour, byMinute, bySecond, byRes As Byte
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_TIME_SEGMENT
            Public struBeginTime, struEndTime As NET_DVR_SIMPLE_DAYTIME
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_SINGLE_PLAN_SEGMENT
            Public byEnable, byDoorStatus, byVerifyMode As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public byRes As Byte()
            Public struTimeSegment As NET_DVR_TIME_SEGMENT
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_WEEK_PLAN_CFG
            Public dwSize As UInteger
            Public byEnable As Byte
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public byRes1 As Byte()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=MAX_DAYS * MAX_TIMESEGMENT_V30)> Public struPlanCfg As NET_DVR_SINGLE_PLAN_SEGMENT()
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public byRes2 As Byte()
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure NET_DVR_WEEK_PLAN_COND
            Public dwSize, dwWeekPlanNumber As UInteger
            Public wLocalControllerID As UShort
            <MarshalAs(UnmanagedType.ByValArray, SizeConst:=106)> Public byRes As Byte()
        End Structure

        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_Init() As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_Cleanup() As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_GetLastError() As UInteger
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_Login_V40(ByRef pLoginInfo As NET_DVR_USER_LOGIN_INFO, ByRef lpDeviceInfo As NET_DVR_DEVICEINFO_V40) As Integer
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_Logout_V30(ByVal lUserID As Integer) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_StartRemoteConfig(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal lpInBuffer As IntPtr, ByVal dwInBufferLen As Integer, ByVal cbStateCallback As RemoteConfigCallback, ByVal pUserData As IntPtr) As Integer
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_StopRemoteConfig(ByVal lHandle As Integer) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SendRemoteConfig(ByVal lHandle As Integer, ByVal dwDataType As UInteger, ByVal pSendBuf As IntPtr, ByVal dwBufSize As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_GetNextRemoteConfig(ByVal lHandle As Integer, ByVal lpOutBuff As IntPtr, ByVal dwOutBuffSize As UInteger) As Integer
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SendWithRecvRemoteConfig(ByVal lHandle As Integer, ByVal lpInBuff As IntPtr, ByVal dwInBuffSize As UInteger, ByVal lpOutBuff As IntPtr, ByVal dwOutBuffSize As UInteger, ByRef dwOutDataLen As UInteger) As Integer
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_GetDVRConfig(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal lChannel As Integer, ByVal lpOutBuffer As IntPtr, ByVal dwOutBufferSize As UInteger, ByRef lpBytesReturned As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SetDVRConfig(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal lChannel As Integer, ByVal lpInBuffer As IntPtr, ByVal dwInBufferSize As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_GetDeviceConfig(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal dwCount As UInteger, ByVal lpInBuffer As IntPtr, ByVal dwInBufferSize As UInteger, ByVal lpStatusList As IntPtr, ByVal lpOutBuffer As IntPtr, ByVal dwOutBufferSize As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SetDeviceConfig(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal dwCount As UInteger, ByVal lpInBuffer As IntPtr, ByVal dwInBufferSize As UInteger, ByVal lpStatusList As IntPtr, ByVal lpInParamBuffer As IntPtr, ByVal dwInParamBufferSize As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_STDXMLConfig(ByVal lUserID As Integer, ByRef lpInputParam As NET_DVR_XML_CONFIG_INPUT, ByRef lpOutputParam As NET_DVR_XML_CONFIG_OUTPUT) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_STDXMLConfig(ByVal lUserID As Integer, ByVal lpInputParam As IntPtr, ByVal lpOutputParam As IntPtr) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_ControlGateway(ByVal lUserID As Integer, ByVal lGatewayIndex As Integer, ByVal dwStaic As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_RemoteControl(ByVal lUserID As Integer, ByVal dwCommand As UInteger, ByVal lpInBuffer As IntPtr, ByVal dwInBufferSize As UInteger) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SetDVRMessageCallBack_V50(ByVal iIndex As Integer, ByVal fMessageCallBack As MSGCallBack, ByVal pUser As IntPtr) As Boolean
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_SetupAlarmChan_V41(ByVal lUserID As Integer, ByRef lpSetupParam As NET_DVR_SETUPALARM_PARAM) As Integer
        End Function
        <DllImport(HCNetSDK)> Public Shared Function NET_DVR_CloseAlarmChan_V30(ByVal lAlarmHandle As Integer) As Boolean
        End Function
        <DllImport("user32.dll")> Public Shared Function PostMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
        End Function
    End Class
End Namespace
