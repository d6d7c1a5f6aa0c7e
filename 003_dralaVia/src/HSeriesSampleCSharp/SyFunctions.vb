' Declares the managed entry points into the native xfic2.dll library that drives an
' access-control device. They cover opening and closing the connection, door and housekeeping
' commands, reading and writing option structures, users, fingerprint templates and daily entry
' records, and helpers that pack and unpack bit fields and timestamps. Each member is Shared, and
' most are body-less P/Invoke stubs whose Integer result comes straight back from native code.
' Most Cmd calls take no device argument, so the device they act on is state held inside the DLL.
' CmdOpenDevice, CmdOpenDeviceByUsb and OpenCom are the calls that take the address and
' credentials the later calls omit.
Imports System.Runtime.InteropServices

Namespace HSeriesSampleCSharp
''' <summary>
''' Has no fields or instance members, so nothing has to be constructed; every call goes through the
''' class name.
''' </summary>
Class SyFunctions
' ---- BEGIN!  device access. ------ 
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdOpenDevice(ByVal dk As Byte, ByVal param As IntPtr, ByVal devAddr As UInteger, ByVal password As UInteger, ByVal traceIO As Byte) As Integer
    End Function
    ''' <summary>
    ''' CloseCom and the parameterless commands after it pass no arguments, so each acts on whatever
    ''' connection state the DLL currently holds rather than on a handle the caller supplies.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CloseCom() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdHardCloseDevice() As Integer
    End Function
    ''' <summary>
    ''' Takes nothing and returns only the native Integer, so that result is the whole outcome of
    ''' the connection test seen by managed code.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdTestConn2Device() As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdLockDevice() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdUnLockDevice() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGotoISP() As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdOpenDoor() As Integer
    End Function
    ''' <summary>
    ''' Unlike CmdOpenDoor, this variant names its target through devID, a 32-bit value of the same
    ''' width as the devID of CmdTellNORec and the devId filled in by CmdExtractLastDailyEntry.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdOpenDoorByUDP(ByVal devID As UInteger) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdCloseDoor() As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSet2Default() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdDeviceBeep() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdRebootDevice() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdClearAdmin() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdClearAllUser() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdClearAllTempUser() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdClearAllCoerceFingerPrint() As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdClearAllDailyEntry() As Integer
    End Function
    ''' <summary>
    ''' All six outputs are ByRef, so pointers are passed and the native side writes the clock
    ''' fields into the caller's variables. Year is a UInt16, so a four-digit year fits, while every
    ''' other field is a single byte limited to 0 to 255.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetTime(ByRef Year As UInt16, ByRef Month As Byte, ByRef Date1 As Byte, ByRef Hour As Byte, ByRef Min As Byte, ByRef Sec As Byte) As Integer
    End Function
    ''' <summary>
    ''' Takes one more Byte than CmdGetTime returns: Day sits between Date1 and Hour. Because Date1,
    ''' Day, Hour, Min and Sec are all Byte, passing them in the wrong order still compiles, so the
    ''' order must follow this signature exactly.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetDeviceTime(ByVal Year As UInt16, ByVal Month As Byte, ByVal Date1 As Byte, ByVal Day As Byte, ByVal Hour As Byte, ByVal Min As Byte, ByVal Sec As Byte) As Integer
    End Function
    ''' <summary>
    ''' A Char array is pinned and passed as a pointer to UTF-16 characters under CharSet.Unicode.
    ''' The marshaler adds no terminating null to an array as it does for a String, so any
    ''' terminator has to be inside the array itself.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCorrectImage(ByVal fileName() As Char) As Integer
    End Function
    '------------------------------------------------------------------------

    ' --- BEGIN! option access. ---
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCommOption(ByRef co As SyCommOption) As Integer
    End Function
    ''' <summary>
    ''' Setters take the structure ByRef like the getters, so it crosses as a pointer, and whatever
    ''' the native side writes into it is copied back into the caller's structure after the call.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetCommOption(ByRef co As SyCommOption) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetDailyEntryOption(ByRef deo As SyDailyEntryOption) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetDailyEntryOption(ByRef deo As SyDailyEntryOption) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetSystemOption(ByRef so As SySystemOption) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetSystemOption(ByRef so As SySystemOption) As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetPowerManage(ByRef pm As SyPowerManage) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetPowerManage(ByRef pm As SyPowerManage) As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetSystemInfo(ByRef si As SySystemInfo) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetSystemInfo(ByRef si As SySystemInfo) As Integer
    End Function

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetAccessOption(ByRef ao As SyAccessOption) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetAccessOption(ByRef ao As SyAccessOption) As Integer
    End Function

    ''' <summary>
    ''' grId is a Byte, so only ids 0 to 255 can be expressed. Converting a larger value such as 300
    ''' to Byte fails in VB before the native call is made, unless integer overflow checks are
    ''' turned off.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetGroup(ByRef gr As SyGroupRestrict, ByVal grId As Byte) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetGroup(ByRef gr As SyGroupRestrict, ByVal grId As Byte) As Integer
    End Function
    ''' <summary>
    ''' The getter returns the team value through a ByRef UInt16, while CmdSetCooperationTeam takes
    ''' it ByVal, so the setter never alters the caller's variable.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCooperationTeam(ByRef ct As UInt16, ByVal ctId As Byte) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetCooperationTeam(ByVal ct As UInt16, ByVal ctId As Byte) As Integer
    End Function

    ''' <summary>
    ''' wtId selects one SyWeekTime entry and is a Byte like grId. The structure is passed as a
    ''' pointer in both the get and set direction.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetAccessTimeParam(ByRef wt As SyWeekTime, ByVal wtId As Byte) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetAccessTimeParam(ByRef wt As SyWeekTime, ByVal wtId As Byte) As Integer
    End Function
    '------------------------------------------------------------------------------------------
    ' --- BEGIN! User info access. ---

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCountOfValidUserID(ByRef cnt As UInt16) As Integer
    End Function
    ''' <summary>
    ''' The count comes back as a UInt16, so a single call can report at most 65535.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCount(ByRef cnt As UInt16) As Integer
    End Function
    ''' <summary>
    ''' Only a pointer to the first element of idIndex reaches native code; the array length is not
    ''' sent, so cnt is the sole limit the DLL sees. The array must therefore hold at least cnt
    ''' elements. For example, a count of 120 read by CmdGetCountOfValidUserID calls for New
    ''' UInt16(119) {} before this call.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetAllValidUserID(<[In](), Out()> ByVal idIndex() As UInt16, ByVal cnt As UInt16) As Integer
    End Function
    ''' <summary>
    ''' userId is ByRef and is written by the native side. kind is a Byte chosen by the caller and
    ''' is passed unchanged.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetFreeUserID(ByRef userId As UInt16, ByVal kind As Byte) As Integer
    End Function
    ''' <summary>
    ''' Deletion is keyed by the same UInt16 user id and Byte kind pair used by CmdGetFreeUserID.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdDeleteUserInfo(ByVal userId As UInt16, ByVal kind As Byte) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdTemp2NormalUser(ByVal userId As UInt16) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdDeleteCoerceFingerPrintByUserID(ByVal userId As UInt16) As Integer
    End Function
    ''' <summary>
    ''' CmdGetUserInfo and CmdGetUserInfo2 have identical signatures. Only the entry-point name,
    ''' taken from the method name, decides which native routine runs.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetUserInfo(ByRef uie As SyUserInfoExt, ByVal userId As UInt16) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetUserInfo2(ByRef uie As SyUserInfoExt, ByVal userId As UInt16) As Integer
    End Function
    ''' <summary>
    ''' Unlike CmdRegisterUser, which takes a kind, this call addresses an existing record by
    ''' userId. It passes the SyUserInfoExt as a pointer, so any changes the DLL makes to it come
    ''' back to the caller.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetUserInfo(ByRef uie As SyUserInfoExt, ByVal userId As UInt16) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdRegisterUser(ByRef uie As SyUserInfoExt, ByVal kind As Byte) As Integer
    End Function
    ''' <summary>
    ''' Same parameter list as CmdRegisterUser, but it binds to a separate native export because the
    ''' method names differ.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdReg(ByRef uie As SyUserInfoExt, ByVal kind As Byte) As Integer
    End Function
    ''' <summary>
    ''' Takes no arguments, so any result it reports comes from state the DLL kept after an earlier
    ''' registration call.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetLastRegisterResult() As Integer
    End Function
    '------------------------------------------------------------------------------------------
    ' --- BEGIN! User finger print access. ---

    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCountOfUserFingerPrint(ByRef cnt As UInt16, ByVal userId As UInt16) As Integer
    End Function
    ''' <summary>
    ''' ftId is a UInt16 index of one template of userId. This overload fills the plain
    ''' SyFingerTemplate, while CmdGetUserFingerPrintEx fills the extended structure.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetUserFingerPrint(ByRef ft As SyFingerTemplate, ByVal userId As UInt16, ByVal ftId As UInt16) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetUserFingerPrintEx(ByRef ft As SyFingerTemplateEx, ByVal userId As UInt16, ByVal ftId As UInt16) As Integer
    End Function

    ''' <summary>
    ''' Both the user id and the template count are UInt16 values passed by value, so nothing is
    ''' returned except the Integer result.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetCountOfUserFingerPrint(ByVal userId As UInt16, ByVal ftCnt As UInt16) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetUserFingerPrint(ByRef ft As SyFingerTemplate, ByVal userId As UInt16, ByVal ftId As UInt16) As Integer
    End Function
    ''' <summary>
    ''' This overload takes the extended template. With no EntryPoint set, it binds to the same
    ''' native export name as the overload above, and the compiler picks between them by the
    ''' declared type of ft.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdSetUserFingerPrint(ByRef ft As SyFingerTemplateEx, ByVal userId As UInt16, ByVal ftId As UInt16) As Integer
    End Function
    '-------------------------------------------------------------------------------------------
    ' --- BEGIN! daily entry record access. ---
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetCountOfValidDailyEntryRecord(ByRef totalCnt As Integer, ByRef unreadPos As Integer) As Integer
    End Function
    ''' <summary>
    ''' cnt is a Byte, so one call can request at most 255 records, and der must be at least that
    ''' long. For example, 600 records need at least three calls of 255, 255 and 90. In and Out make
    ''' the filled SyLogRecord elements copy back into the managed array.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdGetValidDailyEntryRecord(<[In](), Out()> ByVal der As SyLogRecord(), ByVal location As Integer, ByVal cnt As Byte) As Integer
    End Function
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdStressTest(ByRef der As SyLogRecord, ByVal cnt As UInt16) As Integer
    End Function
    '----------------------------------------------------------------------------------------------

    ' --- BEGIN! for network support. --- (valid only on poll devices)
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdStartDetectionNewDailyEntryRecord(ByRef nc As SyNetCfg) As Integer
    End Function
    ''' <summary>
    ''' Parameterless counterpart of CmdStartDetectionNewDailyEntryRecord, which is the only one of
    ''' the pair that receives a SyNetCfg.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdEndDetectionNewDailyEntryRecord() As Integer
    End Function
    ''' <summary>
    ''' bh is a blittable UInt16 array, pinned and passed as a pointer with no length. recnum, a
    ''' UInt16, is the only size information the native side gets alongside it.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdTellNORec(ByVal devID As UInt32, ByVal recnum As UInt16, ByVal bh As UInt16()) As Integer
    End Function
    ''' <summary>
    ''' Both arguments are ByRef outputs: the extended record is written into der, and the reporting
    ''' device id into devId.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function CmdExtractLastDailyEntry(ByRef der As SyLogRecordEX, ByRef devId As UInt32) As Integer
    End Function
    ' --- END!

    ' setup convertion functions between user type and some infomaiton.
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function DecodeSyUserType(ByVal ut As Byte, ByRef power As Byte, ByRef isTemp As Byte, ByRef hasCPF As Byte) As Integer
    End Function
    ''' <summary>
    ''' Packs the same three values that DecodeSyUserType unpacks. The packed byte is returned
    ''' through the ByRef ut, not through the function result.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EncodeSyUserType(ByRef ut As Byte, ByVal power As Byte, ByVal isTemp As Byte, ByVal hasCPF As Byte) As Object
    End Function
    'setup convertion functions between enroll state and some information. 
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function DecodeSyEnrollState(ByVal es As Byte, ByRef fpCnt As Byte, ByRef enablePswd As Byte, ByRef enableCard As Byte, ByRef enable As Byte) As Object
    End Function
    ''' <summary>
    ''' Writes the packed enroll state into es from the four Byte inputs, mirroring
    ''' DecodeSyEnrollState. This declaration leaves CharSet and CallingConvention at their
    ''' DllImport defaults, which has no effect on the charset here because no strings are passed.
    ''' </summary>
    <DllImport("xfic2.dll")>
    Public Shared Function EncodeSyEnrollState(ByRef es As Byte, ByVal fpCnt As Byte, ByVal enablePswd As Byte, ByVal enableCard As Byte, ByVal enable As Byte) As Object
    End Function
    'setup convertion functions between daily entry record type and some infomation.
    Public Declare Sub DecodeSyDailyEntryType Lib "xfic2.dll" (ByVal det As Byte, ByRef kind As Byte, ByRef hasCooperated As Byte, ByRef hasSetup As Byte, ByRef hasOpenDoor As Byte, ByRef hasAlarm As Byte)
    'setup convertion functions between daily entry record time information(sytime) and system time
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Sub DecodeSyDailyEntryTime(ByVal det As UInt32, ByRef sec As Byte, ByRef min As Byte, ByRef hour As Byte, ByRef date1 As Byte, ByRef month As Byte, ByRef year As UInt16)
    End Sub
    'setup convertion functions between uhtime and systime
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EncodeUserHoldTime(ByVal sec As Byte, ByVal min As Byte, ByVal hour As Byte, ByVal date1 As Byte, ByVal month As Byte, ByVal year As UInt16) As UInt32
    End Function
    ''' <summary>
    ''' Like EncodeUserHoldTime and DecodeSyDailyEntryTime, the fields run from sec up to year, the
    ''' reverse of CmdGetTime. A round trip through EncodeUserHoldTime and this call must keep that
    ''' order, because the five Byte fields are interchangeable to the compiler.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function DecodeUserHoldTime(ByVal uht As UInt32, ByRef sec As Byte, ByRef min As Byte, ByRef hour As Byte, ByRef date1 As Byte, ByRef month As Byte, ByRef year As UInt16) As Object
    End Function
    '--------------------------------------------------------------------------------------------------------------------------------

    Public Declare Function CmdReadWorkingshift Lib "xfic2.dll" (ByVal workingShiftNum As Integer, _
                                         ByRef workingShift As WorkingShift) As Integer

    ' Write working shift to device.
    Public Shared Function CmdSetWorkingshift(ByVal workingShiftNum As Integer, ByVal workingShift As WorkingShift) As Integer
    End Function

    ''' <summary>
    ''' Each SyDate is passed by value, so the native side gets its own copy of each date. The start
    ''' index and count of matching log entries come back through the two ByRef Integers.
    ''' </summary>
    Public Declare Function CmdReadLogDuringDate Lib "xfic2.dll" (ByVal formDate As SyDate, _
                                                ByVal toDate As SyDate, _
                                                ByRef logStartIndex As Integer, _
                                                ByRef LogCnt As Integer) As Integer

    ''' <summary>
    ''' A Declare with no Ansi, Unicode or Auto keyword marshals String as ANSI. This one uses the
    ''' Unicode keyword, so wcsDevName is sent as UTF-16, like the port string of OpenCom.
    ''' </summary>
    Public Declare Unicode Function CmdOpenDeviceByUsb Lib "xfic2.dll" (ByVal wcsDevName As String, ByVal devAddr As UInteger, ByVal password As UInteger, ByVal traceIO As Byte) As Integer

    ''' <summary>
    ''' No CallingConvention is given, so the platform default applies. The String goes out as a
    ''' null-terminated UTF-16 pointer valid only for the call. The Boolean result is marshaled as a
    ''' 4-byte Win32 BOOL, where any nonzero value becomes True.
    ''' </summary>
    <DllImport("xfic2.dll", CharSet:=CharSet.Unicode)>
    Public Shared Function OpenCom(ByVal port As String, ByVal devAddr As Integer, ByVal baudrate As UInteger) As Boolean
    End Function

    ' Set alarm of specified day of the week.
    Public Shared Function CmdSetAlarm(ByVal dayOfWeek As Integer, _
                                       ByVal pSysBell As SYS_BELL
                                       ) As Integer

    End Function


    Public Shared Function CmdReadAlarm(ByVal dayOfWeek As Integer, ByRef pSysBell As SYS_BELL) As Integer

    End Function

  
End Class
End Namespace
