Imports System.Runtime.InteropServices

Namespace sbxpc
    ''' <summary>
    ''' The program's P/Invoke wrapper of the SBXPC device SDK (SBXPCDLL.dll), used by the Bio-2 clocks.
    ''' The library is native and Windows-only.
    ''' </summary>
    Public Class SBXPCDLL
        Private Const Dll As String = "SBXPCDLL.dll"

        <DllImport(Dll, EntryPoint:="DotNET")> Private Shared Sub NativeDotNET()
        End Sub
        <DllImport(Dll, EntryPoint:="_DisableTranseiveCallback")> Private Shared Sub NativeDisableTranseiveCallback()
        End Sub

        ''' <summary>Start-up calls of the template screen: where SBXPCDLL.dll is absent they do nothing, and the Bio-2 calls fail alone.</summary>
        Public Shared Sub DotNET()
            Try
                NativeDotNET()
            Catch ex As DllNotFoundException
            End Try
        End Sub

        Public Shared Sub _DisableTranseiveCallback()
            Try
                NativeDisableTranseiveCallback()
            Catch ex As DllNotFoundException
            End Try
        End Sub
        <DllImport(Dll)> Public Shared Function ConnectSerial(ByVal dwMachineNumber As Integer, ByVal dwCommPort As Integer, ByVal dwBaudRate As Integer) As Boolean
        End Function
        <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function ConnectTcpip(ByVal dwMachineNumber As Integer, ByVal strIP As String, ByVal dwPort As Integer, ByVal dwPassWord As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Sub Disconnect(ByVal dwMachineNumber As Integer)
        End Sub
        <DllImport(Dll)> Public Shared Function EnableDevice(ByVal dwMachineNumber As Integer, ByVal bFlag As Byte) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function GetLastError(ByVal dwMachineNumber As Integer, ByRef dwErrorCode As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function GetDeviceStatus(ByVal dwMachineNumber As Integer, ByVal dwStatus As Integer, ByRef dwValue As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function ReadGeneralLogData(ByVal dwMachineNumber As Integer, ByVal dwIsReadMark As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function ReadAllGLogData(ByVal dwMachineNumber As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function GetAllGLogData(ByVal dwMachineNumber As Integer, ByRef dwTMachineNumber As Integer, ByRef dwEnrollNumber As Integer, ByRef dwEMachineNumber As Integer, ByRef dwVerifyMode As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function ReadAllUserID(ByVal dwMachineNumber As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function GetAllUserID(ByVal dwMachineNumber As Integer, ByRef dwEnrollNumber As Integer, ByRef dwEMachineNumber As Integer, ByRef dwBackupNumber As Integer, ByRef dwMachinePrivilege As Integer, ByRef dwEnable As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function GetEnrollData1(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwBackupNumber As Integer, ByRef dwMachinePrivilege As Integer, ByVal dwEnrollData As IntPtr, ByRef dwPassWord As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function SetEnrollData1(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwBackupNumber As Integer, ByVal dwMachinePrivilege As Integer, ByVal dwEnrollData As Integer, ByVal dwPassWord As IntPtr) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function DeleteEnrollData(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer) As Boolean
        End Function
        <DllImport(Dll)> Public Shared Function ModifyPrivilege(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByVal dwEMachineNumber As Integer, ByVal dwBackupNumber As Integer, ByVal dwMachinePrivilege As Integer) As Boolean
        End Function
        <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function GetUserName1(ByVal dwMachineNumber As Integer, ByVal dwEnrollNumber As Integer, ByRef dwUserName As String) As Boolean
        End Function
        <DllImport(Dll, CharSet:=CharSet.Unicode)> Public Shared Function XML_AddString(ByRef strXML As String, ByVal strTag As String, ByVal strValue As String) As Boolean
        End Function
    End Class
End Namespace
