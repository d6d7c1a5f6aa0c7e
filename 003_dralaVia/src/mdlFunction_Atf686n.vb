' Declares the entry points of the native "ComMain" library, so managed code can open a serial or
' network link to a device and then read and write its clock, settings, users, enrollment records,
' photos, logs, schedules and access rules through calls that return an Integer. Every declaration
' except the three connect calls takes an integer handle index as its first argument. Many calls
' pass data through byte buffers that the caller allocates and the native side reads or fills. Two
' helper functions build fixed argument sets for connecting: one for a serial link and one for a
' network link to a given IP address.
Imports System.Runtime.InteropServices

''' <summary>
''' The class is Friend, so only this assembly can see it. Declare statements are implicitly Shared
''' and can be called without an instance, while ConnectUsb and ConnectNet are instance methods.
''' </summary>
Friend Class mdlFunction_Atf686n

    '//Communication Type
    ' /// <summary>
    '/// Network device 
    '/// </summary>
    Const NETWORK_DEVICE As Integer = 1
    ' /// <summary>
    ' /// Serial device 
    ' /// </summary>
    Const SERIAL_DEVICE As Integer = 2
    ' /// <summary>
    ' /// USB device 
    ' /// </summary>
    Const USB_DEVICE As Integer = 3
    ''' <summary>
    ''' Both helper connect functions pass this value unchanged as anLicense. Its meaning is defined
    ''' by the native library, not by this class.
    ''' </summary>
    Const DEF_LICENSE As Integer = &H1EC9


    ''' <summary>
    ''' Declare statements without Ansi, Unicode or Auto default to Ansi, so every String argument
    ''' here reaches ComMain as a narrow, null-terminated string. The library is loaded on the first
    ''' call, so a missing ComMain raises DllNotFoundException at that call rather than at startup.
    ''' </summary>
    Public Declare Function ST_ConnectComm Lib "ComMain" (ByVal anMachineNo As Integer, ByVal anComPort As Integer, ByVal anBaudRate As Integer, ByVal astrTelNumber As String, ByVal anWaitDialTime As Integer, ByVal anLicense As Integer, ByVal anComTimeOut As Integer) As Integer
    Public Declare Function ST_ConnectNet Lib "ComMain" (ByVal anMachineNo As Integer, ByVal astrIpAddress As String, ByVal anNetPort As Integer, ByVal anTimeOut As Integer, ByVal anProtocolType As Integer, ByVal anNetPassword As Integer, ByVal anLicense As Integer) As Integer
    Public Declare Function ST_ConnectUSB Lib "ComMain" (ByVal anMachineNo As Integer, ByVal anLicense As Integer) As Integer

    ''' <summary>
    ''' This call returns nothing, so a failed disconnect cannot be detected from its result.
    ''' </summary>
    Public Declare Sub ST_DisConnect Lib "ComMain" (ByVal anHandleIndex As Integer)
    Public Declare Function ST_GetLastError Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer

    Public Declare Function ST_EnableDevice Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anEnableFlag As Byte) As Integer
    ''' <summary>
    ''' DateTime crosses the P/Invoke boundary as an OLE Automation DATE by default. The ByRef form
    ''' lets native code write the device clock into the caller's variable, while the setter passes
    ''' its value in.
    ''' </summary>
    Public Declare Function ST_GetDeviceTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByRef apnDateTime As Date) As Integer
    Public Declare Function ST_SetDeviceTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anDateTime As Date) As Integer
    ''' <summary>
    ''' One numbered setting is read or written at a time. anInfoIndex selects the item, and the
    ''' value travels as a single Integer, passed ByRef on the read so the result lands in the
    ''' caller's variable.
    ''' </summary>
    Public Declare Function ST_GetDeviceInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anInfoIndex As Integer, ByRef apnValue As Integer) As Integer
    Public Declare Function ST_SetDeviceInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anInfoIndex As Integer, ByVal anValue As Integer) As Integer
    Public Declare Function ST_PowerOffDevice Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    Public Declare Function ST_LoadGeneralLogData Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anReadMark As Integer) As Integer
    Public Declare Function ST_EmptyGeneralLogData Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    ''' <summary>
    ''' The underscore continues the statement onto the next line. This enable flag is a full
    ''' Integer, unlike the Byte flag of ST_EnableDevice, and each declared width must match what
    ''' the native function reads.
    ''' </summary>
    Public Declare Function ST_EnableUser_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal strEnrollNumber As String, _
                                     ByVal anBackupNumber As Integer, ByVal anEnableFlag As Integer) As Integer
    Public Declare Function ST_BenumbAllManager Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer

    Public Declare Function ST_GetIsSupportStringID Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer

    ''' <summary>
    ''' A byte array passed ByVal is handed over as a pointer to its first element. Native code can
    ''' fill or read it in place but is not told its length, so the caller must allocate each buffer
    ''' large enough before the call.
    ''' </summary>
    Public Declare Function ST_GetEnrollMainData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollData() As Byte) As Integer
    Public Declare Function ST_SetEnrollMainData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollData() As Byte) As Integer
    Public Declare Function ST_GetOnlyUserName_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollData() As Byte) As Integer
    Public Declare Function ST_SetOnlyUserName_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollData() As Byte) As Integer
    Public Declare Function ST_UserEnroll_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollID As String, ByVal apEnrollName() As Byte) As Integer
    Public Declare Function ST_GetEnrollSettingData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollSettingData() As Byte) As Integer
    Public Declare Function ST_SetEnrollSettingData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apEnrollSettingData() As Byte) As Integer
    Public Declare Function ST_SetUserName_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal astrUserName As String) As Integer

    Public Declare Function ST_GetLogDataIsSupportStringID Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    ''' <summary>
    ''' The ByRef LPStr string lets native code return a narrow string through the enroll-number
    ''' argument. Verify mode, in/out mode and timestamp come back through the other ByRef
    ''' parameters.
    ''' </summary>
    Public Declare Function ST_GetGeneralLogData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apnEnrollNumber As String, ByRef apnVerifyMode As Integer, _
                                     ByRef apnInOutMode As Integer, ByRef apnDateTime As DateTime) As Integer
    ''' <summary>
    ''' Delete the specified userId
    ''' </summary>
    ''' <param name="apEnrollNumber">Enroll Number,0 is invalid</param>
    ''' <param name="bLogDeleteWithUser">Whether the log data will be deleted with the user</param>
    Public Declare Function ST_DeleteEnrollData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal bLogDeleteWithUser As Boolean) As Integer
    ''' <summary>
    ''' This uses the same LPStr return pattern as the log read: the user name is written back into
    ''' the caller's string variable instead of a byte buffer.
    ''' </summary>
    Public Declare Function ST_GetUserName_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrUserName As String) As Integer

    ''' <summary>
    ''' The photo read pairs its buffer with a ByRef length, so native code can report a length
    ''' back. The setter below passes the length ByVal instead.
    ''' </summary>
    Public Declare Function ST_GetEnrollPhoto_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apPhotoImage() As Byte, _
                              ByRef apnPhotoLength As Integer) As Integer
    Public Declare Function ST_SetEnrollPhoto_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apPhotoImage() As Byte, _
                              ByVal anPhotoLength As Integer) As Integer
    Public Declare Function ST_DeleteEnrollPhoto_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String) As Integer

    Public Declare Function ST_EmptyEnrollData Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    Public Declare Function ST_ClearAllData Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    ''' <summary>
    ''' The bell, shift, post, cycle, access group, holiday, function key and DST calls share one
    ''' shape: a single byte buffer, read or written whole, with no size argument. The buffer layout
    ''' is defined by the native library.
    ''' </summary>
    Public Declare Function ST_GetBellTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnBellInfo() As Byte) As Integer
    Public Declare Function ST_SetBellTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnBellInfo() As Byte) As Integer
    Public Declare Function ST_GetShiftInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftInfo() As Byte) As Integer
    Public Declare Function ST_SetShiftInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftInfo() As Byte) As Integer

    Public Declare Function ST_GetPostInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftInfo() As Byte) As Integer
    Public Declare Function ST_SetPostInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftInfo() As Byte) As Integer

    Public Declare Function ST_GetShiftCycle Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftCycleInfo() As Byte) As Integer
    Public Declare Function ST_SetShiftCycle Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftCycleInfo() As Byte) As Integer

    Public Declare Function ST_GetAccessGroup Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnAccessGroupInfo() As Byte) As Integer
    Public Declare Function ST_AddAccessGroup Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnAccessGroupInfo() As Byte) As Integer
    Public Declare Function ST_SetAccessGroup Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnAccessGroupInfo() As Byte) As Integer

    Public Declare Function ST_GetHoliday Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnHolidayInfo() As Byte) As Integer
    Public Declare Function ST_AddHoliday Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnHolidayInfo() As Byte) As Integer
    Public Declare Function ST_SetHoliday Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnHolidayInfo() As Byte) As Integer

    Public Declare Function ST_GetFKeyInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftCycleInfo() As Byte) As Integer
    Public Declare Function ST_SetFKeyInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apnShiftCycleInfo() As Byte) As Integer

    ''' <summary>
    ''' Unlike the other schedule blocks, pass times carry an explicit ID and buffer size. The size
    ''' passed should match the array actually allocated.
    ''' </summary>
    Public Declare Function ST_GetPassTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anPassTimeID As Integer, ByVal apnPassTime() As Byte, ByVal anPassTimeSize As Integer) As Integer
    Public Declare Function ST_SetPassTime Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anPassTimeID As Integer, ByVal apnPassTime() As Byte, ByVal anPassTimeSize As Integer) As Integer
    Public Declare Function ST_GetPermissionsPerRole Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anRoleIndex As Integer, ByVal apnPermissions() As Byte) As Integer
    Public Declare Function ST_SetPermissionsPerRole Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal anRoleIndex As Integer, ByVal apnPermissions() As Byte) As Integer

    Public Declare Function ST_GetDSTInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal abytDSTInfo() As Byte) As Integer
    Public Declare Function ST_SetDSTInfo Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal abytDSTInfo() As Byte) As Integer

    ''' <summary>
    ''' The LOGO image calls take a buffer plus its byte length ByVal. The variant below differs
    ''' only in name.
    ''' </summary>
    Public Declare Function ST_SetLOGO Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apPhotoImage() As Byte, _
                             ByVal anPhotoLength As Integer) As Integer
    Public Declare Function ST_SetLOGOBmp Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apPhotoImage() As Byte, _
                             ByVal anPhotoLength As Integer) As Integer
    Public Declare Function ST_ReadAllUserID Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer
    ''' <summary>
    ''' The enroll number, backup number, privilege and enable flag all come back through ByRef
    ''' arguments rather than the return value.
    ''' </summary>
    Public Declare Function ST_GetAllUserID_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByRef apEnrollNumber As String, _
                                   ByRef apnBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByRef apnEnableFlag As Integer) As Integer

    ''' <summary>
    ''' Enrollment records are addressed by enroll number plus backup number. Privilege and password
    ''' return ByRef, while the enrollment bytes land in the caller-sized buffer.
    ''' </summary>
    Public Declare Function ST_GetEnrollData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer, _
                                  ByRef apnMachinePrivilege As Integer, ByVal apEnrollData() As Byte, ByRef apnPassWord As Integer) As Integer

    ''' <summary>
    ''' Support is reported through the ByRef flag rather than the return value. The first parameter
    ''' holds the handle under a different name, which does not affect marshalling.
    ''' </summary>
    Public Declare Function ST_IsSupportedEnrollData Lib "ComMain" (ByVal nHandleIndex As Integer, ByVal anBackupNumber As Integer, ByRef apnSupportFlag As Integer) As Integer

    Public Declare Function ST_SetEnrollData_SID Lib "ComMain" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer, _
                                ByVal anMachinePrivilege As Integer, ByVal apEnrollData() As Byte, ByVal anPassWord As Integer) As Integer
    Public Declare Function ST_SaveEnrollData Lib "ComMain" (ByVal anHandleIndex As Integer) As Integer

    ''' <summary>
    ''' Opens a serial link by calling ST_ConnectComm with machine number 0, port 1, 9600 baud, an
    ''' empty telephone number, a dial wait of 3000 and a communication timeout of 5000. It returns
    ''' the library's integer result unchanged, without checking it.
    ''' </summary>
    Public Function ConnectUsb() As Integer
        Dim anComPort As Integer
        Dim astrTelNumber As String = ""
        Dim astrIpAddress As String
        ' Both waits are written as a count times 1000: 3 * 1000 gives 3000 for the dial wait, and
        ' 5 * 1000 gives 5000 for the communication timeout.
        Dim anWaitDialTime As Integer = 3 * 1000
        Dim anBaudRate As Integer
        Dim anLicense As Integer
        Dim anTimeOut As Integer
        Dim anComTimeOut As Integer = 5 * 1000
        Dim anProtocolType As Integer
        Dim anPassword As Long = 0

        Dim anMachineNo As Integer

        anMachineNo = 0
        anLicense = DEF_LICENSE
        ' Parsing the fixed text gives port 1 here and baud rate 9600 on the next line. Trim
        ' removes nothing from these literals, so the values equal the plain numbers.
        anComPort = Convert.ToInt32("1".Trim)
        anBaudRate = Convert.ToInt32("9600".Trim)

        Return ST_ConnectComm(anMachineNo, anComPort, anBaudRate, astrTelNumber, anWaitDialTime, anLicense, anComTimeOut)
    End Function

    ''' <summary>
    ''' Opens a network link to the given address with fixed settings and returns ComMain's result
    ''' unchanged. The address string is passed through without validation, so an empty or malformed
    ''' address is left for the native side to handle.
    ''' </summary>
    Public Function ConnectNet(ByVal vpszIPAddress As String) As Integer
        Dim anComPort As Integer
        Dim astrTelNumber As String = ""
        Dim anWaitDialTime As Integer = 3 * 1000
        Dim anBaudRate As Integer
        Dim anLicense As Integer = DEF_LICENSE
        Dim anComTimeOut As Integer = 5 * 1000
        Dim anProtocolType As Integer
        Dim anPassword As Long = 0

        ' The machine number here is 1, whereas the serial helper uses 0.
        Dim glngMachineNo As Integer = 1
        Dim anNetPort As Integer
        Dim anNetPassword As Integer

            ' Port 5005, network password 0 and protocol type 0 are fixed. Connecting to a device
            ' with a different port or password requires editing these lines.
            anNetPort = 5005
            anNetPassword = 0

            anProtocolType = 0

            ' The 5000 value built as the communication timeout is reused here as the network
            ' timeout argument.
            Return ST_ConnectNet(glngMachineNo, vpszIPAddress, anNetPort, anComTimeOut, anProtocolType, anNetPassword, anLicense)


    End Function

End Class
