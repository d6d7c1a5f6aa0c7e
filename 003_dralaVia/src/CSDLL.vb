' Declares value types and enumerations laid out to match fixed-size native records, so the
' interop marshaler can copy them field by field to and from unmanaged memory. Every structure
' uses sequential layout with the Ansi character set, so fields keep their declared order and
' embedded strings become single-byte fixed buffers. All fields are bytes, byte-only records or
' byte strings, so no alignment padding appears inside these records. Nothing here calls native
' code or holds state.
Imports System.Runtime.InteropServices

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure PASSCTRLTIME
    ''' <summary>
    ''' ByValArray copies exactly seven PASSTIME records inline, so at four bytes each this
    ''' structure is 28 bytes. The managed array must be created with seven elements before
    ''' marshaling, because a shorter array cannot fill the fixed slot.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)>
    Public PassCtrlTime() As PASSTIME
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure PASSTIME
    ''' <summary>
    ''' Four byte fields give a 4-byte record. The Byte type limits each value to 0 through 255, and
    ''' no hour or minute range check is made here.
    ''' </summary>
    Public StartHour As Byte
    Public StartMinute As Byte
    Public EndHour As Byte
    Public EndMinute As Byte
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure USERPASSINFO
    ''' <summary>
    ''' This is a fixed three-byte inline buffer, and the array needs three elements to marshal.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)>
    Public UserPassID() As Byte
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure SHIFTCYCLEINFO
    Public Sunday As Byte
    Public Monday As Byte
    Public Tuesday As Byte
    Public Wednesday As Byte
    Public Thursday As Byte
    Public Friday As Byte
    Public Saturday As Byte
    Public Reserved As Byte
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure SETBELLINFO
    ''' <summary>
    ''' Twelve single-byte fields make a 12-byte record.
    ''' </summary>
    Public mBellID As Byte
    Public mValid As Byte
    Public mHour As Byte
    Public mMinute As Byte
    Public mDuration As Byte
    Public mSunday As Byte
    Public mMonday As Byte
    Public mTuesday As Byte
    Public mWednesday As Byte
    Public mThursday As Byte
    Public mFriday As Byte
    Public mSaturday As Byte
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Structure SET_SHIFT_INFO
    Public ShiftID As Byte
    Public AMStartH As Byte
    Public AMStartM As Byte
    Public AMEndH As Byte
    Public AMEndM As Byte
    Public PMStartH As Byte
    Public PMStartM As Byte
    Public PMEndH As Byte
    Public PMEndM As Byte
    Public OVStartH As Byte
    Public OVStartM As Byte
    Public OVEndH As Byte
    Public OVEndM As Byte
    ''' <summary>
    ''' The shift ID plus three start/end hour-minute groups come to 13 bytes, and Reserved makes
    ''' the record 14.
    ''' </summary>
    Public Reserved As Byte

End Structure

Public Enum enumErrorCode
    RETURN_SUCCESS = 1
    RETURN_DATAARRAY_END = -7
    RETURN_DATAARRAY_NONE = -8
End Enum

Public Enum enumFKeyMode
    KEY_NONE = 0
    KEY_F1 = 1
    KEY_F2 = 2
    KEY_F3 = 3
    KEY_F4 = 4
End Enum

''' <summary>
''' Values 0 to 19 are the twenty BACKUP_FP entries. Values 31 to 38 and 41 to 49 have no names, and
''' BACKUP_MAX is one above BACKUP_VFACE.
''' </summary>
Public Enum enumBackupNumberType
    BACKUP_FP_0 = 0
    BACKUP_FP_1 = 1
    BACKUP_FP_2 = 2
    BACKUP_FP_3 = 3
    BACKUP_FP_4 = 4
    BACKUP_FP_5 = 5
    BACKUP_FP_6 = 6
    BACKUP_FP_7 = 7
    BACKUP_FP_8 = 8
    BACKUP_FP_9 = 9
    BACKUP_FP_10 = 10
    BACKUP_FP_11 = 11
    BACKUP_FP_12 = 12
    BACKUP_FP_13 = 13
    BACKUP_FP_14 = 14
    BACKUP_FP_15 = 15
    BACKUP_FP_16 = 16
    BACKUP_FP_17 = 17
    BACKUP_FP_18 = 18
    BACKUP_FP_19 = 19
    BACKUP_PSW = 20
    BACKUP_CARD = 21
    BACKUP_FACE = 22
    BACKUP_PALMVEIN_0 = 23
    BACKUP_PALMVEIN_1 = 24
    BACKUP_PALMVEIN_2 = 25
    BACKUP_PALMVEIN_3 = 26
    BACKUP_IRIS_0 = 27
    BACKUP_IRIS_1 = 28
    BACKUP_IRIS_2 = 29
    BACKUP_VEIN_0 = 30
    BACKUP_VEIN_9 = 39
    BACKUP_PHOTO = 40
    BACKUP_VFACE = 50
    BACKUP_MAX = 51
End Enum

Public Enum enumBaudrate
    ''' <summary>
    ''' The member values are the codes 3 to 7, not bit rates, so BPS_9600 converts to 3.
    ''' </summary>
    BPS_9600 = 3
    BPS_19200 = 4
    BPS_38400 = 5
    BPS_57600 = 6
    BPS_115200 = 7
