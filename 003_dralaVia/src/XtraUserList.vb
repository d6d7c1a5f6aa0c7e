Imports NetSDKCS
Imports System.Runtime.InteropServices

Public Class XtraUserList
    ' Device > User List: the users stored on one TrueFace terminal.
    Private ReadOnly login, password, address, deviceType As String

    Public Sub New(ByVal login As String, ByVal password As String, ByVal address As String, ByVal deviceType As String)
        InitializeComponent()
        Me.login = login : Me.password = password : Me.address = address : Me.deviceType = deviceType
    End Sub

    Private Sub XtraUserList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        dt.Columns.Add("UserID") : dt.Columns.Add("Name")
        Dim info As New NET_DEVICEINFO_Ex
        Dim id As IntPtr = NETClient.LoginWithHighLevelSecurity(address, 37777, login, password, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, info)
        If id <> IntPtr.Zero Then
            Dim inStart As New NET_IN_USERINFO_START_FIND With {.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND)))}
            Dim outStart As New NET_OUT_USERINFO_START_FIND With {.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND))), .nCapNum = 100}
            Dim find As IntPtr = NETClient.StartFindUserInfo(id, inStart, outStart, 5000)
            Dim size As Integer = Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
            Dim buf As IntPtr = Marshal.AllocHGlobal(size * 100)
            Try
                Dim start As Integer = 0
                Do
                    Dim inDo As New NET_IN_USERINFO_DO_FIND With {.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND))), .nStartNo = start, .nCount = 100}
                    Dim outDo As New NET_OUT_USERINFO_DO_FIND With {.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND))), .nMaxNum = 100, .pstuInfo = buf}
                    If Not NETClient.DoFindUserInfo(find, inDo, outDo, 5000) OrElse outDo.nRetNum = 0 Then Exit Do
                    For n As Integer = 0 To outDo.nRetNum - 1
                        Dim u = CType(Marshal.PtrToStructure(IntPtr.Add(buf, size * n), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                        dt.Rows.Add(u.szUserID, u.szName)
                    Next
                    start += outDo.nRetNum
                Loop
            Finally
                Marshal.FreeHGlobal(buf)
                NETClient.StopFindUserInfo(find)
                NETClient.Logout(id)
            End Try
        End If
        GridControl1.DataSource = dt
        Text = "Device Users - " & address
    End Sub
End Class
