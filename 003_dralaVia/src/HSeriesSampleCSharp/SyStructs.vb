Imports System.Runtime.InteropServices

Namespace HSeriesSampleCSharp
    ' The structures, enums and codes that SyFunctions (xfic2.dll) exchanges with the H-series devices.
    Partial Class SyFunctions
        Public Enum ErrorCodes
            ReturnSuccess = 0
            ReturnNoSupport = -1
            OperationErrorAbort = -2
        End Enum

        Public Enum OpenTypes As Byte
            OPEN_COM_DEVICE = 0
            OPEN_TCP_DEVICE = 1
            OPEN_USB_DEVICE = 2
        End Enum
    End Class

    Public Enum EM_SwitchOnOff As Byte
        SY_OFF = 0
        SY_ON = 1
    End Enum

    Public Enum SyLastError
        SY_NO_ERROR = 0
        SY_COMM_ERROR = 1
        SY_TIMEOUT = 2
        SY_INVALID_PARAM = 3
        SY_NO_DATA = 4
        SY_DEVICE_BUSY = 5
    End Enum

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyNetCfg
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public mIPAddr As Byte()
        Public mPortNo As UShort
        Public mIsTCP As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SySystemInfo
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cSerialNum As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cManuName As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cDevName As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cAlgVer As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)> Public cFirmwareVer As Byte()
        Public wUserCnt, wFpCnt, wPwsCnt, wAttLogCnt, wAdminLogCnt, wLogNum As UShort
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyUserInfo
        Public wUserID As UShort
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=16)> Public name As String
        Public sUserType, cVerifyType, sEnrollStatus As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public cValidTime As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public MbIndex As UShort()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyUserInfoExt
        Public sUserInfo As SyUserInfo
        Public dwCardID As UInteger
        Public dwPws As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyFingerTemplate
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=512)> Public data As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyFingerTemplateEx
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1024)> Public data As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyDate
        Public wYear As UShort
        Public cMonth, cDay As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyTime
        Public cHour, cMinute, cSecond As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyLogRecord
        Public wUserID As UShort
        Public sRecordTime As UInteger
        Public cLogType As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyLogRecordEX
        Public wUserID As UInteger
        Public sRecordTime As UInteger
        Public cLogType As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public cReserved As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyAccessOption
        Public cLockDelay, cDoorSensor, cAlarmDelay, cReserved As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyCommOption
        Public cBaudRate, cDeviceID, cReserved1, cReserved2 As Byte
        Public dwPassword As UInteger
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyDailyEntryOption
        Public cRecordAlarm, cRepeatTime, cReserved1, cReserved2 As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyGroupRestrict
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public cWeekTimeIndex As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyPowerManage
        Public cPowerOffEnable, cPowerOffHour, cPowerOffMinute, cIdleMinutes As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SySystemOption
        Public cLanguage, cDateFormat, cVolume, cVerifyMode As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure SyWeekTime
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=28)> Public cTime As Byte()
    End Structure
End Namespace
