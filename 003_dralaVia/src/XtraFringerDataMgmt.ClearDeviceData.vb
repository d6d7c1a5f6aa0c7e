' Clears stored data from each biometric device selected in the grid, after it checks an admin
' password and asks for confirmation. The click handler walks the selected grid rows and reads
' each row's DeviceType, LOCATION, ID_NO, A_R and commkey cells. It then runs a branch for that
' device type, which connects through the type's own module, COM object, HTTP or socket API, wipes
' the data and disconnects. Form controls stay disabled for the whole loop and are turned back on
' in a Finally block. Locations that could not be reached go into a list that is reported at the
' end; with an empty list a completion message is shown.
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports System.Resources
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports zkemkeeper
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Management

Partial Public Class XtraFringerDataMgmt
    Inherits XtraForm

    ' Clear all data on the selected devices
    Private Sub btnClearDeviceData_Click(sender As Object, e As EventArgs) Handles btnClearDeviceData.Click
        Dim mDataSet As New DataSet
        Dim nPort As Long = 0
        Dim nMachineNo As Long
        Dim nErrorCode As Long

        ' With nothing selected the handler stops before the password check. The selection is read
        ' again later as the list of row handles to process.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        End If

        Dim TxtLocation As String
        Dim TxtLoc As String
        Dim TxtportVal As Long
        Dim TxtpasswordVal As Long

        ' Two checks run before any device is touched. The box must not be blank after trimming,
        ' and it must equal Common.AdminPASSWORD. That comparison lowercases both sides, so
        ' "ADMIN" matches "admin", but it does not trim, so surrounding spaces make it fail.
        If TextPassword.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Please Enter Admin Password</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If
        If TextPassword.Text.ToLower <> Common.AdminPASSWORD.ToLower Then
            XtraMessageBox.Show(ulf, "<size=10>Admin Password Incorrect</size>", "<size=9>Error</size>")
            TextPassword.Select()
            Exit Sub
        End If

        ' Only a Yes answer runs the clearing. On No the handler ends with the password still in
        ' the box and no control disabled.
        If XtraMessageBox.Show(ulf, "<size=10>Are you sure to Clear Device Data for selected machine</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor

            '***Disable all Control***
            For Each cont As Control In Me.Controls
                ' Disabling every control keeps the user from starting another action while
                ' devices are cleared, since the Application.DoEvents calls inside the loop
                ' process pending clicks.
                cont.Enabled = False
            Next

            Dim ReaderStatus = ""
            ' Row handles from GetSelectedRows are passed to GetRowCellValue below. Group rows are
            ' skipped because they hold no device cells.
            Dim myrow() As Integer = GridView1.GetSelectedRows
            Dim mycheck(myrow.Length - 1)
            ' Collects the LOCATION of devices that could not be opened. Some paths add the same
            ' location more than once, and the Distinct call at the end reduces them to one entry
            ' each.
            Dim failedContacts = New List(Of String)
            ' This Try has no Catch. An exception from any branch still re-enables the controls
            ' through Finally, but it then leaves the handler, so the password reset and the
            ' summary message below do not run.
            Try
            For inc = 0 To myrow.Length - 1
                Dim i As Integer = myrow(inc)

                If Not GridView1.IsGroupRow(i) Then

                    Dim DEVICE_ID As String = GridView1.GetRowCellValue(i, "ID_NO").ToString().Trim()

                    Common.LogPost("Device Clear Data; Device ID: " + DEVICE_ID)

                    Dim isCleared As Boolean = False

                    ' ID_NO is converted implicitly from string to Long and used as the machine
                    ' number by the connect calls. A non-numeric ID throws here and ends the run
                    ' through the Finally block.
                    nMachineNo = DEVICE_ID
                    nErrorCode = 1261

                    TxtLocation = GridView1.GetRowCellValue(i, "LOCATION").ToString().Trim()
                    TxtLoc = Trim(TxtLocation)

                    ' Uses the mdlPublic module. An A_R value of "S" selects a USB connect by
                    ' machine number. Any other value selects a network connect to LOCATION on
                    ' port 5005, with password 0, a 5000 timeout and protocol type 0.
                    If GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then

                        TxtportVal = "5005"
                        TxtpasswordVal = "0"
                        Me.vnTimeOut = "5000"
                        Me.vnProtocolType = 0
                        nErrorCode = 1261

                        If GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "S" Then
                            nPort = mdlPublic.FK_ConnectUSB(nMachineNo, nErrorCode)
                        Else
                            TxtLoc = Trim(TxtLocation)
                            TxtportVal = "5005"
                            TxtpasswordVal = "0"
                            Me.vnTimeOut = "5000"
                            Me.vnProtocolType = 0
                            nPort = mdlPublic.FK_ConnectNet(nMachineNo, TxtLoc, TxtportVal, Me.vnTimeOut, Me.vnProtocolType, TxtpasswordVal, nErrorCode)
                        End If

                        ' A positive handle means the connect succeeded. Zero or a negative value
                        ' records the location as failed.
                        If nPort > 0 Then
                            isCleared = True
                        Else
                            isCleared = False
                            failedContacts.Add(TxtLoc)
                        End If

                        If nPort > 0 Then

                            Dim sdwEnrollNumber As String = New String(" ", 256)
                            Dim idwErrorCode As Integer
                            idwErrorCode = mdlPublic.FK_GetProductData(nPort, 1, sdwEnrollNumber) ' Read the device serial number

                            ' When a licence key is set, the trimmed product data must appear in
                            ' license.DeviceSerialNo. If it does not, the device is disconnected
                            ' first, because Continue For jumps past the enable and disconnect
                            ' calls at the end of this branch.
                            If license.LicenseKey <> "" Then
                                If Not license.DeviceSerialNo.Contains(sdwEnrollNumber.Trim) Then
                                    mdlPublic.FK_DisConnect(nPort) 'Disconnect the device
                                    XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " + sdwEnrollNumber + "</size>", "Failed")
                                    Continue For
                                End If
                            End If

                            ' The device is disabled while it is cleared. FK_ClearKeeperData
                            ' counts as successful only when it returns 1; any other value shows a
                            ' message, but the row is not recorded as failed and the loop goes on.
                            mdlPublic.FK_EnableDevice(nPort, 0)

                            Dim nResult As Long = mdlPublic.FK_ClearKeeperData(nPort)
                            If nResult <> 1 Then
                                XtraMessageBox.Show(ulf, "<size=10>Unable to Clear Device Data</size>", "<size=9>Information</size>")
                            End If
                        Else
                            failedContacts.Add(TxtLoc)

                        End If
                        ' These run on both paths and return the device to normal use before the
                        ' connection is released.
                        mdlPublic.FK_EnableDevice(nPort, 1)
                        mdlPublic.FK_DisConnect(nPort)
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "ZK(TFT)" Or GridView1.GetRowCellValue(i, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then

                        Dim bIsConnected = False
                        Dim dwMachineNumber As Integer = mycheck(inc)
                        Dim commonObj As Common = New Common()
                        Dim axCZKEM1 As New zkemkeeper.CZKEM
                        Dim TxtCommKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))
                        Dim ans2 As String = ""
                        Dim ans3 As String = ""
                        Dim ans1 = False
                        Dim CommKey = ""
                        Dim DevStatus = ""
                        Dim ResultTable = New DataSet
                        axCZKEM1.SetCommPassword(Convert.ToInt32(TxtCommKey))

                        ' Network only: the comm password comes from the row's commkey cell, and
                        ' Connect_Net goes to LOCATION on port 4370. Only a failed connect is
                        ' counted as a failure in this branch.
                        bIsConnected = axCZKEM1.Connect_Net(TxtLoc, 4370)
                        If bIsConnected Then

                            Dim listview1 As New ListView
                            listview1.Items.Clear()
                            listview1.BeginUpdate()

                            ' Clear all data
                            axCZKEM1.EnableDevice(dwMachineNumber, False)

                            ' The return values of the disable, clear, enable and disconnect calls
                            ' are not checked.
                            axCZKEM1.ClearKeeperData(dwMachineNumber)

                            axCZKEM1.EnableDevice(dwMachineNumber, True)

                            axCZKEM1.Disconnect()
                        Else
                            failedContacts.Add(TxtLoc)
                        End If

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "Bio1Eco" Then

                        TxtLoc = GridView1.GetRowCellValue(i, "LOCATION").ToString().Trim()
                        ' The status label on XtraMasterTest shows the target, and DoEvents lets
                        ' it repaint before the connect call blocks.
                        XtraMasterTest.LabelControlStatus.Text = "Connecting " + TxtLoc + "..."
                        Application.DoEvents()
                        Dim TxtCommKey As Integer = Convert.ToInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))

                        Dim bIsOKPro As Boolean = False
                        Dim reg As New HSeriesSampleCSharp.SySystemInfo
                        reg.cSerialNum = New Byte(BACKUP_VEIN_0 - 1) {}
                        reg.cManuName = New Byte(23) {}
                        reg.cDevName = New Byte(23) {}
                        reg.cAlgVer = New Byte(BACKUP_PALMVEIN_3 - 1) {}
                        reg.cFirmwareVer = New Byte(23) {}

                        Dim Result As Integer = 66
                        Try
                            Result = HSeriesSampleCSharp.SyFunctions.CmdGetSystemInfo(reg)
                        Catch ex As Exception

                        End Try

                        If Result = 0 Then
                            Dim firmver As String = System.Text.Encoding.Default.GetString(reg.cFirmwareVer)
                            If firmver.Contains("MK8001/8002") Then
                                bIsOKPro = True
                            Else
                                bIsOKPro = False
                            End If
                        End If

                        Dim maxUserCount As Object
                        If (bIsOKPro) Then
                            maxUserCount = 768
                        Else
                            maxUserCount = 512
                        End If

                        ' ret starts non-zero. If A_R is neither "T" nor "S", no open is tried and
                        ' the row drops into the failure path at the bottom.
                        Dim ret As Integer = 5
                        ' DEVICE_ID must parse as an unsigned 32-bit number. It is passed as the
                        ' device serial to both open calls, and a value that does not parse throws
                        ' and ends the run.
                        Dim MachineSerialNum As UInteger = Convert.ToUInt32(DEVICE_ID)
                        Dim DevSn As UInteger = MachineSerialNum

                        If GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "T" Then

                            Dim CommKey As UInteger = 0
                            Dim CommKeyStr As String = TxtCommKey
                            ' The commkey integer is turned into text and parsed as hex. For
                            ' example, 1234 becomes 0x1234 = 4660, and 0 is first replaced by
                            ' "FFFFFFFF" = 4294967295. A negative value fails the parse, shows a
                            ' message and sets ret to 19, and both checks below use that value to
                            ' skip building the address and opening the device.
                            If CommKeyStr = "0" Then
                                CommKeyStr = "FFFFFFFF"
                            End If

                            Try
                                CommKey = UInteger.Parse(CommKeyStr, System.Globalization.NumberStyles.HexNumber)
                            Catch ex As Exception
                                XtraMessageBox.Show(ulf, "<size=10>Incorrect Comm Key</size>", "Failed")
                                ret = 19
                            End Try

                            Dim Devinfo As HSeriesSampleCSharp.SyNetCfg
                            If ret <> 19 Then

                                ' Network settings are TCP on port 8000. mIPAddr receives the
                                ' dot-separated parts of LOCATION in order.
                                Devinfo.mIsTCP = 1
                                Devinfo.mPortNo = 8000
                                Devinfo.mIPAddr = New Byte(3) {}
                                ' Each part becomes one byte; a part that is not a number from 0
                                ' to 255, such as 300, is stored as 255. Parts after the fourth
                                ' are ignored, and with fewer than four parts the remaining bytes
                                ' stay 0.
                                Dim strs() As String = TxtLoc.Split("."c)
                                Dim idx As Byte = 0
                                For Each str As String In strs
                                    Try
                                        Devinfo.mIPAddr(idx) = Convert.ToByte(str.Trim())
                                    Catch ex As Exception
                                        Devinfo.mIPAddr(idx) = 255
                                    End Try
                                    idx = idx + 1
                                    If idx > 3 Then
                                        Exit For
                                    End If
                                Next
                            End If

                            If ret <> 19 Then
                                ' The structure is copied into unmanaged memory for CmdOpenDevice.
                                ' The Finally block frees that memory even if the open throws.
                                Dim nptr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(Devinfo))
                                Try
                                    Marshal.StructureToPtr(Devinfo, nptr, False)
                                    ret = HSeriesSampleCSharp.SyFunctions.CmdOpenDevice(2, nptr, MachineSerialNum, CommKey, Convert.ToByte(1))
                                Finally
                                    Marshal.FreeHGlobal(nptr)
                                End Try
                            End If

                        ElseIf (GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "S") Then

                            ' The USB open uses a fixed device name and the all-ones key
                            ' 0xFFFFFFFF instead of the row's commkey.
                            Dim strComName As String = "Finger Module USB Device"
                            Dim CommKey As UInteger = UInteger.Parse("FFFFFFFF", System.Globalization.NumberStyles.HexNumber)

                            ret = HSeriesSampleCSharp.SyFunctions.CmdOpenDeviceByUsb(strComName, MachineSerialNum, CommKey, Convert.ToByte(1))

                        End If

                        ' ret = 0 means the open succeeded. The test-connection and
                        ' clear-all-users results are assigned to ret but not checked before the
                        ' device is unlocked and the port closed.
                        If ret = 0 Then

                            ret = HSeriesSampleCSharp.SyFunctions.CmdTestConn2Device()

                            ret = HSeriesSampleCSharp.SyFunctions.CmdClearAllUser()
                            HSeriesSampleCSharp.SyFunctions.CmdUnLockDevice()
                            HSeriesSampleCSharp.SyFunctions.CloseCom()

                        Else

                            ' A failed open adds TxtLoc to failedContacts and skips the row.
                            failedContacts.Add(TxtLoc)
                            Continue For

                        End If

                    ElseIf (GridView1.GetRowCellValue(i, "DeviceType") = "EF45") Then

                        ' The client comes from Common.initClientEF45 for LOCATION, and the result
                        ' of StealConnect(True) decides whether the row goes on.
                        XtraMasterTest.LabelControlStatus.Text = "Connecting " + TxtLoc + "..."
                        Application.DoEvents()
                        Dim commObj = New Common
                        Dim Client As AlraTo.UMXClient.Client = Nothing
                        Dim connected As Boolean = False
                        Try
                            Client = commObj.initClientEF45(TxtLoc)
                            connected = Client.StealConnect(True)
                            If connected Then
                                ' User deletion and log deletion each have their own Try. A
                                ' failure in one still lets the other run and the client
                                ' disconnect.
                                Try
                                    Client.DeleteAllUsers()
                                Catch ex As Exception

                                End Try

                                Try
                                    Client.DeleteLogDB()
                                Catch ex As Exception

                                End Try

                                Client.Disconnect()
                            Else
                                ' A refused connection skips the row without adding to
                                ' failedContacts. The outer Catch swallows exceptions from
                                ' creating or connecting the client, so this branch adds nothing
                                ' to the failure summary.
                                Continue For
                            End If
                        Catch ex As Exception

                        End Try

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "F9" Then
                        ' Same steps as the first branch, done through mdlPublic_f9, with no
                        ' licence serial check.
                        TxtportVal = "5005"
                        TxtpasswordVal = "0"
                        Me.vnTimeOut = "5000"
                        Me.vnProtocolType = 0
                        nErrorCode = 7881

                        Dim f9Obj As mdlPublic_f9 = New mdlPublic_f9()

                        If GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "S" Then
                            nPort = mdlPublic_f9.FK_ConnectUSB(nMachineNo, nErrorCode)
                        Else
                            nPort = mdlPublic_f9.FK_ConnectNet(nMachineNo, TxtLoc, TxtportVal, Me.vnTimeOut, Me.vnProtocolType, TxtpasswordVal, nErrorCode)
                        End If

                        If nPort > 0 Then
                            isCleared = True
                        Else
                            isCleared = False
                            failedContacts.Add(TxtLoc)
                        End If

                        If nPort > 0 Then
                            mdlPublic_f9.FK_EnableDevice(nPort, 0)
                            Dim nResult As Long = mdlPublic_f9.FK_ClearKeeperData(nPort)
                            If nResult <> 1 Then
                                XtraMessageBox.Show(ulf, "<size=10>Unable to Clear Device Data</size>", "<size=9>Information</size>")
                            End If
                        Else
                            failedContacts.Add(TxtLoc)
                        End If
                        mdlPublic_f9.FK_EnableDevice(nPort, 1)
                        mdlPublic_f9.FK_DisConnect(nPort)
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "ATF686n" Then

                        TxtportVal = "5005"
                        TxtpasswordVal = "0"
                        Me.vnTimeOut = "5000"
                        Me.vnProtocolType = 0
                        nErrorCode = 7881
                        Dim atfObj As mdlFunction_Atf686n = New mdlFunction_Atf686n()
                        If GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "S" Then
                            ' USB connects by ID_NO converted to Integer, and network connects
                            ' through ConnectNet on LOCATION. The resulting handle goes into
                            ' vnResult, which is not a local of this method, and is used for the
                            ' clear, enable and disconnect calls.
                            vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt(GridView1.GetRowCellValue(i, "ID_NO").ToString().Trim()), nErrorCode)
                        Else
                            vnResult = atfObj.ConnectNet(TxtLoc)
                        End If

                        ' A handle of zero or less records a failure. The clear, enable and
                        ' disconnect calls after it run on both outcomes.
                        If vnResult <= 0 Then
                            failedContacts.Add(TxtLoc)
                        End If

                        nPort = mdlFunction_Atf686n.ST_ClearAllData(vnResult)

                        mdlFunction_Atf686n.ST_EnableDevice(vnResult, 1)
                        mdlFunction_Atf686n.ST_DisConnect(vnResult)
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "TF-01" Then

                        TxtportVal = "5005"
                        TxtpasswordVal = "0"
                        Me.vnTimeOut = "5000"
                        Me.vnProtocolType = 0
                        nErrorCode = 7881

                        ' Success for this type is decided by SetIPAddress and OpenCommPort.
                        Dim vnResult As Boolean = AxFP_CLOCK1.SetIPAddress(TxtLoc, TxtportVal, TxtpasswordVal)
                        ' OpenCommPort is the left operand of AndAlso, so it is always called even
                        ' when SetIPAddress failed. Both calls must return True for the clear to
                        ' go ahead.
                        vnResult = AxFP_CLOCK1.OpenCommPort(nMachineNo) AndAlso vnResult

                        If vnResult Then
                            isCleared = True
                        Else
                            isCleared = False
                            failedContacts.Add(TxtLoc)
                        End If

                        If isCleared Then
                            AxFP_CLOCK1.EnableDevice(nMachineNo, 0)
                            isCleared = AxFP_CLOCK1.ClearKeeperData(nMachineNo)
                        Else
                            failedContacts.Add(TxtLoc)
                        End If

                        ' Enable and close run on both paths, returning the clock to normal use
                        ' and releasing the port.
                        AxFP_CLOCK1.EnableDevice(nMachineNo, 1)
                        AxFP_CLOCK1.CloseCommPort()
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "Ultra800" Then

                        ' The licence check here matches the row's MAC_ADDRESS cell rather than a
                        ' serial read from the device. It runs before any request is sent.
                        If license.LicenseKey <> "" Then
                            If Not license.DeviceSerialNo.Contains(GridView1.GetRowCellValue(i, GridView1.Columns("MAC_ADDRESS")).ToString().Trim) Then
                                XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " + GridView1.GetRowCellValue(i, GridView1.Columns("MAC_ADDRESS")).ToString().Trim + "</size>", "Failed")
                                Continue For
                            End If
                        End If
                        Dim token = GridView1.GetRowCellValue(i, GridView1.Columns("commkey")).ToString().Trim()
                        TxtLoc = Trim(TxtLocation)

                        ' The body is a UserDelete object serialized by Newtonsoft.Json, with pass
                        ' set to the commkey cell and id set to "-1". It is POSTed as JSON to
                        ' /person/delete on port 8090 at LOCATION.
                        Dim del = New UserDelete()
                        del.pass = token
                        del.id = "-1"
                        Dim jsonEventData As String = Newtonsoft.Json.JsonConvert.SerializeObject(del)
                        Dim httpReq As String = "http://" + TxtLoc + ":8090/person/delete"
                        Dim httpRequest As System.Net.WebRequest = System.Net.WebRequest.Create(httpReq)
                        httpRequest.ContentType = "application/json"
                        httpRequest.Method = "POST"

                        Using streamWrite As StreamWriter = New StreamWriter(httpRequest.GetRequestStream)
                            streamWrite.Write(jsonEventData)
                            streamWrite.Flush()
                            streamWrite.Close()
                        End Using
                        ' GetResponse throws for an unreachable host or an error HTTP status. With
                        ' no Catch in the loop, that ends the whole run after the Finally block
                        ' re-enables the controls.
                        Dim response As System.Net.HttpWebResponse = httpRequest.GetResponse
                        ' Get response
                        Using streamRead As StreamReader = New StreamReader(response.GetResponseStream)
                            Dim responsetext = streamRead.ReadToEnd
                            ' OpenOrCreate keeps the existing contents, and the Seek to End makes
                            ' each write append a line to JsonResponse.txt in the current
                            ' directory. The line holds the URL, the response body and a
                            ' timestamp.
                            Dim stream As FileStream = New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                            Dim sw As New StreamWriter(stream)
                            sw.BaseStream.Seek(0, SeekOrigin.End)
                            sw.WriteLine(vbCrLf + httpReq + ", " + responsetext + "::" + System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                            sw.Flush()
                            sw.Close()

                        End Using

                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "VF" Then

                        ' Same steps as the first branch, done through mdlFunction_VF. The network
                        ' connect uses the instance method ConnectNetVF on LOCATION, while USB
                        ' uses the shared FK_ConnectUSB with the machine number.
                        Dim vf = New mdlFunction_VF()

                        If GridView1.GetRowCellValue(i, "A_R").ToString().Trim() = "S" Then
                            nPort = mdlFunction_VF.FK_ConnectUSB(nMachineNo, nErrorCode)
                        Else
                            nPort = vf.ConnectNetVF(TxtLoc)
                        End If

                        If nPort > 0 Then
                            isCleared = True
                        Else
                            isCleared = False
                            failedContacts.Add(TxtLoc)
                        End If

                        If nPort > 0 Then

                            Dim sdwEnrollNumber As String = New String(" ", 256)
                            Dim idwErrorCode As Integer
                            idwErrorCode = mdlFunction_VF.FK_GetProductData(nPort, 1, sdwEnrollNumber) ' Read the device serial number

                            If license.LicenseKey <> "" Then
                                If Not license.DeviceSerialNo.Contains(sdwEnrollNumber.Trim) Then
                                    mdlFunction_VF.FK_DisConnect(nPort) 'Disconnect the device
                                    XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " + sdwEnrollNumber + "</size>", "Failed")
                                    Continue For
                                End If
                            End If

                            mdlFunction_VF.FK_EnableDevice(nPort, 0)

                            Dim nResult As Long = mdlFunction_VF.FK_ClearKeeperData(nPort)
                            If nResult <> 1 Then
                                XtraMessageBox.Show(ulf, "<size=10>Unable to Clear Device Data</size>", "<size=9>Information</size>")
                            End If
                        Else
                            failedContacts.Add(TxtLoc)
                        End If
                        mdlFunction_VF.FK_EnableDevice(nPort, 1)
                        mdlFunction_VF.FK_DisConnect(nPort)
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "AI Series" Then
                        ' A DeleteUserInfo command, built with arguments 0 and Nothing, is
                        ' serialized to JSON. It is sent through SocKetClient_AISeries to LOCATION
                        ' on port "5005" with the commkey, and the reply is read back into the
                        ' same builder. No result is checked and nothing is added to
                        ' failedContacts.
                        Dim TxtCommKey As String = CStr(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))
                        Dim connectionObj = New SocKetClient_AISeries()
                        Dim userInfo As DeleteUserInfoCmd = Nothing
                        userInfo = New DeleteUserInfoCmd(0, Nothing)
                        Dim Device As _DeviceCmd(Of DeleteUserInfoCmd)
                        Device = New _DeviceCmd(Of DeleteUserInfoCmd)("DeleteUserInfo", userInfo)
                        Dim q As New System.Text.StringBuilder(Newtonsoft.Json.JsonConvert.SerializeObject(Device))
                        connectionObj.SendData(q, TxtLoc, "5005", TxtCommKey)
                        connectionObj.Recive(q, "Y")
                    ElseIf GridView1.GetRowCellValue(i, "DeviceType") = "TrueFace" Then

                        ' The user name and password come from My.Settings. The port defaults to
                        ' 37777 and is replaced by the commkey cell when that converts to UInt32;
                        ' for example, "8000" gives port 8000. A value above 65535 overflows the
                        ' UShort conversion and throws.
                        Dim ipaddress As String = GridView1.GetRowCellValue(i, "LOCATION").ToString().Trim()
                        Dim usernameVal As String = My.Settings.TrueFaceUserName
                        Dim passwordVal As String = My.Settings.TrueFacePassword
                        Dim Logid As Int32 = -1
                        Dim deviceSerialnumStr = ""
                        Dim newdevice As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex

                        Dim port As UInteger = 37777
                        Try
                            port = Convert.ToUInt32(GridView1.GetRowCellValue(i, GridView1.Columns("commkey")))
                        Catch ex As Exception
                        End Try
                        ' Secure login
                        m_LoginID = NETClient.LoginWithHighLevelSecurity(ipaddress.Trim, CType(port, UShort), usernameVal.Trim, passwordVal.Trim, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, newdevice)

                        ' A zero login handle shows a message, and this row is not added to
                        ' failedContacts.
                        If IntPtr.Zero = m_LoginID Then

                            XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")

                        Else

                            Dim stuFind_In As New NET_IN_USERINFO_START_FIND
                            stuFind_In.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_USERINFO_START_FIND)), UInteger)
                            Dim stuFind_Out As New NET_OUT_USERINFO_START_FIND
                            stuFind_Out.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_USERINFO_START_FIND)), UInteger)
                            stuFind_Out.nTotalCount = 0

                            stuFind_Out.nCapNum = 50

                            ' StartFindUserInfo opens a search session. If it fails, the SDK's
                            ' last error is shown, the login is closed and the row is skipped.
                            m_FindUserID = NETClient.StartFindUserInfo(m_LoginID, stuFind_In, stuFind_Out, m_WaitTime)

                            If IntPtr.Zero = m_FindUserID Then
                                MessageBox.Show(NETClient.GetLastError())
                                NETClient.Logout(m_LoginID)
                                Continue For
                            End If

                            userInfoList.Clear()

                            Dim stuDoFind_In As New NET_IN_USERINFO_DO_FIND
                            stuDoFind_In.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_USERINFO_DO_FIND)), UInteger)
                            stuDoFind_In.nCount = QueryNum
                            Dim stuDoFind_Out As New NET_OUT_USERINFO_DO_FIND
                            stuDoFind_Out.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_USERINFO_DO_FIND)), UInteger)
                            stuDoFind_Out.nMaxNum = QueryNum
                            ' Unmanaged memory for QueryNum records is allocated. Each slot is
                            ' either copied from infoTemp or zeroed byte by byte, so
                            ' DoFindUserInfo writes into initialized memory reached through
                            ' pstuInfo.
                            Dim infoTemp As NET_ACCESS_USER_INFO() = New NET_ACCESS_USER_INFO(stuDoFind_Out.nMaxNum - 1) {}
                            Dim pUserInfo As IntPtr = IntPtr.Zero

                            pUserInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * stuDoFind_Out.nMaxNum)

                            For j As Integer = 0 To stuDoFind_Out.nMaxNum - 1
                                Dim item As IntPtr = pUserInfo + j * Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                                If infoTemp(j).[GetType]() Is GetType(NET_ACCESS_USER_INFO) Then
                                    Marshal.StructureToPtr(infoTemp(j), item, True)
                                Else
                                    Dim ii As Integer = 0
                                    While ii < Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO))
                                        Marshal.WriteByte(item, ii, 0)
                                        ii += 1
                                    End While
                                End If
                            Next
                            stuDoFind_Out.pstuInfo = pUserInfo
                            Dim bRet As Boolean = False

                            Dim nIndex As Integer = 0

                            ' The loop ends when DoFindUserInfo returns False or no records. nIndex
                            ' moves by the returned count, so with QueryNum 10 the pages start at 0,
                            ' 10, 20.
                            While True
                                stuDoFind_In.nStartNo = nIndex

                                bRet = NETClient.DoFindUserInfo(m_FindUserID, stuDoFind_In, stuDoFind_Out, m_WaitTime)

                                If Not bRet Then
                                    Exit While
                                End If

                                ' Each returned record is read from the buffer at offset k times
                                ' the record size. Its szUserID is removed using a one-element ID
                                ' array and a 3000 ms wait. Exceptions are swallowed per user so
                                ' the remaining users are still processed.
                                If stuDoFind_Out.nRetNum > 0 Then
                                    nIndex += stuDoFind_Out.nRetNum
                                    For k As Integer = 0 To stuDoFind_Out.nRetNum - 1
                                        Dim stuInfo As NET_ACCESS_USER_INFO = CType(Marshal.PtrToStructure(IntPtr.Add(stuDoFind_Out.pstuInfo, Marshal.SizeOf(GetType(NET_ACCESS_USER_INFO)) * k), GetType(NET_ACCESS_USER_INFO)), NET_ACCESS_USER_INFO)
                                        Try
                                            Dim failCodes As NET_EM_FAILCODE() = New NET_EM_FAILCODE(1 - 1) {}

                                            Dim UserIDs As String() = New String(0) {}
                                            UserIDs(0) = stuInfo.szUserID
                                            bRet = NETClient.RemoveOperateAccessUserService(m_LoginID, UserIDs, failCodes, 3000)

                                        Catch ex As Exception
                                        End Try
                                    Next
                                Else
                                    Exit While
                                End If
                            End While

                            ' Stop find
                            NETClient.StopFindUserInfo(m_FindUserID)
                            ' The search is stopped before the buffer it wrote into is freed, and
                            ' the login is released last.
                            Marshal.FreeHGlobal(pUserInfo)
                            NETClient.Logout(m_LoginID)
                        End If

                    End If
                End If

            Next
            Finally
            '***Enable all Control***
            For Each cont As Control In Me.Controls
                ' Runs even when an exception escapes the loop, so the form never stays locked.
                cont.Enabled = True
            Next
            Me.Cursor = Cursors.Default
            End Try
            ' Clearing the box means the admin password must be typed again before the next run.
            TextPassword.Text = ""
            Me.Cursor = Cursors.Default
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()

            ' Distinct drops repeated locations, and the loop builds ",a,b", which TrimStart turns
            ' into "a,b". For example, failures x, y, x give the message "x,y failed to download
            ' data".
            Dim dt = failedContacts.Distinct().ToArray()
            Dim msg = ""
            If dt.Length > 0 Then
                For i = 0 To dt.Length - 1
                    msg = msg + "," + dt(i)
                Next
                msg = msg.TrimStart(",")
                XtraMessageBox.Show(ulf, "<size=10>" + msg + " failed to download data</size>", "Failed")
            Else
                XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "Success")
            End If
        End If
    End Sub


End Class
