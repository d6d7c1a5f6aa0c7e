' Checks the reachability of every attendance device listed in GridView1 when the toolbar button
' is clicked, and records each result in tblMachine. For each row, the handler matches the
' DeviceType text to one branch, and each branch uses its own device SDK or network protocol to
' connect. Each branch then marks the grid cell Online or Offline. Where a branch can read them,
' it collects user, fingerprint, face, attendance-log and admin counts, often between a disable
' and an enable call. Most branches then build an UPDATE statement with @p placeholders and a
' matching value list. AddStatusQueryParameters binds those values, and the statement runs on the
' shared Common.con1 (OleDb, when Common.servername is "Access") or Common.con (SqlClient), opened
' and closed around each write. When the loop ends, Common.loadDevice reloads the device lists and
' the grid is rebound to them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Text
Imports System.Security
Imports System.Net
Imports System.Management
Imports dralaVia.HSeriesSampleCSharp
Imports dralaVia.AscDemo
Imports NetSDKCS

Imports Newtonsoft.Json

Partial Public Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs synchronously on the UI thread, so the total time is the sum of every row's connect
    ''' attempt. The Application.DoEvents calls after grid writes let the status label and grid
    ''' repaint while SDK calls block. An exception that no branch catches leaves the handler, so
    ''' later rows are not checked and the reload at the end does not run.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Declared outside the loop, so it keeps its value from row to row. The FK, F9, ATF686n,
        ' TF-01 and Bio-2 branches set it just before they use it.
        Dim ConState As Long
        ' statusUpdateSql and sqlValues are filled together by each branch. The value at list
        ' index N becomes @pN, so the position of each placeholder in the text must match its
        ' value's position in the list.
        Dim statusUpdateSql As String
        Dim sqlValues As New List(Of Object)
        Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
        ' Blanks every Status cell first, so a row whose DeviceType matches no branch, or whose
        ' branch never writes the cell, shows empty instead of the result of an earlier click.
        For intRow As Integer = 0 To GridView1.RowCount - 1
            GridView1.SetRowCellValue(intRow, "Status", "")
        Next


        ' Repaints the cleared cells before the first, possibly slow, connection attempt.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
        Dim rowList = GridView1.GetSelectedRows()
        Dim oCommon As New Common
        ' Gathers the address text of rows that fail in the ZK, Bio1Eco and Ultra800 branches.
        Dim DeviceFailList As New List(Of String)

        ' Walks row indexes 0 to RowCount - 1 whatever the selection. Each iteration reads its own
        ' cells; only ConState, the SQL variables and the shared connections carry over from row
        ' to row.
        For intRow As Integer = 0 To GridView1.RowCount - 1
            ' LOCATION is used as the device address by the network branches. The HKSeries and
            ' TrueFace updates also use it as the WHERE key instead of ID_NO.
            Dim ipaddress = GridView1.GetRowCellValue(intRow, GridView1.Columns("LOCATION"))
            Dim in_out As String = GridView1.GetRowCellValue(intRow, GridView1.Columns("IN_OUT"))
            ' Shows progress on the master form's status label while the row is being tried.
            My.Forms.XtraMasterTest.LabelControlStatus.Text = "Connecting " & ipaddress & "..."
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor

            ' ID_NO is the machine number passed to several SDKs and the key of most tblMachine
            ' updates, where it is always the last value in the list.
            Dim MachineSrNo = GridView1.GetRowCellValue(intRow, GridView1.Columns("ID_NO"))
            Dim DeviceType = GridView1.GetRowCellValue(intRow, GridView1.Columns("DeviceType"))
            ' A_R picks the transport. "S" means USB in the FK, F9, ATF686n, Bio2+ and Bio1Eco
            ' branches, and "T" means TCP for Bio1Eco. The VF branch tests for "USB" instead.
            Dim AccessType = GridView1.GetRowCellValue(intRow, GridView1.Columns("A_R"))
            Dim vFuncType = GridView1.GetRowCellValue(intRow, GridView1.Columns("Purpose"))
            Dim strHikLogin As String
            Dim strHikPassword As String
            ' If reading HLogin or HPassword throws, the value falls back to an empty string. Only
            ' the HKSeries branch uses these two credentials.
            Try
                strHikLogin = GridView1.GetRowCellValue(intRow, GridView1.Columns("HLogin"))
            Catch ex As Exception
                strHikLogin = ""
            End Try
            Try
                strHikPassword = GridView1.GetRowCellValue(intRow, GridView1.Columns("HPassword"))
            Catch ex As Exception
                strHikPassword = ""
            End Try

            ' Each branch compares DeviceType with a fixed label. Most comparisons trim the cell
            ' text first, but Bio2+, Bio1Eco and AI Series compare it untrimmed, so stray spaces
            ' make those rows match nothing.
            If DeviceType.ToString.Trim = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim port As Integer
                Dim timeOut As Integer
                Dim timeDelay As Long
                Dim commkey As Long
                Dim cn As Long

                ' Implicit conversion of ID_NO to Integer: a value that is not a whole number
                ' throws here and ends the handler.
                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                port = 5005 '5005 for TFT Screen and 80 for iClock
                timeOut = 0
                timeDelay = 5000
                commkey = 0
                ' This branch passes ConState 1261 to the connect calls, while the F9 branch
                ' passes 7881.
                ConState = 1261
                ' With "S" the device is opened over USB by machine number alone. Any other A_R
                ' value uses the network call with the IP, port 5005, delay 5000, comm key 0 and
                ' timeout 0.
                If AccessType = "S" Then
                    cn = mdlPublic.FK_ConnectUSB(iMachineNumber, ConState)
                Else
                    cn = mdlPublic.FK_ConnectNet(iMachineNumber, ipAdd, port, timeDelay, commkey, timeOut, ConState)
                End If
                ' A positive handle means the link is open. Zero or a negative handle sends the
                ' row to the Offline path, which writes only the Status column.
                If cn > 0 Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    ' Counts start as the string "0". A status read that does not return 1 leaves
                    ' its count at "0", so a partial failure still writes all five columns.
                    Dim UserCount As String = "0"
                    Dim FPCount As String = "0"
                    Dim FaceCount As String = "0"
                    Dim AttLogCount As String = "0"
                    Dim AdminCount As String = "0"

                    Dim piValue As Integer
                    Dim piRetValue As Integer
                    Dim retnValue As Integer

                    ' Every count read sits between this disable call and the enable call below. A
                    ' new early exit placed between them would leave the device disabled.
                    retnValue = mdlPublic.FK_EnableDevice(cn, 0)                'Disable Device

                    ' The status codes map to columns as follows: 2 is stored as users, 3 as
                    ' fingerprints, 10 as faces, 8 as attendance logs and 1 as admins. The F9, VF
                    ' and TF-01 branches use the same mapping.
                    piValue = 2
                    retnValue = mdlPublic.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        ' piRetValue is an Integer, so assigning it to the String converts it; for
                        ' example, 125 becomes "125". piRetValue is not reset between reads, but
                        ' it is only copied when the read returns 1.
                        UserCount = piRetValue
                    End If

                    piValue = 3
                    retnValue = mdlPublic.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FPCount = piRetValue
                    End If

                    piValue = 10
                    retnValue = mdlPublic.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FaceCount = piRetValue
                    End If

                    piValue = 8
                    retnValue = mdlPublic.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AttLogCount = piRetValue
                    End If

                    piValue = 1
                    retnValue = mdlPublic.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AdminCount = piRetValue
                    End If
                    retnValue = mdlPublic.FK_EnableDevice(cn, 1)                'Enable Device

                    ' In this statement, @p0 to @p4 take the five counts in the order of the list
                    ' on the next line, and @p5 takes ID_NO. Changing either the SQL or the list
                    ' means changing the other.
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    sqlValues = New List(Of Object) From {UserCount, FPCount, FaceCount, AttLogCount, AdminCount, MachineSrNo}
                    ' The device link is closed before the database write runs, so a slow write
                    ' does not keep the device connected.
                    mdlPublic.FK_DisConnect(cn)
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                ' Common.servername chooses the provider: "Access" uses the OleDb connection con1,
                ' anything else uses the SqlClient connection con. Each shared connection is
                ' opened only if it is not already open and is closed after the single statement.
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    ' Parameters are added by list position as @p0, @p1 and so on. OleDb binds
                    ' them by the order in which the placeholders appear in the SQL text, so the
                    ' list order must follow the text.
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    ' SqlClient binds by name, so each @pN in the text must match the index of its
                    ' value in sqlValues.
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf DeviceType.ToString.Trim = "ZK(TFT)" Or DeviceType.ToString.Trim = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                Dim sdwEnrollNumber As String = ""

                ' The commkey cell must convert to Int32. An empty or non-numeric cell throws
                ' here, and nothing in this branch catches it.
                Dim com_key = Convert.ToInt32(GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")))
                Dim oCommon1 As New CommonZK
                Dim bIsConnected As Boolean = False
                Dim oCommon2 As New Common
                Dim axCZKEM1 As New zkemkeeper.CZKEM
                ' The comm password is set on the CZKEM object before Connect_Net, which then
                ' connects to the LOCATION address on fixed port 4370.
                axCZKEM1.SetCommPassword(Convert.ToInt32(com_key))
                bIsConnected = axCZKEM1.Connect_Net(ipaddress, 4370)

                If bIsConnected = True Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor

                    ' These locals are inferred as Integer from their 0 initial values and receive
                    ' the GetDeviceStatus results. Times is passed as the machine number in every
                    ' call.
                    Dim UserCount = 0
                    Dim AdminCount = 0
                    Dim FPCount = 0
                    Dim PassCode = 0
                    Dim OpLogCount = 0
                    Dim AttCount = 0
                    Dim TMPCount = 0
                    Dim Times As Integer = 1

                    axCZKEM1.EnableDevice(Times, False)
                    ' The codes read here are 2 for UserCount, 1 for AdminCount, 3 for FPCount, 4
                    ' for PassCode, 5 for OpLogCount, 6 for AttCount and 21 for TMPCount. Return
                    ' values are not checked, so a failed read leaves its 0 initial value.
                    axCZKEM1.GetDeviceStatus(Times, 2, UserCount)
                    axCZKEM1.GetDeviceStatus(Times, 1, AdminCount)
                    axCZKEM1.GetDeviceStatus(Times, 3, FPCount)
                    axCZKEM1.GetDeviceStatus(Times, 4, PassCode)
                    axCZKEM1.GetDeviceStatus(Times, 5, OpLogCount)
                    axCZKEM1.GetDeviceStatus(Times, 6, AttCount)
                    axCZKEM1.GetDeviceStatus(Times, 21, TMPCount)
                    axCZKEM1.Disconnect()
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    ' TMPCount is written to the FaceCount column and AttCount to AttLogCount.
                    ' PassCode and OpLogCount are not written.
                    sqlValues = New List(Of Object) From {UserCount, FPCount, TMPCount, AttCount, AdminCount, MachineSrNo}
                Else
                    Dim idwErrorCode As Integer
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                    ' The SDK's last error code is read into a local.
                    axCZKEM1.GetLastError(idwErrorCode)
                    DeviceFailList.Add(ipaddress.ToString)
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf DeviceType = "Bio2+" Then
                Dim com_key = Convert.ToInt32(GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")))
                ' DN 1, the model text and ConnectionModel 5 are fixed, and the comm key becomes
                ' the device password. USB rows ("S") set only the communication type; network
                ' rows also get the LOCATION address and port 5500.
                Dim device As New Riss.Devices.Device()
                device.DN = 1
                device.Password = com_key
                device.Model = "ZDC2911"
                device.ConnectionModel = 5
                If AccessType = "S" Then
                    device.CommunicationType = CType(2, Riss.Devices.CommunicationType)
                Else
                    device.IpAddress = ipaddress
                    device.IpPort = 5500
                    device.CommunicationType = CType(1, Riss.Devices.CommunicationType)
                End If
                Dim connection As Riss.Devices.DeviceConnection = Riss.Devices.DeviceConnection.CreateConnection(device)
                ' Open returning more than zero counts as connected. This branch reads no counts
                ' and writes only the Status column.
                Dim result As Boolean = connection.Open > 0

                If result Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf DeviceType = "Bio1Eco" Then
                Dim com_key = Convert.ToInt32(GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")))
                ' LicenseType carries the SDK result codes through this branch, and 0 means
                ' opened. It starts at 5, so an A_R value other than "T" or "S" never becomes 0
                ' and the row is marked Offline. The value 19 marks an unparsable comm key.
                Dim LicenseType As Integer = 5
                ' Convert.ToUInt32 requires ID_NO to be a non-negative whole number; the result
                ' serves as the device ID for both open calls.
                Dim dwDeviceID As UInt32 = Convert.ToUInt32(MachineSrNo)
                Dim commKeys As UInt32 = dwDeviceID
                Dim dwCardID As UInt32
                If AccessType = "T" Then
                    dwCardID = 0
                    Dim strCommKeys As String = com_key
                    ' com_key is an Int32 turned back into decimal text and then parsed as hex.
                    ' For example, key 12 gives dwCardID 18 (0x12). A key of 0 is replaced by
                    ' FFFFFFFF, which gives 4294967295.
                    If strCommKeys = "0" Then strCommKeys = "FFFFFFFF"
                    Try
                        dwCardID = UInt32.Parse(strCommKeys, System.Globalization.NumberStyles.HexNumber)
                    Catch ex As Exception
                        ' A parse failure shows a message and sets LicenseType to 19, which skips
                        ' filling the address fields below.
                        XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                        LicenseType = 19
                    End Try
                    Dim optDeviceInfo As SyNetCfg
                    If LicenseType <> 19 Then

                        ' Selects TCP mode on port 8000 and creates the four-byte address array.
                        optDeviceInfo.mIsTCP = 1
                        optDeviceInfo.mPortNo = 8000
                        optDeviceInfo.mIPAddr = New Byte(3) {}

                        Dim ips As String() = ipaddress.Split("."c) ' split into tokens
                        Dim ipos As Byte = 0
                        For Each ip As String In ips
                            Try
                                optDeviceInfo.mIPAddr(ipos) = Convert.ToByte(ip.Trim)
                            Catch ex As Exception
                                optDeviceInfo.mIPAddr(ipos) = &HFF
                            End Try
                            ipos += 1
                            If ipos > 3 Then
                                Exit For
                            End If
                        Next
                    End If

                    ' CmdOpenDevice takes a pointer, so the structure is copied into unmanaged
                    ' memory sized by Marshal.SizeOf. The Finally block frees that memory even
                    ' when the call throws.
                    Dim bufAddr As IntPtr = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(Of SyNetCfg)(optDeviceInfo))

                    Try
                        System.Runtime.InteropServices.Marshal.StructureToPtr(Of SyNetCfg)(optDeviceInfo, bufAddr, False)

                        ' The open call's result replaces LicenseType, so a 19 set after a bad key
                        ' is overwritten by this call's code.
                        LicenseType = SyFunctions.CmdOpenDevice(2, bufAddr, dwDeviceID, dwCardID, Convert.ToByte(1))
                    Finally
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(bufAddr)
                    End Try
                ElseIf AccessType = "S" Then
                    Dim strDevName As String = "Finger Module USB Device"
                    Dim dwSerialNum As UInt32
                    ' The USB path uses a fixed device name and the serial number FFFFFFFF parsed
                    ' as hex, which is 4294967295.
                    dwSerialNum = UInt32.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)

                    LicenseType = SyFunctions.CmdOpenDeviceByUsb(strDevName, dwDeviceID, dwSerialNum, Convert.ToByte(1))
                End If


                ' A 0 from either open call counts as connected. Any other code marks the row
                ' Offline, writes only Status and adds the address to DeviceFailList.
                If LicenseType = 0 Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()

                    ' CmdTestConn2Device must also return 0 before this row's counts are gathered
                    ' and before statusUpdateSql and sqlValues are set for it.
                    LicenseType = SyFunctions.CmdTestConn2Device()

                    If LicenseType = 0 Then
                        Dim bIsConnected As Boolean = True
                        Dim bIsGetSysInfoOK As Boolean = False
                        Dim sSysInfo As New SySystemInfo

                        ' The byte arrays are created before CmdGetSystemInfo, so the structure
                        ' has buffers of these lengths for the serial number, names and version
                        ' text.
                        sSysInfo.cSerialNum = New Byte(19) {}
                        sSysInfo.cManuName = New Byte(23) {}
                        sSysInfo.cDevName = New Byte(23) {}
                        sSysInfo.cAlgVer = New Byte(15) {}
                        sSysInfo.cFirmwareVer = New Byte(23) {}

                        ' ret starts at a nonzero value. If CmdGetSystemInfo throws, the empty
                        ' Catch leaves ret nonzero and the firmware text is not examined.
                        Dim ret As Integer = 66
                        Try
                            ret = SyFunctions.CmdGetSystemInfo(sSysInfo)
                        Catch ex As Exception
                        End Try
                        If ret = 0 Then
                            Dim firmversion As String

                            ' The firmware bytes are decoded with the system's default code page.
                            ' bIsGetSysInfoOK records whether that text contains MK8001/8002.
                            firmversion =
                               Encoding.Default.GetString(sSysInfo.cFirmwareVer)

                            If firmversion.Contains("MK8001/8002") Then
                                bIsGetSysInfoOK = True
                            Else
                                bIsGetSysInfoOK = False
                            End If
                        End If

                        Dim oEncoding = Encoding.GetEncoding(20936) ' Simplified Chinese (GB2312)

                        GridView1.SetRowCellValue(intRow, "Status", "Online")
                        Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor

                        Dim Adminlogcount As Integer = 0
                        Dim usercount As Integer = 0
                        Dim fpCount As Integer = 0
                        Dim attlogcount As Integer = 0
                        Dim pwcount As Integer = 0
                        Dim logscount As Integer = 0
                        Dim faceCount As Integer = 0
                        Dim Times As Integer = 1

                        ' Each count is formatted right-aligned in six characters and then
                        ' implicitly converted back to Integer, which drops the padding: wUserCnt
                        ' 42 becomes "    42" and then 42. These counts are read from sSysInfo
                        ' even when ret is not 0.
                        Adminlogcount = String.Format("{0, 6:D}", sSysInfo.wAdminLogCnt)
                        usercount = String.Format("{0, 6:D}", sSysInfo.wUserCnt)
                        fpCount = String.Format("{0, 6:D}", sSysInfo.wFpCnt)
                        attlogcount = String.Format("{0, 6:D}", sSysInfo.wAttLogCnt)
                        pwcount = String.Format("{0, 6:D}", sSysInfo.wPwsCnt)
                        logscount = String.Format("{0, 6:D}", sSysInfo.wLogNum)


                        statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                        ' faceCount is never set in this branch, so FaceCount is written as 0. The
                        ' attendance-log and admin-log counts fill @p3 and @p4.
                        sqlValues = New List(Of Object) From {usercount, fpCount, faceCount, attlogcount, Adminlogcount, MachineSrNo}
                    End If
                    ' Closes the port that the open call opened, whether or not the connection
                    ' test passed.
                    SyFunctions.CloseCom()

                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                    DeviceFailList.Add(ipaddress.ToString)
                End If
                ' Unlike most branches, this write sits inside an empty Catch, so a database error
                ' here is dropped and the loop goes on to the next row.
                Try
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Open Then

                            Common.con1.Open()
                        End If
                        Dim cmd1 As OleDbCommand
                        cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                        AddStatusQueryParameters(cmd1, sqlValues)
                        cmd1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State <> ConnectionState.Open Then

                            Common.con.Open()
                        End If
                        Dim cmd1 As SqlCommand
                        cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                        AddStatusQueryParameters(cmd1, sqlValues)
                        cmd1.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                Catch ex As Exception
                End Try
            ElseIf DeviceType.ToString.Trim = "F9" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim port As Integer
                Dim timeOut As Integer
                Dim timeDelay As Long
                Dim commkey As Long
                Dim cn As Long

                ' Follows the same steps and status-code mapping as the first FK branch, but goes
                ' through mdlPublic_f9 and uses ConState 7881.
                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                port = 5005 '5005 for TFT Screen and 80 for iClock
                timeOut = 0
                timeDelay = 5000
                commkey = 0
                ConState = 7881
                Dim oCommonF9 As New mdlPublic_f9

                If AccessType = "S" Then
                    cn = mdlPublic_f9.FK_ConnectUSB(iMachineNumber, ConState)
                Else
                    cn = mdlPublic_f9.FK_ConnectNet(iMachineNumber, ipAdd, port, timeDelay, commkey, timeOut, ConState)
                End If

                If cn > 0 Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    Dim UserCount As String = "0"
                    Dim FPCount As String = "0"
                    Dim FaceCount As String = "0"
                    Dim AttLogCount As String = "0"
                    Dim AdminCount As String = "0"

                    Dim piValue As Integer
                    Dim piRetValue As Integer
                    Dim retnValue As Integer

                    ' Reads happen between this disable call and the enable call below, exactly as
                    ' in the first FK branch.
                    retnValue = mdlPublic_f9.FK_EnableDevice(cn, 0)                'Disable Device

                    piValue = 2
                    retnValue = mdlPublic_f9.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        UserCount = piRetValue
                    End If

                    piValue = 3
                    retnValue = mdlPublic_f9.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FPCount = piRetValue
                    End If

                    piValue = 10
                    retnValue = mdlPublic_f9.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FaceCount = piRetValue
                    End If

                    piValue = 8
                    retnValue = mdlPublic_f9.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AttLogCount = piRetValue
                    End If

                    piValue = 1
                    retnValue = mdlPublic_f9.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AdminCount = piRetValue
                    End If
                    retnValue = mdlPublic_f9.FK_EnableDevice(cn, 1)                'Enable Device

                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    sqlValues = New List(Of Object) From {UserCount, FPCount, FaceCount, AttLogCount, AdminCount, MachineSrNo}
                    mdlPublic.FK_DisConnect(cn)
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf GridView1.GetRowCellValue(intRow, "DeviceType") = "ATF686n" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim port As Integer
                Dim timeOut As Integer
                Dim timeDelay As Long
                Dim commkey As Long
                Dim cn As Integer

                ' The port, timeout and delay values are assigned as strings and implicitly
                ' converted to numbers. The network connect through the mdlFunction_Atf686n
                ' instance takes only the address.
                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                port = "5005" '5005 for TFT Screen and 80 for iClock
                timeOut = "0"
                timeDelay = "5000"
                commkey = 0
                ConState = 7881
                Dim oFunctions As New mdlFunction_Atf686n
                If AccessType = "S" Then
                    cn = mdlFunction_Atf686n.ST_ConnectUSB(iMachineNumber, ConState)
                Else
                    cn = oFunctions.ConnectNet(ipAdd)
                End If
                ' Only a positive handle changes the grid. This branch reads no counts, never sets
                ' Offline and runs no tblMachine update, so a failed row keeps the blank Status
                ' set at the top.
                If cn > 0 Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                End If
                ' The enable and disconnect calls receive the handle whether or not it is
                ' positive.
                mdlFunction_Atf686n.ST_EnableDevice(cn, 1)
                mdlFunction_Atf686n.ST_DisConnect(cn)

            ElseIf DeviceType.ToString.Trim = "TF-01" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim port As Integer
                Dim timeOut As Integer
                Dim timeDelay As Long
                Dim commkey As Long

                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                port = 5005 '5005 for TFT Screen and 80 for iClock
                timeOut = 0
                timeDelay = 5000
                commkey = 0
                ConState = 7881
                Dim IsConnect As Boolean = False
                ' SetIPAddress's result is overwritten, so only OpenCommPort decides whether the
                ' row is Online. AxFP_CLOCK1 is a control on this user control, and every call
                ' addresses the device by iMachineNumber.
                IsConnect = AxFP_CLOCK1.SetIPAddress(ipAdd, port, timeOut)
                IsConnect = AxFP_CLOCK1.OpenCommPort(iMachineNumber)
                If IsConnect = True Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    Dim UserCount As String = "0"
                    Dim FPCount As String = "0"
                    Dim FaceCount As String = "0"
                    Dim AttLogCount As String = "0"
                    Dim AdminCount As String = "0"
                    Dim piValue As Integer
                    Dim piRetValue As Integer
                    Dim retnValue As Integer
                    retnValue = AxFP_CLOCK1.EnableDevice(iMachineNumber, 0)                'Disable Device
                    piValue = 2
                    ' IsConnect is reused as the success flag for each status read, and a False
                    ' result keeps that count at "0". The codes follow the FK mapping: 2, 3, 10, 8
                    ' and 1.
                    IsConnect = AxFP_CLOCK1.GetDeviceStatus(iMachineNumber, piValue, piRetValue)
                    If IsConnect = True Then
                        UserCount = piRetValue
                    End If

                    piValue = 3
                    IsConnect = AxFP_CLOCK1.GetDeviceStatus(iMachineNumber, piValue, piRetValue)
                    If IsConnect = True Then
                        FPCount = piRetValue
                    End If

                    piValue = 10
                    IsConnect = AxFP_CLOCK1.GetDeviceStatus(iMachineNumber, piValue, piRetValue)
                    If IsConnect = True Then
                        FaceCount = piRetValue
                    End If

                    piValue = 8
                    IsConnect = AxFP_CLOCK1.GetDeviceStatus(iMachineNumber, piValue, piRetValue)
                    If IsConnect = True Then
                        AttLogCount = piRetValue
                    End If

                    piValue = 1
                    IsConnect = AxFP_CLOCK1.GetDeviceStatus(iMachineNumber, piValue, piRetValue)
                    If IsConnect = True Then
                        AdminCount = piRetValue
                    End If
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    sqlValues = New List(Of Object) From {UserCount, FPCount, FaceCount, AttLogCount, AdminCount, MachineSrNo}
                    ' Re-enables the device and closes the port after the SQL values have been
                    ' captured.
                    AxFP_CLOCK1.EnableDevice(iMachineNumber, 1)

                    AxFP_CLOCK1.CloseCommPort()
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}

                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf DeviceType.ToString.Trim = "Ultra800" Then
                Dim strMAC = ""
                ' The commkey cell text is sent as the pass query value of the HTTP request.
                Dim Commkey = GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")).ToString.Trim
                Dim oCommon1 As New CommonZK
                Dim bIsConnected As Boolean = False
                Dim oCommon2 As New Common
                Try
                    Dim strURL As String = "http://" + ipaddress.ToString + ":8090/device/information" + "?pass=" + Commkey

                    Dim wdt As New System.Net.WebClient

                    Dim strresult As String = String.Format(strURL)
                    ' DownloadData blocks until the whole response arrives or fails, and the bytes
                    ' are then decoded as UTF-8.
                    Dim wbytestr As Byte() = wdt.DownloadData(strresult)
                    Dim m_stream As New IO.MemoryStream(wbytestr)

                    Dim ret As String
                    ret = System.Text.Encoding.UTF8.GetString(wbytestr)
                    Dim retJson As String = JsonConvert.SerializeObject(ret)
                    ' The reply is parsed into a dictionary of top-level keys. A missing "success"
                    ' or "data" key throws into the Catch below, and "data" is read late-bound
                    ' through .item.
                    Dim myDeserializedObjList = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(ret)

                    Dim success = myDeserializedObjList("success")
                    If success = True Then
                        ' data.time is taken as milliseconds after 1970-01-01; for example,
                        ' 86400000 gives 1970-01-02 00:00.
                        Dim milliseconds As Double = Double.Parse(myDeserializedObjList("data").item("time"))
                        Dim dt As TimeSpan = TimeSpan.FromMilliseconds(milliseconds)
                        Dim date1 As New DateTime(1970, 1, 1)
                        date1 += dt
                        GridView1.SetRowCellValue(intRow, "Status", "Online")
                        Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                        Dim PersonCout = myDeserializedObjList("data").item("personCount")
                        Dim faceCout = myDeserializedObjList("data").item("faceCount")
                        Dim Times As Integer = 1

                        ' This update sets only UserCount and FaceCount, so FPCount, AttLogCount
                        ' and AdminCount keep their earlier values.
                        statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FaceCount]=@p1 where ID_NO=@p2"
                        sqlValues = New List(Of Object) From {PersonCout, faceCout, MachineSrNo}
                    Else
                        GridView1.SetRowCellValue(intRow, "Status", "Offline")
                        Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                        statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                        sqlValues = New List(Of Object) From {MachineSrNo}

                        DeviceFailList.Add(ipaddress.ToString)
                    End If
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Open Then

                            Common.con1.Open()
                        End If
                        Dim cmd1 As OleDbCommand
                        cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                        AddStatusQueryParameters(cmd1, sqlValues)
                        cmd1.ExecuteNonQuery()
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State <> ConnectionState.Open Then

                            Common.con.Open()
                        End If
                        Dim cmd1 As SqlCommand
                        cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                        AddStatusQueryParameters(cmd1, sqlValues)
                        cmd1.ExecuteNonQuery()
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If

                Catch ex As Exception
                    ' Catches network, parse and database failures alike. The grid cell is the
                    ' only thing changed.
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                End Try


            ElseIf DeviceType.ToString.Trim = "VF" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim cn As Long

                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                Dim oFunctions As New mdlFunction_VF
                ' VF tests for "USB" rather than "S". Any other value, including "S", takes the
                ' network path through ConnectNetVF.
                If AccessType = "USB" Then
                    cn = mdlFunction_VF.FK_ConnectUSB(iMachineNumber, ConState)
                Else
                    cn = oFunctions.ConnectNetVF(ipAdd)
                End If


                If cn > 0 Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    Dim UserCount As String = "0"
                    Dim FPCount As String = "0"
                    Dim FaceCount As String = "0"
                    Dim AttLogCount As String = "0"
                    Dim AdminCount As String = "0"

                    Dim piValue As Integer
                    Dim piRetValue As Integer
                    Dim retnValue As Integer

                    ' Uses the same disable, read and enable sequence and the same 2, 3, 10, 8, 1
                    ' code mapping as the FK branch, through mdlFunction_VF.
                    retnValue = mdlFunction_VF.FK_EnableDevice(cn, 0)                'Disable Device

                    piValue = 2
                    retnValue = mdlFunction_VF.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        UserCount = piRetValue
                    End If

                    piValue = 3
                    retnValue = mdlFunction_VF.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FPCount = piRetValue
                    End If

                    piValue = 10
                    retnValue = mdlFunction_VF.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        FaceCount = piRetValue
                    End If

                    piValue = 8
                    retnValue = mdlFunction_VF.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AttLogCount = piRetValue
                    End If

                    piValue = 1
                    retnValue = mdlFunction_VF.FK_GetDeviceStatus(cn, piValue, piRetValue)
                    If retnValue = 1 Then
                        AdminCount = piRetValue
                    End If
                    retnValue = mdlFunction_VF.FK_EnableDevice(cn, 1)                'Enable Device

                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    sqlValues = New List(Of Object) From {UserCount, FPCount, FaceCount, AttLogCount, AdminCount, MachineSrNo}
                    mdlFunction_VF.FK_DisConnect(cn)
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then

                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then

                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If

            ElseIf DeviceType = "AI Series" Then
                Dim maxBufferLen As Integer = 0
                Dim deviceId As String = ""
                Dim deviceName As String = ""
                Dim com_key = GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")).ToString.Trim
                Dim oAISeries As New SocKetClient_AISeries
                Dim gAction As String = "GetDeviceInfo"
                ' A GetDeviceInfo command object is serialized to JSON in a StringBuilder.
                Dim deviceCmd As New DeviceCmd(gAction)
                Dim dc = New System.Text.StringBuilder(JsonConvert.SerializeObject(deviceCmd))
                ' The command is sent to LOCATION on port 5005 with the comm key. When Recive
                ' returns 0, the device's reply has been placed in the same StringBuilder, which
                ' is then deserialized below.
                oAISeries.SendData(dc, ipaddress, "5005", com_key)
                If oAISeries.Recive(dc, "Y") = 0 Then
                    Dim result As _ResultInfo(Of DeviceInfo) = JsonConvert.DeserializeObject(Of _ResultInfo(Of DeviceInfo))(dc.ToString())
                    maxBufferLen = result.result_data.maxBufferLen
                    deviceId = result.result_data.deviceId
                    deviceName = result.result_data.name
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    ' The reply supplies all five counts: managerCount fills AdminCount and
                    ' logCount fills AttLogCount.
                    sqlValues = New List(Of Object) From {result.result_data.userCount, result.result_data.fpCount, result.result_data.faceCount, result.result_data.logCount, result.result_data.managerCount, MachineSrNo}
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If

            ElseIf DeviceType.ToString.Trim = "Bio-2" Then
                Dim iMachineNumber As Integer
                Dim ipAdd As String
                Dim port As Integer
                Dim timeOut As Integer
                Dim timeDelay As Long
                Dim commkey As Long

                iMachineNumber = MachineSrNo.ToString
                ipAdd = ipaddress.ToString
                port = 5005 '5005 for TFT Screen and 80 for iClock
                timeOut = 0
                timeDelay = 5000
                commkey = 0
                ConState = 7881
                Dim IsConnect As Boolean

                ' ConnectTcpip binds the session to iMachineNumber, and every later SBXPCDLL call
                ' in this branch uses that same number.
                IsConnect = sbxpc.SBXPCDLL.ConnectTcpip(iMachineNumber, ipAdd, port, timeOut)
                If IsConnect = True Then
                    GridView1.SetRowCellValue(intRow, "Status", "Online")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    Dim UserCount As String = "0"
                    Dim FPCount As String = "0"
                    Dim FaceCount As String = "0"
                    Dim AttLogCount As String = "0"
                    Dim AdminCount As String = "0"

                    Dim piValue As Integer
                    Dim piRetValue As Integer = 0
                    Dim retnValue As Boolean = False
                    ' A one-element array is the output slot for each GetDeviceStatus call; a
                    ' failed read keeps that count at "0".
                    Dim piReturns As Integer() = New Integer(0) {}

                    retnValue = sbxpc.SBXPCDLL.EnableDevice(iMachineNumber, 0)                'Disable Device
                    ' Return ends the click handler itself, not just this row, so no later row is
                    ' checked and the reload at the end does not run.
                    If Not retnValue Then
                        Return
                    End If

                    piValue = 2
                    retnValue = sbxpc.SBXPCDLL.GetDeviceStatus(iMachineNumber, piValue, piReturns(0))
                    If retnValue = True Then
                        UserCount = piReturns(0)
                    End If

                    piValue = 3
                    retnValue = sbxpc.SBXPCDLL.GetDeviceStatus(iMachineNumber, piValue, piReturns(0))
                    If retnValue = True Then
                        FPCount = piReturns(0)
                    End If

                    ' This SDK's codes differ from the FK branches: 9 is stored as faces and 6 as
                    ' attendance logs, while 2, 3 and 1 are users, fingerprints and admins as
                    ' elsewhere.
                    piValue = 9
                    retnValue = sbxpc.SBXPCDLL.GetDeviceStatus(iMachineNumber, piValue, piReturns(0))
                    If retnValue = True Then
                        FaceCount = piReturns(0)
                    End If


                    piValue = 6
                    retnValue = sbxpc.SBXPCDLL.GetDeviceStatus(iMachineNumber, piValue, piReturns(0))
                    If retnValue = True Then
                        AttLogCount = piReturns(0)
                    End If

                    piValue = 1
                    retnValue = sbxpc.SBXPCDLL.GetDeviceStatus(iMachineNumber, piValue, piReturns(0))
                    If retnValue = True Then
                        AdminCount = piReturns(0)
                    End If

                    ' Re-enables the device with 255 before the SQL values are prepared and the
                    ' link is closed.
                    sbxpc.SBXPCDLL.EnableDevice(iMachineNumber, 255)

                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Online',  [UserCount]  = @p0 ,[FPCount]=@p1,[FaceCount]=@p2,[AttLogCount]=@p3,[AdminCount]=@p4 where ID_NO=@p5"
                    sqlValues = New List(Of Object) From {UserCount, FPCount, FaceCount, AttLogCount, AdminCount, MachineSrNo}
                    sbxpc.SBXPCDLL.Disconnect(iMachineNumber)
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
                    statusUpdateSql = "UPDATE tblMachine set  [Status] ='Offline' where ID_NO=@p0"
                    sqlValues = New List(Of Object) From {MachineSrNo}
                End If
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    Dim cmd1 As OleDbCommand
                    cmd1 = New OleDbCommand(statusUpdateSql, Common.con1)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    cmd1 = New SqlCommand(statusUpdateSql, Common.con)
                    AddStatusQueryParameters(cmd1, sqlValues)
                    cmd1.ExecuteNonQuery()
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            ElseIf DeviceType.ToString.Trim = "HKSeries" Then

                ' The login fills this device-info structure and sets lUserID. Every later
                ' CHCNetSDK call and the logout use that ID, and -1 is its value before login.
                Dim m_oNET_DVR_DEVICEINFO_V40 As New CHCNetSDK.NET_DVR_DEVICEINFO_V40

                ' The address and the HLogin and HPassword values are trimmed. The credentials may
                ' be empty strings if reading those cells failed above.
                Dim DVRIPAddress As String = ipaddress.Trim
                Dim DVRUserName As String = strHikLogin.Trim
                Dim DVRPassword As String = strHikPassword.Trim
                Dim lUserID As Integer = -1
                Dim strHikMessage As Object
                Dim bIsLogin As Boolean

                bIsLogin = oCommon.HikvisionLogin(DVRIPAddress, DVRUserName, DVRPassword, m_oNET_DVR_DEVICEINFO_V40, lUserID, strHikMessage)
                If bIsLogin = False Then
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")
                    Dim strOffline As String = "Offline"
                    Application.DoEvents()
                    ' On a failed login, Status becomes Offline for every tblMachine row whose
                    ' location equals this address, not by ID_NO. The count columns are left
                    ' unchanged, and statement errors are ignored.
                    Dim offlineSql = "update tblmachine set Status='" & strOffline & "' where location=@p0"
                    Dim offlineValues As New List(Of Object) From {ipaddress}
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Open Then
                            Common.con1.Open()
                        End If
                        Try
                            Dim cmd1 As OleDbCommand
                            cmd1 = New OleDbCommand(offlineSql, Common.con1)
                            AddStatusQueryParameters(cmd1, offlineValues)
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception
                        End Try
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State <> ConnectionState.Open Then
                            Common.con.Open()
                        End If
                        Try
                            Dim cmd1 As SqlCommand
                            cmd1 = New SqlCommand(offlineSql, Common.con)
                            AddStatusQueryParameters(cmd1, offlineValues)
                            cmd1.ExecuteNonQuery()
                        Catch exx As Exception
                        End Try
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Online")

                    Dim strOnline As String = "Online"
                    Application.DoEvents()
                    ' struserCount collects the SET clause pieces for the counts that were read,
                    ' for example UserCount='12' followed by ,FaceCount='3'. If both reads fail it
                    ' stays empty and no database update runs.
                    Dim struserCount As String = ""

                    Dim userCount As Integer
                    Dim faceRecordCount As Integer
                    Dim cardInfoCount As Integer
                    Dim ptrStrInfoCount As IntPtr
                    Dim ptrStrInfoCountStatus As IntPtr
                    Dim ptrInfoConfig As IntPtr
                    Dim ptrInfoOutput As IntPtr
                    Dim ptrURL As IntPtr
                    Dim strInfoCountURL As String

                    '获取用户数量
                    Try
                        ' Two 1 KB buffers receive the response body and status. Zero-filling them
                        ' first means PtrToStringAnsi finds a terminating zero after any reply
                        ' shorter than 1024 bytes.
                        ptrStrInfoCount = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        ptrStrInfoCountStatus = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        Dim i As Integer
                        For i = 0 To 1024 - 1
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCount, i, 0)
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCountStatus, i, 0)
                        Next
                        Dim strUserInfoCountCofig As New CHCNetSDK.NET_DVR_XML_CONFIG_INPUT()
                        Dim strUserInfoCountOutput As New CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT()

                        strInfoCountURL = "GET /ISAPI/AccessControl/UserInfo/Count?format=json"
                        ptrURL = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(strInfoCountURL)
                        ' dwSize carries the marshaled size of each structure. dwRequestUrlLen is
                        ' the URL's character count, which equals its ANSI byte count for this
                        ' plain ASCII text.
                        strUserInfoCountCofig.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strUserInfoCountCofig), UInt32)
                        strUserInfoCountCofig.lpRequestUrl = ptrURL
                        strUserInfoCountCofig.dwRequestUrlLen = CType(strInfoCountURL.Length, UInt32)

                        strUserInfoCountOutput.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strUserInfoCountOutput), UInt32)
                        strUserInfoCountOutput.lpOutBuffer = ptrStrInfoCount
                        strUserInfoCountOutput.dwOutBufferSize = 1024
                        strUserInfoCountOutput.lpStatusBuffer = ptrStrInfoCountStatus
                        strUserInfoCountOutput.dwStatusSize = 1024

                        ' Both structures are copied to unmanaged memory before the call. The
                        ' output structure holds pointers, so after the call the reply is read
                        ' through lpOutBuffer of the managed copy, which points at the same
                        ' ptrStrInfoCount buffer.
                        ptrInfoConfig = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strUserInfoCountCofig))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strUserInfoCountCofig, ptrInfoConfig, False)
                        ptrInfoOutput = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strUserInfoCountOutput))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strUserInfoCountOutput, ptrInfoOutput, False)
                        ' A False return leaves userCount unset and adds nothing to struserCount.
                        If Not CHCNetSDK.NET_DVR_STDXMLConfig(lUserID, ptrInfoConfig, ptrInfoOutput) Then
                            Dim listUserInfoCount As New ListViewItem()
                            listUserInfoCount.Text = "Fail"
                            Dim errstring As String = String.Format("Get User Info Count Fail,Error Code={0}", CHCNetSDK.NET_DVR_GetLastError())
                            listUserInfoCount.SubItems.Add(errstring)
                        Else
                            Dim listUserInfoCount As New ListViewItem()
                            listUserInfoCount.Text = "Succ"
                            Dim strout As String
                            strout = String.Format("Get User Info Count Success")
                            listUserInfoCount.SubItems.Add(strout)

                            ' The JSON reply is deserialized into CUserInfoCount, and its
                            ' userNumber becomes the UserCount clause.
                            Dim strUserInfoCount As [String] = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(strUserInfoCountOutput.lpOutBuffer)
                            Dim UserInfoCountList As New CUserInfoCount()
                            UserInfoCountList = JsonConvert.DeserializeObject(Of CUserInfoCount)(strUserInfoCount)
                            userCount = UserInfoCountList.UserInfoCount.userNumber


                            struserCount = "UserCount='" & CType(userCount, String) & "'"
                        End If
                        ' Each unmanaged block is freed on the success path. The Catch repeats the
                        ' frees inside its own Try, so a second failure there is ignored.
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                    Catch ex As Exception

                        Try
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                        Catch ex2 As Exception
                        End Try
                    End Try




                    '获取脸部数量
                    Try
                        ptrStrInfoCount = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        ptrStrInfoCountStatus = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        Dim i As Integer
                        For i = 0 To 1024 - 1
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCount, i, 0)
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCountStatus, i, 0)
                        Next
                        Dim strFaceRecordCountCofig As New CHCNetSDK.NET_DVR_XML_CONFIG_INPUT()
                        Dim strFaceRecordCountOutput As New CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT()

                        ' The face count query asks for library FDID 1 of type blackFD, and
                        ' recordDataNumber from the reply is appended as FaceCount.
                        strInfoCountURL = "GET /ISAPI/Intelligent/FDLib/Count?format=json&FDID=1&faceLibType=blackFD"
                        ptrURL = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(strInfoCountURL)
                        strFaceRecordCountCofig.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strFaceRecordCountCofig), UInt32)
                        strFaceRecordCountCofig.lpRequestUrl = ptrURL
                        strFaceRecordCountCofig.dwRequestUrlLen = CType(strInfoCountURL.Length, UInt32)

                        strFaceRecordCountOutput.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strFaceRecordCountOutput), UInt32)
                        strFaceRecordCountOutput.lpOutBuffer = ptrStrInfoCount
                        strFaceRecordCountOutput.dwOutBufferSize = 1024
                        strFaceRecordCountOutput.lpStatusBuffer = ptrStrInfoCountStatus
                        strFaceRecordCountOutput.dwStatusSize = 1024

                        ptrInfoConfig = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strFaceRecordCountCofig))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strFaceRecordCountCofig, ptrInfoConfig, False)
                        ptrInfoOutput = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strFaceRecordCountOutput))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strFaceRecordCountOutput, ptrInfoOutput, False)
                        If Not CHCNetSDK.NET_DVR_STDXMLConfig(lUserID, ptrInfoConfig, ptrInfoOutput) Then
                            Dim listFaceRecordCount As New ListViewItem()
                            listFaceRecordCount.Text = "Fail"
                            Dim errstring As String = String.Format("Get Face Record Count Fail,Error Code={0}", CHCNetSDK.NET_DVR_GetLastError())
                            listFaceRecordCount.SubItems.Add(errstring)
                        Else
                            Dim listFaceRecordCount As New ListViewItem()
                            listFaceRecordCount.Text = "Succ"
                            Dim strout As String
                            strout = String.Format("Get Face Record Count Success")
                            listFaceRecordCount.SubItems.Add(strout)
                            Dim strFaceRecordCount As [String] = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(strFaceRecordCountOutput.lpOutBuffer)
                            Dim FaceRecordCountList As New CFaceRecordCount()
                            FaceRecordCountList = JsonConvert.DeserializeObject(Of CFaceRecordCount)(strFaceRecordCount)
                            faceRecordCount = FaceRecordCountList.recordDataNumber
                            ' The piece starts with a comma so it can follow the user count; if
                            ' the user count was not read, TrimStart removes that comma later.
                            struserCount = struserCount + ",FaceCount='" & CType(faceRecordCount, String) & "'"
                        End If
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                    Catch ex As Exception
                        Try
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                        Catch ex2 As Exception
                        End Try


                    End Try

                    Try
                        ptrStrInfoCount = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        ptrStrInfoCountStatus = System.Runtime.InteropServices.Marshal.AllocHGlobal(1024)
                        Dim i As Integer
                        For i = 0 To 1024 - 1
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCount, i, 0)
                            System.Runtime.InteropServices.Marshal.WriteByte(ptrStrInfoCountStatus, i, 0)
                        Next
                        Dim strCardInfoCountCofig As New CHCNetSDK.NET_DVR_XML_CONFIG_INPUT()
                        Dim strCardInfoCountOutput As New CHCNetSDK.NET_DVR_XML_CONFIG_OUTPUT()

                        ' The third query follows the same buffer, marshal and free sequence
                        ' against the card count endpoint, and its reply is parsed as
                        ' CCardInfoCount.
                        strInfoCountURL = "GET /ISAPI/AccessControl/CardInfo/Count?format=json"
                        ptrURL = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(strInfoCountURL)
                        strCardInfoCountCofig.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strCardInfoCountCofig), UInt32)
                        strCardInfoCountCofig.lpRequestUrl = ptrURL
                        strCardInfoCountCofig.dwRequestUrlLen = CType(strInfoCountURL.Length, UInt32)

                        strCardInfoCountOutput.dwSize = CType(System.Runtime.InteropServices.Marshal.SizeOf(strCardInfoCountOutput), UInt32)
                        strCardInfoCountOutput.lpOutBuffer = ptrStrInfoCount
                        strCardInfoCountOutput.dwOutBufferSize = 1024
                        strCardInfoCountOutput.lpStatusBuffer = ptrStrInfoCountStatus
                        strCardInfoCountOutput.dwStatusSize = 1024

                        ptrInfoConfig = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strCardInfoCountCofig))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strCardInfoCountCofig, ptrInfoConfig, False)
                        ptrInfoOutput = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(strCardInfoCountOutput))
                        System.Runtime.InteropServices.Marshal.StructureToPtr(strCardInfoCountOutput, ptrInfoOutput, False)
                        If Not CHCNetSDK.NET_DVR_STDXMLConfig(lUserID, ptrInfoConfig, ptrInfoOutput) Then
                            Dim listCardInfoCount As New ListViewItem()
                            listCardInfoCount.Text = "Fail"
                            Dim errstring As String = String.Format("Get Card Info Count Fail,Error Code={0}", CHCNetSDK.NET_DVR_GetLastError())
                            listCardInfoCount.SubItems.Add(errstring)
                        Else
                            Dim listCardInfoCount As New ListViewItem()
                            listCardInfoCount.Text = "Succ"
                            Dim strout As String
                            strout = String.Format("Get Card Info Count Success")
                            listCardInfoCount.SubItems.Add(strout)
                            Dim strCardInfoCount As [String] = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(strCardInfoCountOutput.lpOutBuffer)
                            Dim CardInfoCountList As New CCardInfoCount()
                            CardInfoCountList = JsonConvert.DeserializeObject(Of CCardInfoCount)(strCardInfoCount)
                            Dim intcardInfoCount As Integer
                            intcardInfoCount = CardInfoCountList.CardInfoCount.cardNumber
                            cardInfoCount = intcardInfoCount.ToString()

                        End If
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                        System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                    Catch ex As Exception
                        Try
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCount)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrStrInfoCountStatus)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoConfig)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrInfoOutput)
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(ptrURL)
                        Catch ex2 As Exception
                        End Try


                    End Try
                    ' Logs the session out after all three queries and before the database write.
                    bIsLogin = oCommon.HikvisionLogOut(lUserID)

                    ' Removes a leading comma left when only the face count was read:
                    ' ",FaceCount='3'" becomes "FaceCount='3'".
                    struserCount = struserCount.TrimStart(","c)
                    If struserCount.Trim() <> "" Then
                        ' The counts enter the SQL text as quoted literals from struserCount, and
                        ' Status as the literal Online. Only the location is bound as @p0.
                        Dim onlineSql = "update tblmachine set " + struserCount + ", Status='" & strOnline & "' where location=@p0"
                        Dim onlineValues As New List(Of Object) From {ipaddress}
                        If Common.servername = "Access" Then
                            If Common.con1.State <> ConnectionState.Open Then
                                Common.con1.Open()
                            End If
                            Try
                                Dim cmd1 As OleDbCommand
                                cmd1 = New OleDbCommand(onlineSql, Common.con1)
                                AddStatusQueryParameters(cmd1, onlineValues)
                                cmd1.ExecuteNonQuery()
                            Catch ex As Exception
                            End Try
                            If Common.con1.State <> ConnectionState.Closed Then
                                Common.con1.Close()
                            End If
                        Else
                            If Common.con.State <> ConnectionState.Open Then
                                Common.con.Open()
                            End If
                            Try
                                Dim cmd1 As SqlCommand
                                cmd1 = New SqlCommand(onlineSql, Common.con)
                                AddStatusQueryParameters(cmd1, onlineValues)
                                cmd1.ExecuteNonQuery()
                            Catch exx As Exception
                            End Try
                            If Common.con.State <> ConnectionState.Closed Then
                                Common.con.Close()
                            End If
                        End If

                        ' Common.loadDevice runs here after a successful HKSeries update, and
                        ' again once after the loop.
                        Common.loadDevice()

                    End If
                End If
            ElseIf DeviceType.ToString.Trim = "TrueFace" Then
                Dim ipaddress1 As String = ipaddress.Trim
                ' The credentials come from application settings, not from the grid, so every
                ' TrueFace row logs in with the same user name and password.
                Dim username As String = My.Settings.TrueFaceUserName
                Dim password As String = My.Settings.TrueFacePassword
                Dim iLoginID As Integer = -1
                Dim userCount As String = "0"
                Dim adminCount As String = "0"
                Dim icCount As String = "0"
                Dim faceCount As String = "0"
                Dim PasswordCount As String = "0"
                Dim countquery As Integer = 0
                ' 37777 stays as the port when converting the commkey cell to UInt32 throws.
                Dim intPort As UInteger = 37777
                Dim FingerPrintStatus As Object
                Try
                    intPort = Convert.ToUInt32(GridView1.GetRowCellValue(intRow, GridView1.Columns("commkey")))
                Catch ex As Exception
                End Try
                Dim DevInfo As New NET_DEVICEINFO_Ex
                ' m_LoginID is a field of this control. The code treats an IntPtr.Zero result as a
                ' failed login, which marks the row Offline with a user count of 0.
                m_LoginID = IntPtr.Zero
                m_LoginID = NETClient.LoginWithHighLevelSecurity(ipaddress1.Trim, intPort, username.Trim, password.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, DevInfo)
                If IntPtr.Zero = m_LoginID Then
                    GridView1.SetRowCellValue(intRow, "Status", "Offline")

                    FingerPrintStatus = "Offline"
                Else
                    GridView1.SetRowCellValue(intRow, "Status", "Online")

                    FingerPrintStatus = "Online"
                    Try
                        Dim stInBuff As New NET_IN_USERINFO_START_FIND
                        stInBuff.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND))
                        Dim stOutBuff As New NET_OUT_USERINFO_START_FIND
                        stOutBuff.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND))
                        stOutBuff.nTotalCount = 0
                        ' nCapNum 50 is placed in the start-find output structure.
                        ' StartFindUserInfo and each page request wait up to 5000 ms.
                        stOutBuff.nCapNum = 50

                        m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, stInBuff, stOutBuff, 5000)
                        ' Without a find handle the code jumps to M10 and skips the paging loop,
                        ' so UserCount is written as 0 while Status is Online.
                        If IntPtr.Zero = m_FindUserID Then
                            GoTo M10
                        End If
                        ' userInfoList is a field cleared for each TrueFace row, and each page
                        ' asks for up to QueryNum records.
                        userInfoList.Clear()
                        Dim stInDoBuff As New NET_IN_USERINFO_DO_FIND
                        stInDoBuff.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND))
                        stInDoBuff.nCount = QueryNum
                        Dim stOutDoBuff As New NET_OUT_USERINFO_DO_FIND
                        stOutDoBuff.dwSize = System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND))
                        stOutDoBuff.nMaxNum = QueryNum

                        ' One unmanaged block holds QueryNum user records back to back, and record
                        ' i0 starts at i0 times the record size. With a 100-byte record, for
                        ' example, the third record starts at offset 200. Each slot is written
                        ' from the managed array or zero-filled before the pointer goes to the
                        ' SDK.
                        Dim pAddrUserInfoArray(stOutDoBuff.nMaxNum - 1) As NET_ACCESS_USER_INFO
                        Dim pAddrUserInfo As IntPtr = IntPtr.Zero
                        pAddrUserInfo = System.Runtime.InteropServices.Marshal.AllocHGlobal(System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * stOutDoBuff.nMaxNum)
                        Dim i0 As Integer
                        For i0 = 0 To stOutDoBuff.nMaxNum - 1
                            Dim pInfo As IntPtr = pAddrUserInfo + i0 * System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                            If pAddrUserInfoArray(i0).GetType Is GetType(NET_ACCESS_USER_INFO) Then
                                System.Runtime.InteropServices.Marshal.StructureToPtr(pAddrUserInfoArray(i0), pInfo, True)
                            Else
                                Dim i1 As Integer
                                For i1 = 0 To System.Runtime.InteropServices.Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) - 1
                                    System.Runtime.InteropServices.Marshal.WriteByte(pInfo, i1, 0)
                                Next
                            End If
                        Next
                        stOutDoBuff.pstuInfo = pAddrUserInfo

                        Dim nIndex As Integer = 0
                        ' Each page starts at the running total, so nStartNo moves forward by the
                        ' number of users just returned. The loop ends when DoFindUserInfo
                        ' returns False or no users.
                        Do
                            stInDoBuff.nStartNo = nIndex
                            If Not NETClient.DoFindUserInfo(m_FindUserID, stInDoBuff, stOutDoBuff, 5000) Then
                                Exit Do
                            End If
                            If stOutDoBuff.nRetNum > 0 Then
                                nIndex += stOutDoBuff.nRetNum
                                ' countquery adds nRetNum through its string form, and VB converts
                                ' the text back for numeric addition. For example, pages of 50 and
                                ' 12 give 62.
                                countquery = countquery + stOutDoBuff.nRetNum.ToString().Trim
                            Else
                                Exit Do
                            End If
                        Loop
                        ' Ends the user search; the login handle is kept in m_LoginID.
                        NETClient.StopFindUserInfo(m_FindUserID)
                    Catch ex As Exception
                    End Try
                End If
' Reached by the jump after a failed search start, and by normal fall-through for both online and
' offline rows.
M10:
                userCount = countquery.ToString()

                Application.DoEvents()
                ' Status and UserCount are bound as parameters, and rows are matched by location,
                ' so an offline device also gets UserCount reset to 0. Errors from the statement
                ' are ignored with both providers.
                Dim statusSql = "update tblmachine set Status=@p0,UserCount=@p1   where location=@p2"
                Dim statusValues As New List(Of Object) From {FingerPrintStatus, userCount.Trim, ipaddress}
                If Common.servername = "Access" Then
                    If Common.con1.State <> ConnectionState.Open Then
                        Common.con1.Open()
                    End If
                    Try
                        Dim cmd1 As OleDbCommand
                        cmd1 = New OleDbCommand(statusSql, Common.con1)
                        AddStatusQueryParameters(cmd1, statusValues)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                    If Common.con1.State <> ConnectionState.Closed Then
                        Common.con1.Close()
                    End If
                Else
                    If Common.con.State <> ConnectionState.Open Then
                        Common.con.Open()
                    End If
                    Dim cmd1 As SqlCommand
                    Try
                        cmd1 = New SqlCommand(statusSql, Common.con)
                        AddStatusQueryParameters(cmd1, statusValues)
                        cmd1.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try
                    If Common.con.State <> ConnectionState.Closed Then
                        Common.con.Close()
                    End If
                End If
            End If
            ' Logged for each row that reaches the end of its iteration, including rows whose
            ' DeviceType matched no branch.
            Common.LogPost("Device Status Check; Device ID: " & MachineSrNo)
        Next
        My.Forms.XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor ' Cursors.WaitCursor
        ' Reloads the device lists and rebinds the grid, which then shows the rebound source's
        ' values instead of the cells set during the loop. UltraOnly chooses between the
        ' Ultra-only list and the full list.
        Common.loadDevice()
        GridControl1.DataSource = If(UltraOnly, Common.MachineNonAdminUltra, Common.MachineNonAdmin)
        Application.DoEvents()
        ' This is the only place the handler restores the normal cursor.
        Me.Cursor = Cursors.Default
    End Sub

    Private Shared Sub AddStatusQueryParameters(cmd As System.Data.Common.DbCommand, values As List(Of Object))
        For i As Integer = 0 To values.Count - 1
            Dim prm As System.Data.Common.DbParameter = cmd.CreateParameter()
            prm.ParameterName = "@p" & i
            ' Nothing and DBNull become an empty string, and every other value is sent as its
            ' ToString text. For example, {125, "0", 7} gives @p0="125", @p1="0" and @p2="7", so
            ' counts and IDs reach the database as strings.
            If values(i) Is Nothing OrElse TypeOf values(i) Is DBNull Then
                prm.Value = ""
            Else
                prm.Value = values(i).ToString()
            End If
            cmd.Parameters.Add(prm)
        Next
    End Sub


End Class
