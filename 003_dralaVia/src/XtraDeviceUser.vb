' Logs into a device over TCP on port 37777 with the address and credentials given to the
' constructor, then pages through the user records stored on the device and shows them in a grid.
' The form's Load handler applies the skin and calls LoginDevice, which calls GetUserList once a
' session handle is obtained. GetUserList opens a find session, reads records page by page into an
' unmanaged buffer, copies them into userInfoList and builds a DataTable for the grid. The session
' handle in m_LoginID is shared by these methods and is released when the form closes.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.Odbc
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports NetSDKCS
Public Class XtraDeviceUser
    ''' <summary>
    ''' Created in Load and passed to XtraMessageBox so the failure dialog uses the form's skin.
    ''' </summary>
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel

    ''' <summary>
    ''' Session handle, where IntPtr.Zero means not logged in; LoginDevice and FormClosed both
    ''' branch on this value.
    ''' </summary>
    Private m_LoginID As IntPtr = IntPtr.Zero
    Private m_DeviceInfo As NET_DEVICEINFO_Ex
    Private m_Channel As Integer = 0
    ''' <summary>
    ''' Find-session handle, non-zero only between StartFindUserInfo and StopFindUserInfo; resetting
    ''' it to zero keeps the Finally block in GetUserList from stopping the session a second time.
    ''' </summary>
    Private m_FindUserID As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Holds the records from every page of one search and is cleared when a search session opens.
    ''' </summary>
    Dim userInfoList As New List(Of NET_ACCESS_USER_INFO)()
    ''' <summary>
    ''' Page size, used both as the number of records asked for per call and as the capacity of the
    ''' unmanaged buffer.
    ''' </summary>
    Dim QueryNum As Integer = 10

    Dim rtspSrim As String
    Dim DeviceLogin As String
    Dim DevicePwd As String
    Dim deviceIp As String

    Dim DevMode As String = ""

    ''' <summary>
    ''' Only stores the connection details, and the device is not contacted until Load runs; Mode is
    ''' kept in DevMode, which the shown code never reads.
    ''' </summary>
    Public Sub New(ByVal loginId As String, ByVal pwd As String, ByVal ip As String, ByVal Mode As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = "Device User List"

        Me.DevMode = Mode
        deviceIp = ip
        DeviceLogin = loginId
        DevicePwd = pwd

    End Sub

    Private Sub XtraDeviceUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
            ulf.SetSkinStyle("iMaginary")
            DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
            DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

            LoginDevice()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With no session, logs in and loads the user list. With an existing handle, it logs out
    ''' instead and clears the handle only when Logout reports success.
    ''' </summary>
    Private Sub LoginDevice()

        Try

            If m_LoginID = IntPtr.Zero Then

                Dim port As UShort = 0

                Try
                    port = Convert.ToUInt16(37777)
                Catch
                    MessageBox.Show("Input port error(输入端口错误)!")
                    Return
                End Try

                Dim userName As String = DeviceLogin
                Dim password As String = DevicePwd
                m_DeviceInfo = New NET_DEVICEINFO_Ex()

                ' Returns a zero handle on failure and fills m_DeviceInfo with the device
                ' description on success.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(deviceIp, port, userName, password,
                EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, m_DeviceInfo)

                If IntPtr.Zero = m_LoginID Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device Not Connected</size>", "Failed")
                    Return
                End If

                Call GetUserList("TrueFace")

            Else

                Dim bResult As Boolean = NETClient.Logout(m_LoginID)
                If bResult Then
                    m_LoginID = IntPtr.Zero
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub XtraDeviceUser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If m_LoginID <> IntPtr.Zero Then
            NETClient.Logout(m_LoginID)
            m_LoginID = IntPtr.Zero
        End If
    End Sub

    Private Sub GetUserList(ByVal DeviceMode As String)

        Dim pInfo As IntPtr = IntPtr.Zero
        Try

            ''FindUserInfo
            Dim inStartFind As New NET_IN_USERINFO_START_FIND()
            ' Each input and output structure carries its own marshalled size in dwSize before it
            ' is passed to the SDK.
            inStartFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND)))
            Dim outStartFind As New NET_OUT_USERINFO_START_FIND()
            outStartFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND)))
            outStartFind.nTotalCount = 0
            outStartFind.nCapNum = 50

            m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, inStartFind, outStartFind, 5000)

            ' On failure the SDK's last error is shown; the Finally block still runs, but nothing
            ' has been allocated yet.
            If IntPtr.Zero = m_FindUserID Then
                MessageBox.Show(NETClient.GetLastError())
                Return
            Else

                userInfoList.Clear()

                Dim inFind As New NET_IN_USERINFO_DO_FIND()
                inFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND)))
                inFind.nCount = QueryNum
                Dim outFind As New NET_OUT_USERINFO_DO_FIND()
                outFind.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND)))
                outFind.nMaxNum = QueryNum
                Dim outBuf(outFind.nMaxNum - 1) As NET_ACCESS_USER_INFO

                pInfo = IntPtr.Zero
                ' One contiguous block of record size × QueryNum bytes, which is 10 records here;
                ' the Finally block frees it on every path.
                pInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * outFind.nMaxNum)
                For i As Integer = 0 To outFind.nMaxNum - 1

                    ' The address of slot i is pInfo + i × record size, the same stride used later
                    ' when reading results back.
                    Dim pStu As IntPtr = pInfo + (i * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)))

                    If outBuf(i).[GetType]() Is GetType(NET_ACCESS_USER_INFO) Then
                        ' Writes a default record into each slot so the buffer has defined
                        ' contents before the SDK fills it.
                        Marshal.StructureToPtr(outBuf(i), pStu, True)
                        Continue For
                    Else
                        Dim j As Integer = 0
                        While j < Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                            Marshal.WriteByte(pStu, j, CByte(0))
                            System.Math.Min(System.Threading.Interlocked.Increment(j), j - 1)
                        End While
                    End If
                Next
                outFind.pstuInfo = pInfo
                Dim index As Integer = 0

                ' Each pass asks for records starting at index, which then advances by the count
                ' returned. With 23 users the calls start at 0, 10 and 20 and return 10, 10 and 3;
                ' the call at 23 returns 0 and the loop ends. A failed call also ends the loop,
                ' and the records already gathered are kept.
                While (True)
                    inFind.nStartNo = index

                    If NETClient.DoFindUserInfo(m_FindUserID, inFind, outFind, 5000) Then
                        If outFind.nRetNum > 0 Then

                            index += outFind.nRetNum

                            For i As Integer = 0 To outFind.nRetNum - 1
                                Dim outStu As New NET_ACCESS_USER_INFO()
                                ' Copies slot i into a managed structure, because the next
                                ' DoFindUserInfo call overwrites the buffer.
                                outStu = DirectCast(Marshal.PtrToStructure(IntPtr.Add(outFind.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * i), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)

                                userInfoList.Add(outStu)
                            Next

                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End While
                ' Ends the session on the normal path and zeroes the handle.
                NETClient.StopFindUserInfo(m_FindUserID)
                m_FindUserID = IntPtr.Zero


                ' Gives 1-based serial numbers for the Srl column.
                Dim slnoR As Integer = 0
                Dim tabler As New DataTable()

                tabler.Columns.Add("Srl", GetType(String))
                tabler.Columns.Add("User Id", GetType(String))
                tabler.Columns.Add("Name", GetType(String))
                tabler.Columns.Add("Valid From", GetType(String))
                tabler.Columns.Add("Valid To", GetType(String))

                For Each list In userInfoList
                    slnoR = slnoR + 1
                    tabler.Rows.Add(slnoR.ToString(), list.szUserID.Trim(), list.szName.Trim(), list.stuValidBeginTime.ToString().Trim(), list.stuValidEndTime.ToString().Trim())
                Next

                ' When no users are found, the grid keeps its previous data source and does not
                ' receive an empty table.
                If tabler.Rows.Count > 0 Then
                    GVUser.DataSource = tabler
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Cleanup for exceptions and early exits ends any open find session and releases the
            ' unmanaged buffer.
            If m_FindUserID <> IntPtr.Zero Then
                NETClient.StopFindUserInfo(m_FindUserID)
                m_FindUserID = IntPtr.Zero
            End If
            If pInfo <> IntPtr.Zero Then
                Marshal.FreeHGlobal(pInfo)
            End If
        End Try

    End Sub

    Private Sub GVUser_Click(sender As Object, e As EventArgs) Handles GVUser.Click
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        Try

            If e.Column.ToString().Trim() = "" Then

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub LabelControl1_Click(sender As Object, e As EventArgs) Handles LabelControl1.Click

    End Sub

    Private Sub GridView1_EditFormShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        Try

        Catch ex As Exception
        End Try
    End Sub
End Class