End Enum

''' <summary>
''' Several names here also appear in enumGLogDoorMode with different values. For example,
''' LOG_CLOSE_DOOR is 10 here and 1 there, so references must stay qualified by their enum type.
''' </summary>
Public Enum enumGLogVerifyMode
    LOG_FPVERIFY = 1
    LOG_PASSVERIFY = 2
    LOG_CARDVERIFY = 3
    LOG_FPPASS_VERIFY = 4
    LOG_FPCARD_VERIFY = 5
    LOG_PASSFP_VERIFY = 6
    LOG_CARDFP_VERIFY = 7
    LOG_JOB_NO_VERIFY = 8
    LOG_CARDPASS_VERIFY = 9

    LOG_CLOSE_DOOR = 10
    LOG_OPEN_HAND = 11
    LOG_PROG_OPEN = 12
    LOG_PROG_CLOSE = 13
    LOG_OPEN_IREGAL = 14
    LOG_CLOSE_IREGAL = 15
    LOG_OPEN_COVER = 16
    LOG_CLOSE_COVER = 17

    LOG_FACEVERIFY = 20
    LOG_FACECARDVERIFY = 21
    LOG_FACEPASSVERIFY = 22
    LOG_CARDFACEVERIFY = 23
    LOG_PASSFACEVERIFY = 24
    LOG_FACEFPVERIFY = 25

    LOG_OPEN_DOOR = 32
    LOG_OPEN_THREAT = 48
End Enum

Public Enum enumGLogDoorMode
    LOG_CLOSE_DOOR = 1
    LOG_OPEN_HAND = 2
    LOG_PROG_OPEN = 3
    LOG_PROG_CLOSE = 4
    LOG_OPEN_IREGAL = 5
    LOG_CLOSE_IREGAL = 6
    LOG_OPEN_COVER = 7
    LOG_CLOSE_COVER = 8

    LOG_OPEN_DOOR = 9
    LOG_OPEN_DOOR_THREAT = 10
    LOG_FORCE_OPEN_DOOR = 11
    LOG_FORCE_CLOSE_DOOR_ = 12

End Enum

Public Enum enumGLogIOMode
    LOG_MODE_IO = 0
    LOG_MODE_IN1 = 1
    LOG_MODE_OUT1 = 2
    LOG_MODE_IN2 = 3
    LOG_MODE_OUT2 = 4
    LOG_MODE_IN3 = 5
    LOG_MODE_OUT3 = 6
    LOG_MODE_IN4 = 7
    LOG_MODE_OUT4 = 8
    LOG_MODE_IN5 = 9
    LOG_MODE_OUT6 = 10

End Enum

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Public Structure Str_SDLinkIP
   ''' <summary>
   ''' ByValTStr reserves a 32-byte Ansi buffer, so at most 31 characters marshal before the null
   ''' terminator and longer text is truncated.
   ''' </summary>
   <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public linkIP As String
End Structure

<StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
Public Structure PTZ_PROTOCOL_CAPS_AUX
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public szAux As String
End Structure
