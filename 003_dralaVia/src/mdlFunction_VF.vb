' Exposes routines from two native libraries, FKAttend.dll and FKPwdCardEncDec.dll, as managed
' calls through Declare statements, plus one wrapper that opens a network connection with fixed
' settings. The connect functions take transport settings and return an Integer. Almost every
' other FKAttend.dll declaration takes a handle index as its first argument. The two
' FKPwdCardEncDec.dll routines take no handle and work only on an enroll-data byte buffer and a
' backup number. Results come back through ByRef parameters or caller-supplied byte arrays, and
' each Integer return goes straight to the caller unchecked.
Imports System.Runtime.InteropServices

''' <summary>
''' Declare statements inside a class are implicitly Shared, so they are called as
''' mdlFunction_VF.FK_... without an instance. ConnectNetVF is an ordinary instance method and does
''' need one. Friend keeps the whole set inside this assembly.
''' </summary>
Friend Class mdlFunction_VF
    ''' <summary>
    ''' The library path begins with a backslash, which Windows resolves against the root of the
    ''' current drive rather than the application folder. The DLL is bound on the first call to any
    ''' of these declarations, so a missing file shows up then as DllNotFoundException, not at
    ''' startup. Strings are marshaled as ANSI, the default for Declare without a charset modifier.
    ''' </summary>
    Declare Function FK_ConnectComm Lib "\VF\FKAttend.dll" (ByVal anMachineNo As Integer, ByVal anComPort As Integer, ByVal anBaudRate As Integer, ByVal astrTelNumber As String, ByVal anWaitDialTime As Integer, ByVal anLicense As Integer, ByVal anComTimeOut As Integer) As Integer
    Declare Function FK_ConnectNet Lib "\VF\FKAttend.dll" (ByVal anMachineNo As Integer, ByVal astrIpAddress As String, ByVal anNetPort As Integer, ByVal anTimeOut As Integer, ByVal anProtocolType As Integer, ByVal anNetPassword As Integer, ByVal anLicense As Integer) As Integer
    Declare Function FK_ConnectUSB Lib "\VF\FKAttend.dll" (ByVal anMachineNo As Integer, ByVal anLicense As Integer) As Integer
    ''' <summary>
    ''' Declared as a Sub, so there is no return value to check after disconnecting; the same holds
    ''' for FK_PowerOnAllDevice.
    ''' </summary>
    Declare Sub FK_DisConnect Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer)
    Declare Function FK_GetLastError Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer

    ''' <summary>
    ''' The enable flag is a Byte here but an Integer in FK_EnableUser, so the value passed must fit
    ''' in 0 to 255 or the conversion fails before the call.
    ''' </summary>
    Declare Function FK_EnableDevice Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnableFlag As Byte) As Integer
    Declare Sub FK_PowerOnAllDevice Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer)
    Declare Function FK_PowerOffDevice Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    Declare Function FK_GetDeviceStatus Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anStatusIndex As Integer, ByRef apnValue As Integer) As Integer
    ''' <summary>
    ''' DateTime crosses into native code in the interop default representation for DateTime, an OLE
    ''' automation date. It comes back by reference here and goes in by value in FK_SetDeviceTime.
    ''' </summary>
    Declare Function FK_GetDeviceTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnDateTime As DateTime) As Integer
    Declare Function FK_SetDeviceTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anDateTime As DateTime) As Integer
    Declare Function FK_GetDeviceInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anInfoIndex As Integer, ByRef apnValue As Integer) As Integer
    Declare Function FK_SetDeviceInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anInfoIndex As Integer, ByVal anValue As Integer) As Integer
    ''' <summary>
    ''' The string is passed by reference as an ANSI pointer and read back after the call, so
    ''' apstrValue holds a new String afterwards. User names, news text, enroll names and the server
    ''' address below use the same pattern.
    ''' </summary>
    Declare Function FK_GetProductData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anDataIndex As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrValue As String) As Integer

    ''' <summary>
    ''' The super-log declarations share one handle index. FK_GetSuperLogData hands its fields back
    ''' only through ByRef arguments, so the caller's variables hold a record's values only after
    ''' each call returns.
    ''' </summary>
    Declare Function FK_LoadSuperLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anReadMark As Integer) As Integer
    Declare Function FK_USBLoadSuperLogDataFromFile Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String) As Integer
    Declare Function FK_GetSuperLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnSEnrollNumber As Integer, ByRef apnGEnrollNumber As Integer, ByRef apnMachinePrivilege As Integer, ByRef apnBackupNumber As Integer, ByRef apnDateTime As DateTime) As Integer
    Declare Function FK_EmptySuperLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer

    ''' <summary>
    ''' Same shape as the super-log group, but each record from FK_GetGeneralLogData carries an
    ''' enroll number, verify mode, in/out mode and DateTime.
    ''' </summary>
    Declare Function FK_LoadGeneralLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anReadMark As Integer) As Integer
    Declare Function FK_USBLoadGeneralLogDataFromFile Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String) As Integer
    Declare Function FK_GetGeneralLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnEnrollNumber As Integer, ByRef apnVerifyMode As Integer, ByRef apnInOutMode As Integer, ByRef apnDateTime As DateTime) As Integer
    Declare Function FK_EmptyGeneralLogData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer

    Declare Function FK_EnableUser Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anEnableFlag As Integer) As Integer
    Declare Function FK_ModifyPrivilege Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anMachinePrivilege As Integer) As Integer
    Declare Function FK_BenumbAllManager Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer

    Declare Function FK_ReadAllUserID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    ''' <summary>
    ''' Every field comes back through ByRef arguments; the Integer return is the only other output
    ''' of each call.
    ''' </summary>
    Declare Function FK_GetAllUserID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnEnrollNumber As Integer, ByRef apnBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByRef apnEnable As Integer) As Integer
    ''' <summary>
    ''' The Byte array is supplied by the caller with no length argument, so it must already be
    ''' large enough for whatever the native routine reads or writes for the given backup number.
    ''' FK_PutEnrollData and the USB enroll functions follow the same rule.
    ''' </summary>
    Declare Function FK_GetEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByRef apnPassword As Integer) As Integer
    Declare Function FK_PutEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByVal anPassword As Integer) As Integer
    Declare Function FK_SaveEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    Declare Function FK_DeleteEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer) As Integer
    Declare Function FK_EmptyEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    Declare Function FK_ClearKeeperData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    Declare Function FK_USBReadAllEnrollDataFromFile Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String) As Integer
    Declare Function FK_SetUSBModel Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anModel As Integer) As Integer
    Declare Function FK_SetUDiskFileFKModel Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal strFKModel As String) As Integer
    Declare Function FK_USBReadAllEnrollDataCount Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnValue As Integer) As Integer
    ''' <summary>
    ''' Unlike FK_GetEnrollData, this call also returns the enable flag and the enroll name through
    ''' ByRef arguments, and the enroll and backup numbers are outputs rather than inputs.
    ''' </summary>
    Declare Function FK_USBGetOneEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnEnrollNumber As Integer, ByRef apnBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByRef apnPassword As Integer, ByRef apnEnableFlag As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrEnrollName As String) As Integer
    Declare Function FK_USBSetOneEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByVal anPassword As Integer, ByVal anEnableFlag As Integer, ByVal astrEnrollName As String) As Integer
    Declare Function FK_USBWriteAllEnrollDataToFile Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String) As Integer
    ''' <summary>
    ''' The _Color variants take the same arguments as their plain counterparts plus an anNewsKind
    ''' Integer, placed last in three of them and after the file path in
    ''' FK_USBWriteAllEnrollDataToFile_Color.
    ''' </summary>
    Declare Function FK_USBReadAllEnrollDataFromFile_Color Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String) As Integer
    Declare Function FK_USBWriteAllEnrollDataToFile_Color Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal astrFilePath As String, ByVal anNewsKind As Integer) As Integer
    Declare Function FK_USBGetOneEnrollData_Color Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnEnrollNumber As Integer, ByRef apnBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByRef apnPassWord As Integer, ByRef apnEnableFlag As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrEnrollName As String, ByVal anNewsKind As Integer) As Integer
    Declare Function FK_USBSetOneEnrollData_Color Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anBackupNumber As Integer, ByVal anMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByVal anPassWord As Integer, ByVal anEnableFlag As Integer, ByVal astrEnrollName As String, ByVal anNewsKind As Integer) As Integer

    Declare Function FK_GetUserName Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrUserName As String) As Integer
    Declare Function FK_SetUserName Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal astrUserName As String) As Integer
    Declare Function FK_GetNewsMessage Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anNewsId As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrNews As String) As Integer
    Declare Function FK_SetNewsMessage Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anNewsId As Integer, ByVal astrNews As String) As Integer
    Declare Function FK_GetUserNewsID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByRef apnNewsId As Integer) As Integer
    Declare Function FK_SetUserNewsID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anNewsId As Integer) As Integer

    ''' <summary>
    ''' The bell count comes back by reference while the bell details go into a caller-allocated
    ''' buffer that has no length argument. FK_SetBellTime takes the count by value with the same
    ''' buffer shape.
    ''' </summary>
    Declare Function FK_GetBellTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnBellCount As Integer, ByVal apnBellInfo() As Byte) As Integer
    Declare Function FK_SetBellTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anBellCount As Integer, ByVal apnBellInfo() As Byte) As Integer
    Declare Function FK_GetDoorStatus Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByRef apnStatusVal As Integer) As Integer
    Declare Function FK_SetDoorStatus Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anStatusVal As Integer) As Integer
    ''' <summary>
    ''' The pass-time routines, along with the user and group variants and FK_GetGroupMatch and
    ''' FK_SetGroupMatch, pass an explicit size next to each buffer, so the size argument must agree
    ''' with the array actually passed.
    ''' </summary>
    Declare Function FK_GetPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anPassTimeID As Integer, ByVal apnPassTime() As Byte, ByVal anPassTimeSize As Integer) As Integer
    Declare Function FK_SetPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anPassTimeID As Integer, ByVal apnPassTime() As Byte, ByVal anPassTimeSize As Integer) As Integer
    Declare Function FK_GetUserPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByRef apnGroupID As Integer, ByVal apnUserPassTimeInfo() As Byte, ByVal anUserPassTimeInfoSize As Integer) As Integer
    Declare Function FK_SetUserPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anGroupID As Integer, ByVal apnUserPassTimeInfo() As Byte, ByVal anUserPassTimeInfoSize As Integer) As Integer
    Declare Function FK_GetGroupPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anGroupID As Integer, ByVal apnGroupPassTimeInfo() As Byte, ByVal anGroupPassTimeInfoSize As Integer) As Integer
    Declare Function FK_SetGroupPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anGroupID As Integer, ByVal apnGroupPassTimeInfo() As Byte, ByVal anGroupPassTimeInfoSize As Integer) As Integer
    ''' <summary>
    ''' The handle parameter is spelled nHandleIndex in some declarations. Positional calls are
    ''' unaffected, but callers using named arguments must use the spelling of that particular
    ''' declaration.
    ''' </summary>
    Declare Function FK_GetGroupMatch Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal apnGroupMatchInfo() As Byte, ByVal anGroupMatchInfoSize As Integer) As Integer
    Declare Function FK_SetGroupMatch Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal apnGroupMatchInfo() As Byte, ByVal anGroupMatchInfoSize As Integer) As Integer
    ''' <summary>
    ''' Ten ByRef outputs in a fixed order: adjusted state, month, day, hour, minute, then the same
    ''' five for restored. FK_SetAdjustInfo takes the same ten values by value in the same order.
    ''' </summary>
    Declare Function FK_GetAdjustInfo Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByRef apnAdjustedState As Integer, ByRef apnAdjustedMonth As Integer, ByRef apnAdjustedDay As Integer, ByRef apnAdjustedHour As Integer, ByRef apnAdjustedMinute As Integer, ByRef apnRestoredState As Integer, ByRef apnRestoredMonth As Integer, ByRef apnRestoredDay As Integer, ByRef apnRestoredHour As Integer, ByRef apnRestoredMinte As Integer) As Integer
    Declare Function FK_SetAdjustInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anAdjustedState As Integer, ByVal anAdjustedMonth As Integer, ByVal anAdjustedDay As Integer, ByVal anAdjustedHour As Integer, ByVal anAdjustedMinute As Integer, ByVal anRestoredState As Integer, ByVal anRestoredMonth As Integer, ByVal anRestoredDay As Integer, ByVal anRestoredHour As Integer, ByVal anRestoredMinte As Integer) As Integer
    Declare Function FK_GetAccessTime Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByRef apnAccessTime As Integer) As Integer
    Declare Function FK_SetAccessTime Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal anEnrollNumber As Integer, ByVal anAccessTime As Integer) As Integer

    Declare Function FK_SetFontName Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal aStrFontName As String, ByVal anFontType As Integer) As Integer
    ''' <summary>
    ''' The real-time info buffer has no length argument in either direction, so the same array size
    ''' rule applies as for the enroll data.
    ''' </summary>
    Declare Function FK_GetRealTimeInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apnRealTimeInfo() As Byte) As Integer
    Declare Function FK_SetRealTimeInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apnRealTimeInfo() As Byte) As Integer
    ''' <summary>
    ''' The server address returns as an ANSI string by reference, while port and request come back
    ''' as Integers. FK_SetServerNetInfo passes all three in by value.
    ''' </summary>
    Declare Function FK_GetServerNetInfo Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrServerIPAddress As String, ByRef apnServerPort As Integer, ByRef apnServerRequest As Integer) As Integer
    Declare Function FK_SetServerNetInfo Lib "\VF\FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal astrServerIPAddress As String, ByVal anServerPort As Integer, ByVal anServerRequest As Integer) As Integer
    ''' <summary>
    ''' anBufferSize is declared Long, which is 64 bits in Visual Basic, while every other size
    ''' argument here is a 32-bit Integer. Enroll data goes in as a String and comes out in a
    ''' caller-supplied Byte array.
    ''' </summary>
    Declare Function FK_USBConvertDataFromBSToSDK Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anBackupNumber As Integer, ByVal apstrEnrollData As String, ByVal anstrEnrollSize As Integer, ByVal apnEnrollData() As Byte, ByVal anBufferSize As Long) As Integer

    ''' <summary>
    ''' The photo length is ByRef when reading and ByVal when writing. For FK_SetEnrollPhoto the
    ''' value passed should describe how much of apPhotoImage is used.
    ''' </summary>
    Declare Function FK_GetEnrollPhoto Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As Integer, ByVal apPhotoImage() As Byte, ByRef apnPhotoLength As Integer) As Integer
    Declare Function FK_SetEnrollPhoto Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As Integer, ByVal apPhotoImage() As Byte, ByVal apnPhotoLength As Integer) As Integer
    ''' <summary>
    ''' These two routines load FKPwdCardEncDec.dll rather than FKAttend.dll and take no handle
    ''' index, so they operate on an enroll-data buffer alone. The password value is a 64-bit Visual
    ''' Basic Long.
    ''' </summary>
    Declare Function FK_GetPasswordAndCardFromEnrollDataBuf Lib "\VF\FKPwdCardEncDec.dll" (ByVal apEnrollData() As Byte, ByVal anBackupNumber As Integer, ByRef apdblPassword As Long) As Integer
    Declare Function FK_SetPasswordAndCardToEnrollDataBuf Lib "\VF\FKPwdCardEncDec.dll" (ByVal apEnrollData() As Byte, ByVal anBackupNumber As Integer, ByVal adblPassword As Long) As Integer
    Declare Function FK_DeleteEnrollPhoto Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As Integer) As Integer

    ''' <summary>
    ''' Connects to the device at vpszIPAddress with fixed settings and returns FK_ConnectNet's
    ''' Integer result unchanged, leaving success or failure for the caller to interpret. Only the
    ''' address varies per call; any other setting is changed by editing the locals below.
    ''' </summary>
    Public Function ConnectNetVF(ByVal vpszIPAddress As String) As Integer
        ' Machine number 1 is used on every call, so this wrapper cannot address a different
        ' machine number.
        Dim anMachineNo As Integer = 1
        Dim anNetPort As Integer = 5005
        Dim anNetPassword As Integer = 0
        Dim anTimeOut As Integer = 5000
        Dim anProtocolType As Integer = 0
        ' The license value is passed unchanged as FK_ConnectNet's last argument and is not
        ' checked here.
        Dim anLicense As Integer = 1262

        ' The arguments follow FK_ConnectNet's declared order (port, timeout, protocol, password,
        ' license), not the order the locals are written in. For example, timeout 5000 goes fourth
        ' and password 0 goes sixth. Swapping any two of these Integers would still compile, so
        ' the order needs care when editing.
        Return FK_ConnectNet(anMachineNo, vpszIPAddress, anNetPort, anTimeOut, anProtocolType, anNetPassword, anLicense)

    End Function
End Class
