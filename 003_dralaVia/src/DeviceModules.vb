Imports System.Runtime.InteropServices
Imports System.Text

' The FK-series attendance SDK: mdlFunction_VF declares its functions; the string-ID functions, codes and
' structures the program also calls are added here, and mdlPublic / mdlPublic_f9 are the same SDK under
' the names the device screens use. The library is native and Windows-only.
Partial Friend Class mdlFunction_VF
    Public Const RUN_SUCCESS As Integer = 1
    Public Const RUNERR_NOSUPPORT As Integer = 0
    Public Const RUNERR_UNKNOWNERROR As Integer = -1
    Public Const RUNERR_NO_OPEN_COMM As Integer = -2
    Public Const RUNERR_WRITE_FAIL As Integer = -3
    Public Const RUNERR_READ_FAIL As Integer = -4
    Public Const RUNERR_INVALID_PARAM As Integer = -5
    Public Const RUNERR_NON_CARRYOUT As Integer = -6
    Public Const RUNERR_DATAARRAY_END As Integer = -7
    Public Const RUNERR_DATAARRAY_NONE As Integer = -8
    Public Const RUNERR_MEMORY As Integer = -9
    Public Const RUNERR_MIS_PASSWORD As Integer = -10
    Public Const RUNERR_MEMORYOVER As Integer = -11
    Public Const RUNERR_DATADOUBLE As Integer = -12
    Public Const RUNERR_MANAGEROVER As Integer = -14
    Public Const RUNERR_FPDATAVERSION As Integer = -15

    Public Enum FK_ERROR
        RUNERR_NOSUPPORT = 0
        RUN_SUCCESS = 1
        RUNERR_UNKNOWNERROR = -1
        RUNERR_DATAARRAY_END = -7
    End Enum

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure USER_NAME_STRING_ID
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public UserId As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=48)> Public UserName As Byte()
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure ENROLL_DATA_STRING_ID
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=32)> Public UserId As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=48)> Public UserName As Byte()
        Public Privilege As Integer
        Public Password As Integer
        Public Card As Integer
        Public FpCount As Integer
        Public FaceIndex As Integer

        Public Sub Init()
            UserId = New Byte(31) {}
            UserName = New Byte(47) {}
        End Sub
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure TIME_SLOT
        Public StartHour, StartMinute, EndHour, EndMinute As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure TIME_ZONE
        Public TimeZoneId As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public TimeSlots As TIME_SLOT()

        Public Sub Init()
            TimeSlots = New TIME_SLOT(5) {}
        End Sub
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Public Structure USER_WEEK_PASS_TIME
        Public UserId As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public WeekPassTime As Byte()

        Public Sub Init()
            WeekPassTime = New Byte(6) {}
        End Sub
    End Structure

    Declare Function FK_GetIsSupportStringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer) As Integer
    Declare Function FK_IsSupportedEnrollData Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal anBackupNumber As Integer, ByRef apnSupportFlag As Integer) As Integer
    Declare Function FK_GetAllUserID_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apEnrollNumber As String, ByRef apnBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByRef apnEnable As Integer) As Integer
    Declare Function FK_GetEnrollData_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer, ByRef apnMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByRef apnPassword As Integer) As Integer
    Declare Function FK_PutEnrollData_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer, ByVal anMachinePrivilege As Integer, ByVal apnEnrollData() As Byte, ByVal anPassword As Integer) As Integer
    Declare Function FK_DeleteEnrollData_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer) As Integer
    Declare Function FK_GetUserName_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, <MarshalAs(UnmanagedType.LPStr)> ByRef apstrUserName As String) As Integer
    Declare Function FK_SetUserName_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal astrUserName As String) As Integer
    Declare Function FK_EnableUser_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal anBackupNumber As Integer, ByVal anEnableFlag As Integer) As Integer
    Declare Function FK_GetEnrollPhoto_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apPhotoImage() As Byte, ByRef apnPhotoLength As Integer) As Integer
    Declare Function FK_SetEnrollPhoto_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apEnrollNumber As String, ByVal apPhotoImage() As Byte, ByVal apnPhotoLength As Integer) As Integer
    Declare Function FK_GetGeneralLogData_StringID Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, <MarshalAs(UnmanagedType.LPStr)> ByRef apEnrollNumber As String, ByRef apnVerifyMode As Integer, ByRef apnInOutMode As Integer, ByRef apnDateTime As DateTime) As Integer
    Declare Function FK_HS_GetTimeZone Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apTimeZone() As Byte) As Integer
    Declare Function FK_HS_SetTimeZone Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apTimeZone() As Byte) As Integer
    Declare Function FK_HS_SetUserWeekPassTime Lib "\VF\FKAttend.dll" (ByVal anHandleIndex As Integer, ByVal apUserWeekPassTime() As Byte) As Integer
End Class

Friend Class mdlPublic
    Inherits mdlFunction_VF

    Public Shared Function ConvertByteArrayToStructure(ByVal bytes As Byte(), ByVal t As Type) As Object
        Return Common.ConvertByteArrayToStructure(bytes, t)
    End Function

    Public Shared Sub ConvertStructureToByteArray_ATF686n(ByVal struct As Object, ByRef bytes As Byte())
        Common.ConvertStructureToByteArray(struct, bytes)
    End Sub

    Public Shared Function ByteArrayUtf16ToString(ByVal bytes As Byte()) As String
        If bytes Is Nothing Then Return ""
        Return Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)).Split(ChrW(0))(0)
    End Function

    Public Shared Sub StringToByteArrayUtf16(ByRef bytes As Byte(), ByVal text As String)
        Dim b As Byte() = Encoding.Unicode.GetBytes(If(text, ""))
        If bytes Is Nothing Then bytes = New Byte(b.Length - 1) {}
        Array.Clear(bytes, 0, bytes.Length)
        Array.Copy(b, bytes, Math.Min(b.Length, bytes.Length))
    End Sub

    Public Shared Function GetSystemDefaultLangID() As Integer
        Return Globalization.CultureInfo.CurrentCulture.LCID
    End Function
End Class

Friend Class mdlPublic_f9
    Inherits mdlFunction_VF
End Class

Partial Friend Class mdlFunction_Atf686n
    Public Enum ENROLL_DATA_RESULT
        RUN_SUCCESS = 1
        RUNERR_DATAARRAY_END = -7
    End Enum

    Public Enum RETURN_VALUE
        RPC_S_NO_MORE_MEMBERS = 1772
    End Enum
End Class
