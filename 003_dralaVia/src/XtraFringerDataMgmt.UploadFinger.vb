' Uploads employee records from the second grid to each device selected in the first grid, one
' device at a time, through whichever device SDK, COM control or HTTP/JSON API matches the device
' row's DeviceType text. The click handler disables the form's controls and walks the selected
' device rows. Each DeviceType branch connects, loops over the same GridView2 selection, writes
' user data and templates (some read from fptable or TblEmployee through Common.con or
' Common.con1, chosen by Common.servername), then disconnects. Progress text goes to labels on
' XtraMasterTest, and Application.DoEvents keeps the UI painted during the long synchronous work.
' In most branches a device that cannot be reached is added to FailList, which decides the summary
' message shown at the end; per-row writes are often handed to other members of the partial class
' such as the cmdSetAllEnrollData_ helpers, SendUserInfo and SendCardData.
Imports System.IO
Imports System.Security.AccessControl
Imports AlraTo.UMXClient
Imports AlraTo.UMXClient.Entities
Imports System.Threading
Imports System.Net
Imports Newtonsoft.Json
Imports Riss.Devices
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports dralaVia.HSeriesSampleCSharp
Imports System.Management
Imports dralaVia.AscDemo
Imports DevExpress.XtraEditors
Imports NetSDKCS

Partial Public Class XtraFringerDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the upload click. Both grids must have a selection before any UI state is touched,
    ''' so the two early exits need no cleanup. After that everything runs synchronously on the UI
    ''' thread until the controls are re-enabled near the end, so an exception that escapes this
    ''' method skips that restore and leaves the form disabled.
    ''' </summary>
    Private Sub btnUploadFinger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadFinger.Click

        ' GetSelectedRows returns row handles, group rows included, so a count of zero means
        ' nothing at all is selected in the device grid; the message is shown with ulf as owner
        ' and the method returns before the cursor or controls change.
        If Me.GridView1.GetSelectedRows().Count = 0 Then
            Dim msetting As String = "<size=10>" & "Please select the Machine" & "</size>"
            Dim msetting2 As String = "<size=9>" & "Error" & "</size>"
            XtraMessageBox.Show(ulf, msetting, msetting2)
            Exit Sub
        End If

        ' Same guard for the employee grid. The selection checked here is read again inside each
        ' DeviceType branch, so the same employee rows are offered to every selected device.
        If Me.GridView2.GetSelectedRows().Count = 0 Then
            Dim msetting As String = "<size=10>" & "Please select Employee" & "</size>"
            Dim msetting2 As String = "<size=9>" & "Error" & "</size>"
            XtraMessageBox.Show(ulf, msetting, msetting2)
            Exit Sub
        End If
        ' StrCardNo is reused as the SQL text holder by several branches (EF45, TrueFace,
        ' HKSeries), and its value from one device row carries into the next until it is
        ' overwritten.
        Dim StrCardNo As String = ""
        ' The wait cursor and the disabled controls are both undone in the block after the device
        ' loop; any new early exit added below must restore them too.
        Me.Cursor = Cursors.WaitCursor
        ' Only direct children of the form are disabled, but nested controls follow their
        ' container's Enabled state, so the whole form stops taking input while DoEvents still
        ' lets it repaint.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = False
        Next
        ' These connection variables are shared by all DeviceType branches and keep their last
        ' values between device rows. Several branches assign the ones they need before
        ' connecting, and string literals such as "5005" are turned into Long by implicit
        ' conversion.
        Dim dnum As Long
        Dim vnMachineNumber As Long
        Dim lpszIPAddress As Long
        Dim vnPort As Long
        Dim vnTimeOut As Long
        Dim VnProtocolType As Long
        Dim idwConnection As Long
        ' Receives CZKEM GetLastError codes in the ZK(TFT) branch.
        Dim idwErrorCode As Integer
        ' Collects the address text of each device that could not be reached. At the end its
        ' entries are joined with commas into one failure message, and an empty list produces the
        ' success message instead.
        Dim FailList As List(Of String) = New List(Of String)
        ' Snapshot of the selected device row handles, taken once, so a selection change during
        ' DoEvents does not alter which devices are processed.
        Dim Devices As Integer() = GridView1.GetSelectedRows()
        Dim objects As Object() = New Object(Devices.Length - 1) {}
        ' One pass per selected device row: each device is connected, uploaded and closed before
        ' the next one starts.
        For nloop = 0 To Devices.Length - 1
            Dim selectedIndex As Integer = Devices(nloop)

            ' Group rows in the grid carry no cell values, so they are skipped before any
            ' GetRowCellValue call.
            If Me.GridView1.IsGroupRow(selectedIndex) Then
                Continue For
            End If

            ' ID_NO is the device number that several branches pass to their SDK (through CLng,
            ' CInt or Convert.ToUInt32), so for those device types it must be numeric or the
            ' conversion throws. ToString on a Nothing cell would also throw here.
            Dim mach_num As String = Me.GridView1.GetRowCellValue(selectedIndex, "ID_NO").ToString().Trim()

            ' LOCATION is the network address for TCP connections; ip_s is its trimmed copy, and
            ' ip_s is also the text most branches record in FailList.
            Dim LOCATION As String = Me.GridView1.GetRowCellValue(selectedIndex, "LOCATION").ToString().Trim()
            Dim ip_s As String = Trim(LOCATION)
            ' Status text is written to a label on the XtraMasterTest form, and
            ' Application.DoEvents lets it repaint before the blocking connect call.
            XtraMasterTest.LabelControlStatus.Text = "Connecting " & ip_s & "..."

            Application.DoEvents()
            ' One log line per device row through Common.LogPost, written before the connection
            ' attempt so devices that fail to connect are logged too.
            Common.LogPost("Device User Upload; Device ID: " & mach_num)
            ' DeviceType is compared as an Object against exact literal strings, so spelling and
            ' case must match the stored value. A device whose type matches none of the branches
            ' below is skipped without an entry in FailList.
            If Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872" Then
                StrCardNo = "select * from tblmachine where ID_NO='" & mach_num & "'"
                Dim if_status = False
                ' dnum is the device number handed to the FK_ calls of this branch; CLng throws if
                ' ID_NO is not numeric.
                dnum = CLng(mach_num)

                ' Fixed connection parameters for the FK_ network call; the same values are
                ' assigned again in the Else branch just before FK_ConnectNet.
                vnMachineNumber = 1261
                lpszIPAddress = "5005"
                vnPort = "0"
                vnTimeOut = "5000"
                VnProtocolType = 0

                ' An A_R value of "S" selects the USB connect call; any other value, an empty cell
                ' included, takes the network path using LOCATION.
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    ' FK_ConnectUSB and FK_ConnectNet both return a connection handle. Only a
                    ' value above 0 counts as connected at the check below, and that handle is
                    ' what the later FK_ calls and cmdSetAllEnrollData_bio_All receive.
                    idwConnection = mdlPublic.FK_ConnectUSB(dnum, vnMachineNumber)
                Else
                    ip_s = Trim(LOCATION)
                    lpszIPAddress = "5005"
                    vnPort = "0"
                    vnTimeOut = "5000"
                    VnProtocolType = 0
                    ' Arguments go in this order: device number, address text, 5005 (held in
                    ' lpszIPAddress), 5000, 0, 0 and the fixed machine number.
                    idwConnection = mdlPublic.FK_ConnectNet(dnum, ip_s, lpszIPAddress, vnTimeOut, VnProtocolType, vnPort, vnMachineNumber)
                End If


                ' Turns the handle into a Boolean; zero and negative handles are both treated as a
                ' failed connection.
                If idwConnection > 0 Then
                    if_status = True
                Else
                    if_status = False
                End If
                If if_status = True Then
                    ''connection Success
                    Dim product_date_S As String = New String(" "c, 256)
                    Dim ret = mdlPublic.FK_GetProductData(CInt(idwConnection), 1, product_date_S)
                    Dim IsSupportStringID As Boolean

                    ' Asks the connected device whether it supports string enroll IDs. The answer
                    ' (1 means yes) is passed to cmdSetAllEnrollData_bio_All for each row sent to
                    ' this device.
                    If mdlPublic.FK_GetIsSupportStringID(CInt(idwConnection)) = 1 Then
                        IsSupportStringID = True
                    Else
                        IsSupportStringID = False
                    End If
                    ''Enroll ID Call
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    ' Loop over the employee selection. In this branch rows are filtered by their
                    ' own DeviceType, so only rows marked "Bio" are written to this device.
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            ' FingerNumber is converted with CLng outside any Try and before the
                            ' DeviceType filter, so a non-numeric FingerNumber on any selected
                            ' row, even one not marked "Bio", throws out of the handler.
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            Dim Privilege As Integer = 0
                            ' Privilege parsing is guarded; a blank or non-numeric value leaves 0.
                            Try
                                Privilege = System.Convert.ToInt16(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                            Catch ex As Exception
                            End Try
                            ' Rows whose own DeviceType is not "Bio" pass through without a status
                            ' update or an error.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "Bio" Then

                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                ' The counter shows the position in the whole selection, so
                                ' skipped rows still advance it. For example, the third selected
                                ' row reads "Uploading 3 of 5" even if the first two were skipped.
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                ' EMachineNumber is read as text and passed unchanged to the
                                ' helper; other branches use the same column to filter fptable
                                ' queries.
                                Dim EMnum = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()

                                ' The actual write happens in cmdSetAllEnrollData_bio_All on the
                                ' open idwConnection handle. It receives the device number, enroll
                                ' id, finger index, EMachineNumber and the string-ID flag.
                                cmdSetAllEnrollData_bio_All(dnum, ECID, FingerIndex, EMnum, IsSupportStringID, idwConnection)
                            End If
                        End If
                    Next
                Else
                    ' On a failed connection the address is recorded, and Continue For jumps to
                    ' the next device, bypassing FK_DisConnect because no connection was opened.
                    FailList.Add(ip_s.ToString())
                    Continue For
                End If
                ' Closes the handle once all employee rows have been processed for this device.
                mdlPublic.FK_DisConnect(idwConnection)
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "ZK(TFT)" Or Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Bio-1Pro/ATF305Pro/ATF686Pro" Then
                Dim user_id_t As String = ""
                Dim template_t As String = ""
                Dim pwd_t As String = ""
                Dim enable_t As String = ""
                Dim m_vbEnabled As Boolean = False

                ' commkey must be numeric. It is converted to Int32 and set with SetCommPassword
                ' before Connect_Net, so the key is in place when the connection is made.
                Dim mach_id_t As Integer = Convert.ToInt32(Me.GridView1.GetRowCellValue(selectedIndex, "commkey").ToString().Trim())
                Dim mach_ip_t As Boolean = False
                ' fingerN is the machine number argument (1) passed to every CZKEM call in this
                ' branch.
                Dim fingerN As Int32 = 1
                Dim m_vnUserID As Int32
                Dim com As New Common

                Dim axCZKEM1 As New zkemkeeper.CZKEM()
                axCZKEM1.SetCommPassword(Convert.ToInt32(mach_id_t))
                ' Network connect to the trimmed LOCATION address on port 4370.
                mach_ip_t = axCZKEM1.Connect_Net(ip_s, 4370)
                If mach_ip_t Then
                    ' The device is disabled for the whole batch and re-enabled after RefreshData
                    ' at the end. Keep these paired; the Continue For statements inside the row
                    ' loop only end a row, so they never skip the re-enable.
                    axCZKEM1.EnableDevice(fingerN, False)

                    ' Out parameters for SSR_GetUserInfo. Only its Boolean result is used, to
                    ' decide whether to read the existing card number.
                    Dim dwName As Object
                    Dim dwPassword As Object
                    Dim dwPrivilege As Object
                    Dim dwEnabled As Object
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    ' This branch does not filter rows by their DeviceType, so every selected
                    ' non-group employee row is written to the device.
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                            XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                            Application.DoEvents()
                            Dim FingerIndexStr As String = Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()
                            Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                            Dim ECID_Int As String
                            ' A numeric enroll number goes through Double before being stored back
                            ' in a String, which drops leading zeros: "00123" becomes "123".
                            ' Non-numeric ids are kept as typed.
                            If IsNumeric(ECID) Then
                                ECID_Int = Convert.ToDouble(ECID)
                            Else
                                ECID_Int = ECID
                            End If
                            ' GetRowCellDisplayText returns the text the grid shows for UserName,
                            ' so any display formatting applied by the column ends up on the
                            ' device.
                            user_id_t = ((Me.GridView2).GetRowCellDisplayText(selectedrow1, "UserName")).ToString().Trim()

                            ' m_vnUserID holds the row's FingerNumber. It selects face or
                            ' fingerprint upload below and is the finger index for
                            ' SetUserTmpExStr.
                            m_vnUserID = CInt(FingerIndexStr)
                            ' Template is sent as stored text; the same string feeds either the
                            ' face call or the fingerprint call.
                            template_t = Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim()
                            ' Privilege is converted once here and then replaced by the toggle
                            ' check. With ToggleMakeAdmin on, every row is written with privilege
                            ' 1; otherwise the cell is converted again. Both conversions throw on
                            ' non-numeric text.
                            Dim privilegeN As Integer = Convert.ToInt32(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())

                            If ToggleMakeAdmin.IsOn Then
                                privilegeN = 1
                            Else
                                privilegeN = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                            End If
                            pwd_t = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                            ' enable_t is fixed to "true", so m_vbEnabled is True for every row
                            ' written by this branch.
                            enable_t = "true"
                            Dim m_vnFingerIndex As Integer = 0
                            ' Cardnumber decides which of the two write paths below is taken.
                            Dim StrCard As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                            If enable_t.ToString().ToLower() = "true" Then
                                m_vbEnabled = True
                            Else
                                m_vbEnabled = False
                            End If

                            Dim ret As Object
                            ' With a card number, the card is staged with SetStrCardNumber and the
                            ' user record is written; this path writes no face or fingerprint
                            ' template.
                            If StrCard <> "" Then
                                Dim cardNO As String = m_vnUserID
                                ret = axCZKEM1.SetStrCardNumber(StrCard)
                                ret = axCZKEM1.SSR_SetUserInfo(fingerN, ECID_Int, user_id_t, pwd_t, privilegeN, m_vbEnabled)
                                If ret = False Then
                                    Continue For
                                End If
                            Else
                                ' Without a card number in the database, any card already on the
                                ' device is kept. If the user exists there, GetStrCardNumber reads
                                ' its card back, and the SetStrCardNumber call below applies it
                                ' again so SSR_SetUserInfo writes it along with the user.
                                ret = axCZKEM1.SSR_GetUserInfo(fingerN, ECID_Int, dwName, dwPassword, dwPrivilege, dwEnabled)
                                If ret = True Then 'for check the card number when modifing a record
                                    axCZKEM1.GetStrCardNumber(StrCard)
                                    ' A stored card of "0" is treated as no card, so an empty
                                    ' string is staged instead.
                                    If StrCard = "0" Then
                                        StrCard = ""
                                    End If
                                End If
                                ' SetStrCardNumber runs immediately before SSR_SetUserInfo so the
                                ' staged card goes with that user write; keep this order.
                                ret = axCZKEM1.SetStrCardNumber(StrCard)
                                ' Templates are written only after the user record succeeds. On
                                ' failure the device error code is fetched into idwErrorCode and
                                ' the row ends.
                                If axCZKEM1.SSR_SetUserInfo(fingerN, ECID_Int, user_id_t, pwd_t, privilegeN, m_vbEnabled) Then
                                    ' FingerNumber 50 marks a face template, written with
                                    ' SetUserFaceStr and the template length. Any other number is
                                    ' written as a fingerprint with SetUserTmpExStr, using that
                                    ' number as finger index and 0 in the argument after it.
                                    If m_vnUserID = 50 Then
                                        axCZKEM1.SetUserFaceStr(fingerN, ECID_Int, m_vnUserID, template_t, template_t.Length)
                                    Else
                                        axCZKEM1.SetUserTmpExStr(fingerN, ECID_Int, m_vnUserID, m_vnFingerIndex, template_t)
                                    End If
                                Else
                                    axCZKEM1.GetLastError(idwErrorCode)
                                End If
                            End If

                        Else
                            Continue For
                        End If
                    Next
                    ' RefreshData asks the device to apply the batch before it is re-enabled and
                    ' disconnected; all three run once per device, after the row loop.
                    axCZKEM1.RefreshData(fingerN)
                    axCZKEM1.EnableDevice(fingerN, True)
                    axCZKEM1.Disconnect()
                Else
                    ' Connection failure: the error code is fetched, the address goes into
                    ' FailList, and the loop moves to the next device.
                    axCZKEM1.GetLastError(idwErrorCode)

                    FailList.Add(ip_s.ToString())
                    Continue For
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Bio2+" Then
                ' commkey is converted to Int32 and then implicitly back to text for
                ' Device.Password, so leading zeros are dropped ("0012" becomes "12") and a
                ' non-numeric key throws.
                Dim devicePassword As String = Convert.ToInt32(Me.GridView1.GetRowCellValue(selectedIndex, "commkey").ToString().Trim())
                Dim bioDevice As Riss.Devices.Device = New Riss.Devices.Device()
                ' DN, Model and ConnectionModel are fixed values for this device family; the
                ' transport is chosen from A_R below.
                bioDevice.DN = 1
                bioDevice.Password = devicePassword
                bioDevice.Model = "ZDC2911"
                bioDevice.ConnectionModel = 5
                LOCATION = Me.GridView1.GetRowCellValue(selectedIndex, "LOCATION").ToString().Trim()
                ' An A_R value of "S" selects communication type 2 without an address; anything
                ' else uses the LOCATION address on port 5500 with communication type 1.
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    bioDevice.CommunicationType = CType(2, Riss.Devices.CommunicationType)
                Else
                    bioDevice.IpAddress = LOCATION
                    bioDevice.IpPort = 5500
                    bioDevice.CommunicationType = CType(1, Riss.Devices.CommunicationType)
                End If
                Dim deviceConnection As Riss.Devices.DeviceConnection = Riss.Devices.DeviceConnection.CreateConnection(bioDevice)
                ' Open returns a number. Only a value above 0 counts as connected; otherwise
                ' LOCATION is added to FailList.
                If deviceConnection.Open() > 0 Then
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    ' No DeviceType filter is applied to the rows here, so every selected employee
                    ' row is sent to this device.
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                            XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                            Application.DoEvents()
                            ' extraProperty and extraData are passed to SetProperty alongside the
                            ' user; extraData is set to False before the call.
                            Dim extraProperty As Object = New Object()
                            Dim extraData As Object = New Object()
                            extraData = False
                            ' bioUser carries exactly one Enroll entry holding the enroll number,
                            ' password and card. The fingerprint goes in a separate call further
                            ' down.
                            Dim bioUser As Riss.Devices.User = New Riss.Devices.User()
                            bioUser.Enrolls = New List(Of Riss.Devices.Enroll)()
                            Dim bioEnroll As Riss.Devices.Enroll = New Riss.Devices.Enroll()
                            bioUser.Enrolls.Add(bioEnroll)
                            Dim enrollTypeBits As Integer = 0
                            ' EnrollNumber must be a non-negative integer. Convert.ToInt64 rejects
                            ' non-numeric text and CULng throws on a negative value, and neither
                            ' is caught.
                            bioUser.DIN = CULng(Convert.ToInt64(Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()))
                            ' Privilege "4" is written as 8 and every other value as 0; the same
                            ' mapping is repeated for the fingerprint user below.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim() = "4" Then
                                bioUser.Privilege = 8
                            Else
                                bioUser.Privilege = 0
                            End If
                            bioUser.Enrolls(0).DIN = bioUser.DIN
                            bioUser.Enrolls(0).Password = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                            ' Both SetBit results are added into enrollTypeBits whether or not a
                            ' card or password is present, and the total is cast to EnrollType
                            ' after the second one.
                            enrollTypeBits += Riss.Devices.Zd2911Utils.SetBit(0, 10)
                            If Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim() <> "" Then
                                bioUser.Enrolls(0).CardID = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                            End If
                            enrollTypeBits += Riss.Devices.Zd2911Utils.SetBit(0, 11)
                            bioUser.Enrolls(0).EnrollType = CType(enrollTypeBits, Riss.Devices.EnrollType)
                            bioUser.UserName = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                            bioUser.Comment = ""
                            bioUser.Enable = True
                            bioUser.AttType = 0
                            bioUser.AccessControl = -1
                            bioUser.AccessTimeZone = 0
                            bioUser.Department = 0
                            bioUser.UserGroup = 0
                            bioUser.ValidityPeriod = False
                            bioUser.Res = 0
                            ' UserProperty 1 with the User object writes the user record. Its
                            ' result is kept in userResult but does not stop the fingerprint step.
                            Dim userResult As Boolean = deviceConnection.SetProperty(CType(1, Riss.Devices.UserProperty), extraProperty, bioUser, extraData)
                            Dim deviceProperty As Object = New Object()
                            Dim deviceData As Object = New Object()
                            ' The DeviceProperty 16 write with 1L comes before the fingerprint
                            ' upload. It is matched by a write of 0L in the Finally block, so the
                            ' property is set back even if the fingerprint step throws.
                            deviceData = 1L
                            Try
                                Dim setResult As Boolean = deviceConnection.SetProperty(CType(16, Riss.Devices.DeviceProperty), deviceProperty, bioDevice, deviceData)
                                Dim fpUser As Riss.Devices.User = New Riss.Devices.User()
                                Dim fpEnroll As Riss.Devices.Enroll = New Riss.Devices.Enroll()
                                fpUser.DIN = bioUser.DIN
                                If Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim() = "4" Then
                                    fpUser.Privilege = 8
                                Else
                                    fpUser.Privilege = 0
                                End If
                                fpEnroll.DIN = fpUser.DIN
                                ' DirectCast unboxes the FingerNumber cell straight to EnrollType,
                                ' which only succeeds when the boxed value has exactly the enum's
                                ' underlying type. Anything else throws InvalidCastException into
                                ' the empty Catch, and the Finally still runs.
                                fpEnroll.EnrollType = DirectCast(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"), Riss.Devices.EnrollType)
                                ' The buffer holds FingerNumber+1 slots of 498 bytes, and the
                                ' template is copied into the last slot. FingerNumber 2 gives a
                                ' 1494-byte buffer with the template at offset 996 and the first
                                ' two slots left zero.
                                Dim fpData As Byte() = New Byte(498 * (Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber") + 1) - 1) {}
                                ' The Template column holds hex text, decoded to bytes by
                                ' Common.HexToByte.
                                Dim templateBytes As Byte() = Common.HexToByte(Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim())
                                ' A decoded template longer than 498 bytes does not fit the last
                                ' slot, so Array.Copy throws and the row's fingerprint is skipped
                                ' through the Catch.
                                Array.Copy(templateBytes, 0, fpData, Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber") * 498, templateBytes.Length)
                                fpEnroll.Fingerprint = fpData
                                fpUser.Enrolls.Add(fpEnroll)
                                ' UserEnrollCommand 1 is passed as the property argument, and
                                ' UserProperty 7 writes the enroll data carried by fpUser.
                                deviceProperty = CType(1, Riss.Devices.UserEnrollCommand)
                                setResult = deviceConnection.SetProperty(CType(7, Riss.Devices.UserProperty), deviceProperty, fpUser, deviceData)
                            Catch ex As Exception
                            Finally
                                ' Runs for every row that reaches the Try, success or not, setting
                                ' DeviceProperty 16 back with 0L.
                                deviceData = 0L
                                deviceConnection.SetProperty(CType(16, Riss.Devices.DeviceProperty), deviceProperty, bioDevice, deviceData)
                            End Try
                        End If
                    Next
                    ' One Close after all rows; there is no reconnect per row.
                    deviceConnection.Close()
                Else
                    FailList.Add(LOCATION.ToString())
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Bio1Eco" Then
                Dim commKey As Integer = Convert.ToInt32(Me.GridView1.GetRowCellValue(selectedIndex, Me.GridView1.Columns("commkey")))
                Dim isMK8001 As Boolean = False
                ' The byte arrays of SySystemInfo are allocated at fixed lengths before the call
                ' fills them.
                Dim sysInfo As SySystemInfo = New SySystemInfo()
                sysInfo.cSerialNum = New Byte(19) {}
                sysInfo.cManuName = New Byte(23) {}
                sysInfo.cDevName = New Byte(23) {}
                sysInfo.cAlgVer = New Byte(15) {}
                sysInfo.cFirmwareVer = New Byte(23) {}
                ' sysResult starts at 66 so that an exception from CmdGetSystemInfo counts as
                ' failure. Only a result of 0 lets the firmware text be checked; otherwise the
                ' 512-byte template layout is used.
                Dim sysResult As Integer = 66
                Try
                    sysResult = SyFunctions.CmdGetSystemInfo(sysInfo)
                Catch ex As Exception
                End Try
                If sysResult = 0 Then
                    ' The firmware field is decoded with the system default code page. A version
                    ' string containing "MK8001/8002" selects 768-byte templates, anything else
                    ' 512.
                    Dim firmwareVer As String = Encoding.Default.GetString(sysInfo.cFirmwareVer)
                    If firmwareVer.Contains("MK8001/8002") Then
                        isMK8001 = True
                    Else
                        isMK8001 = False
                    End If
                End If
                ' templateSize is an Object holding 768 or 512, so the comparison further down is
                ' late-bound.
                Dim templateSize As Object
                If isMK8001 Then
                    templateSize = 768
                Else
                    templateSize = 512
                End If
                ' openResult starts at 5 so that an A_R value other than "T" or "S" leaves it
                ' non-zero and the device lands in FailList.
                Dim openResult As Integer = 5
                ' mach_num must parse as UInt32; this conversion is not guarded.
                Dim devId As UInteger = Convert.ToUInt32(mach_num)
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "T" Then
                    Dim netCfg As SyNetCfg
                    Dim devPassword As UInteger = 0
                    ' The numeric commkey becomes text and is parsed as hexadecimal: commkey 1234
                    ' yields 0x1234 (4660), and 0 is replaced by "FFFFFFFF" before parsing. Text
                    ' that is not valid hex, such as a negative key, lands in the Catch.
                    Dim strPassword As String = commKey
                    If strPassword = "0" Then
                        strPassword = "FFFFFFFF"
                    End If
                    Try
                        devPassword = UInteger.Parse(strPassword, Globalization.NumberStyles.HexNumber)
                    Catch ex As Exception
                        ' A key that cannot be parsed records the address as failed and skips this
                        ' device entirely.
                        FailList.Add(ip_s.ToString())
                        openResult = 19
                        Continue For
                    End Try
                    If Not (openResult = 19) Then
                        ' TCP mode on port 8000, with the four address bytes filled from the
                        ' dotted text.
                        netCfg.mIsTCP = 1
                        netCfg.mPortNo = 8000
                        netCfg.mIPAddr = New Byte(3) {}
                        ' Each dotted part becomes one byte. A part that is not a number from 0 to
                        ' 255 becomes 255, parts after the fourth are ignored, and missing parts
                        ' stay 0. For example, "10.0.0.x" gives 10, 0, 0, 255.
                        Dim ipParts As String() = ip_s.Split("."c)
                        Dim ipIndex As Byte = 0
                        For Each ipPart As String In ipParts
                            Try
                                netCfg.mIPAddr(ipIndex) = Convert.ToByte(ipPart.Trim())
                            Catch ex As Exception
                                netCfg.mIPAddr(ipIndex) = 255
                            End Try
                            ipIndex += 1
                            If ipIndex > 3 Then
                                Exit For
                            End If
                        Next
                    End If
                    ' The structure is copied into unmanaged memory because CmdOpenDevice takes a
                    ' pointer; the Finally frees that memory whether or not the open call throws.
                    Dim netCfgPtr As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(netCfg))
                    Try
                        Marshal.StructureToPtr(netCfg, netCfgPtr, False)
                        ' Opens in mode 2 with the network block, the device number, the parsed
                        ' password and a trailing 1.
                        openResult = SyFunctions.CmdOpenDevice(2, netCfgPtr, devId, devPassword, Convert.ToByte(1))
                    Finally
                        Marshal.FreeHGlobal(netCfgPtr)
                    End Try
                ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    ' The USB open uses a fixed device name and the all-F password, whatever
                    ' commkey holds.
                    Dim usbName As String = "Finger Module USB Device"
                    Dim usbPassword As UInteger = UInteger.Parse("FFFFFFFF", Globalization.NumberStyles.HexNumber)
                    openResult = SyFunctions.CmdOpenDeviceByUsb(usbName, devId, usbPassword, Convert.ToByte(1))
                End If
                ' 0 means the device opened. CmdTestConn2Device then runs, and its result replaces
                ' openResult without being checked.
                If openResult = 0 Then
                    openResult = SyFunctions.CmdTestConn2Device()
                    ' The shared database connection matching Common.servername is opened if
                    ' needed and closed again after the row loop; "Access" selects con1, anything
                    ' else con.
                    If Common.servername = "Access" Then
                        If Not (Common.con1.State = ConnectionState.Open) Then
                            Common.con1.Open()
                        End If
                    Else
                        If Not (Common.con.State = ConnectionState.Open) Then
                            Common.con.Open()
                        End If
                    End If
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            ' Only rows marked Bio1Eco are written to this device.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "Bio1Eco" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Dim ecoUser As SyUserInfoExt = New SyUserInfoExt()
                                Dim enrollFp As Byte = 0
                                Dim enrollPwd As Integer = 0
                                Dim enrollCard As Integer = 0
                                Dim enrollExtra As Integer = 0
                                Dim verifyMode As Integer = 0
                                ' Card and password start at 0, and the validity and
                                ' template-index arrays get five elements each before any field is
                                ' filled.
                                ecoUser.dwCardID = 0
                                ecoUser.dwPws = 0
                                ecoUser.sUserInfo.name = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                                ecoUser.sUserInfo.cValidTime = New Byte(4) {}
                                ecoUser.sUserInfo.MbIndex = New UShort(4) {}
                                Dim userId As Object
                                ' The enroll number must fit UInt16 (0 to 65535). A numeric id
                                ' goes through Int64 and text goes as is, then Convert.ToUInt16
                                ' throws, unguarded, on anything larger or non-numeric, such as
                                ' "70000".
                                If IsNumeric(Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()) Then
                                    userId = Convert.ToInt64(Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim())
                                Else
                                    userId = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                End If
                                ecoUser.sUserInfo.wUserID = Convert.ToUInt16(userId)
                                ecoUser.sUserInfo.cVerifyType = Convert.ToByte(0)
                                ' With ToggleMakeAdmin on, the user type is 1; otherwise the
                                ' Privilege text is converted with CByte, so it must be 0 to 255.
                                If ToggleMakeAdmin.IsOn Then
                                    ecoUser.sUserInfo.sUserType = 1
                                Else
                                    ecoUser.sUserInfo.sUserType = CByte(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                                End If
                                ' Convert.ToByte("") throws FormatException, which the empty Catch
                                ' absorbs, so the first three validity bytes keep the 0 they
                                ' received at allocation.
                                Try
                                    ecoUser.sUserInfo.cValidTime(0) = Convert.ToByte("")
                                Catch ex As Exception
                                End Try
                                Try
                                    ecoUser.sUserInfo.cValidTime(1) = Convert.ToByte("")
                                Catch ex As Exception
                                End Try
                                Try
                                    ecoUser.sUserInfo.cValidTime(2) = Convert.ToByte("")
                                Catch ex As Exception
                                End Try
                                Try
                                    ' Card and password are parsed as Int32. Blank or non-numeric
                                    ' values leave the 0 set above, which also keeps the matching
                                    ' enroll flags off further down.
                                    ecoUser.dwCardID = Convert.ToInt32(Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim())
                                Catch ex As Exception
                                End Try
                                Try
                                    ecoUser.dwPws = Convert.ToInt32(Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim())
                                Catch ex As Exception
                                End Try
                                ' Template is hex text, decoded two characters per byte into a
                                ' fixed-size buffer whose length depends on the firmware check
                                ' above.
                                Dim templateHex As String = Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim()
                                Dim fpTemplate As SyFingerTemplate = New SyFingerTemplate()
                                Dim fpTemplateEx As SyFingerTemplateEx = New SyFingerTemplateEx()
                                If templateSize = 768 Then
                                    fpTemplateEx.data = New Byte(767) {}
                                    ' Bytes beyond the supplied text are zero-filled and extra
                                    ' text is ignored. "A1B2" gives A1, B2 and then zeros, and an
                                    ' odd-length string drops its last single character because
                                    ' each byte needs two characters.
                                    For byteIndex = 0 To 767
                                        If Not (templateHex.Length < (byteIndex + 1) * 2) Then
                                            fpTemplateEx.data(byteIndex) = Convert.ToByte(templateHex.Substring(byteIndex * 2, 2), 16)
                                        Else
                                            fpTemplateEx.data(byteIndex) = 0
                                        End If
                                    Next
                                    ' The fingerprint is written before the user record; the
                                    ' trailing 1 is passed unchanged to CmdSetUserFingerPrint.
                                    openResult = SyFunctions.CmdSetUserFingerPrint(fpTemplateEx, ecoUser.sUserInfo.wUserID, 1)
                                Else
                                    fpTemplate.data = New Byte(511) {}
                                    ' Same decoding for the 512-byte layout: a 1500-character
                                    ' template fills all 512 bytes from its first 1024 characters.
                                    For byteIndex = 0 To 511
                                        If Not (templateHex.Length < (byteIndex + 1) * 2) Then
                                            fpTemplate.data(byteIndex) = Convert.ToByte(templateHex.Substring(byteIndex * 2, 2), 16)
                                        Else
                                            fpTemplate.data(byteIndex) = 0
                                        End If
                                    Next
                                    openResult = SyFunctions.CmdSetUserFingerPrint(fpTemplate, ecoUser.sUserInfo.wUserID, 1)
                                End If
                                ' sEnrollStatus packs the enroll flags: fingerprint in bit 0,
                                ' password at 16, card at 32, and the fixed value 3 multiplied by
                                ' 64. A user with both password and card gives 1 + 16 + 32 + 192 =
                                ' 241; with neither it is 1 + 192 = 193.
                                enrollFp = 1
                                enrollPwd = 0
                                If ecoUser.dwPws > 0 Then
                                    enrollPwd = 1
                                    verifyMode = 2
                                End If
                                If ecoUser.dwCardID > 0 Then
                                    enrollCard = 1
                                    verifyMode = 3
                                End If
                                enrollExtra = 3
                                ecoUser.sUserInfo.sEnrollStatus = CByte(enrollFp Or (enrollPwd * 16 Or (enrollCard * 32 Or enrollExtra * 64)))
                                ' The user record, packed status included, is written after its
                                ' fingerprint.
                                openResult = SyFunctions.CmdSetUserInfo(ecoUser, ecoUser.sUserInfo.wUserID)
                            End If
                        End If
                    Next
                    ' Closes whichever shared connection was opened above, unless it is already
                    ' closed.
                    If Common.servername = "Access" Then
                        If Common.con1.State <> ConnectionState.Closed Then
                            Common.con1.Close()
                        End If
                    Else
                        If Common.con.State <> ConnectionState.Closed Then
                            Common.con.Close()
                        End If
                    End If
                    ' Unlock and close run only on the path where the device opened; a device that
                    ' failed to open goes straight to FailList.
                    SyFunctions.CmdUnLockDevice()
                    SyFunctions.CloseCom()
                Else
                    FailList.Add(ip_s.ToString())
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Bio-2" Then
                Dim isConnected As Boolean = False
                dnum = CLng(mach_num)
                vnMachineNumber = 1261
                lpszIPAddress = "5005"
                vnPort = "0"
                vnTimeOut = "5000"
                VnProtocolType = 0
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    ' An A_R value of "S" opens a serial link; otherwise the link is TCP to
                    ' LOCATION on port 5005.
                    isConnected = sbxpc.SBXPCDLL.ConnectSerial(dnum, 0, 0)
                Else
                    ip_s = Trim(LOCATION)
                    lpszIPAddress = "5005"
                    vnPort = "0"
                    vnTimeOut = "5000"
                    VnProtocolType = 0
                    isConnected = sbxpc.SBXPCDLL.ConnectTcpip(dnum, LOCATION, Convert.ToInt32(lpszIPAddress), Convert.ToInt32(vnPort))
                End If
                If isConnected Then
                    Dim product_date_S As String = New String(" "c, 256)
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    ' EnableDevice with 0 before the rows and with 255 after them brackets the
                    ' batch; the return values are kept in idwConnection but not checked.
                    idwConnection = sbxpc.SBXPCDLL.EnableDevice(dnum, 0)
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            ' FingerNumber, Password, Cardnumber, UserName and Privilege are read
                            ' before the DeviceType check, so every selected row must have a
                            ' numeric FingerNumber and Privilege even if it is then skipped.
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            Dim password As String = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                            Dim cardNumber As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                            Dim userName As String = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                            Dim privilege As Integer = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "Bio-2" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                                ' EMachineNumber is converted with CLng here, so it must be
                                ' numeric for Bio-2 rows.
                                cmdSetAllEnrollData_Bio2All(dnum, ECID, FingerIndex, CLng(EMnum), password, cardNumber, userName, privilege)
                            End If
                        End If
                    Next
                    ' Re-enables and disconnects using CInt(mach_num), the same number passed as
                    ' dnum above.
                    idwConnection = sbxpc.SBXPCDLL.EnableDevice(CInt(mach_num), 255)
                    sbxpc.SBXPCDLL.Disconnect(CInt(mach_num))
                Else
                    FailList.Add(ip_s.ToString())
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "EF45" Then
                Dim comEF45 As New Common
                Dim client As AlraTo.UMXClient.Client = Nothing
                Dim isConnected As Boolean = False
                Try
                    ' initClientEF45 builds the client for the address, and StealConnect with
                    ' these flags opens the session checked below.
                    client = comEF45.initClientEF45(ip_s)
                    isConnected = client.StealConnect(True, True, False, -1)
                    If isConnected Then
                        Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                        Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                        For nloop1 = 0 To selectedrowW.Length - 1
                            Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                            If Not GridView2.IsGroupRow(selectedrow1) Then
                                ' Only rows marked EF45 are sent.
                                If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "EF45" Then
                                    XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                    XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                    Application.DoEvents()
                                    Dim subjectId As Object
                                    ' A numeric subjectId becomes Int64, so CStr(subjectId) later
                                    ' drops leading zeros ("007" becomes "7"); other ids stay as
                                    ' typed.
                                    If IsNumeric(Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()) Then
                                        subjectId = Convert.ToInt64(Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim())
                                    Else
                                        subjectId = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                    End If
                                    Dim dsEyes As New DataSet
                                    Dim EMnum As Object = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber")
                                    ' Eye templates are read from fptable for this enroll number,
                                    ' EMachineNumber and type EF45. The subject code below reads
                                    ' row 0 of the result only when FingerNumber is "99".
                                    StrCardNo = "select LeftEye,RightEye from fptable where EnrollNumber=@EnrollNumber and EMachineNumber=@EMachineNumber and DeviceType='EF45'"
                                    ' OleDb binds parameters by position, not by name, so the
                                    ' AddWithValue calls must stay in the same order as the
                                    ' placeholders in the SQL text.
                                    If Common.servername = "Access" Then
                                        Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                        cmdAccess.Parameters.AddWithValue("@EnrollNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim())
                                        cmdAccess.Parameters.AddWithValue("@EMachineNumber", EMnum)
                                        Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                        adapAccess.Fill(dsEyes)
                                    Else
                                        Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                        cmdSql.Parameters.AddWithValue("@EnrollNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim())
                                        cmdSql.Parameters.AddWithValue("@EMachineNumber", EMnum)
                                        Dim adap As New SqlDataAdapter(cmdSql)
                                        adap.Fill(dsEyes)
                                    End If
                                    Dim eyeUser As New AlraTo.UMXClient.Entities.UserInfo()
                                    Dim adminLevel As Integer
                                    ' adminLevel is 1 when ToggleMakeAdmin is on, otherwise the
                                    ' Privilege value; both the update path and the add path use
                                    ' it.
                                    If ToggleMakeAdmin.IsOn Then
                                        adminLevel = 1
                                    Else
                                        adminLevel = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                                    End If
                                    Dim subject As AlraTo.UMXClient.Entities.Subject
                                    Try
                                        ' GetSubject acts as an existence probe. If it returns,
                                        ' the subject is updated; if it throws, the outer Catch
                                        ' adds a new subject and user record instead.
                                        subject = client.GetSubject(CStr(subjectId))
                                        Try
                                            ' The fetched subject is discarded and replaced with a
                                            ' new object, so only the fields set below are sent
                                            ' with UpdateSubject.
                                            subject = New AlraTo.UMXClient.Entities.Subject()
                                            ' FingerNumber "99" marks an iris row; only then is an
                                            ' EnrolTemplate attached, built from whichever eye
                                            ' columns are not DBNull.
                                            If Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim() = "99" Then
                                                Dim template As AlraTo.UMXClient.Entities.EnrolTemplate
                                                ' A missing right eye sends the left only, a missing
                                                ' left eye sends the right only, otherwise both are
                                                ' sent. If both are DBNull the first cast throws and
                                                ' the empty Catch skips the subject write; an empty
                                                ' result set also throws here.
                                                If dsEyes.Tables(0).Rows(0)("RightEye") Is DBNull.Value Then
                                                    template = New AlraTo.UMXClient.Entities.EnrolTemplate(CType(dsEyes.Tables(0).Rows(0)("LeftEye"), Byte()), Nothing)
                                                ElseIf dsEyes.Tables(0).Rows(0)("LeftEye") Is DBNull.Value Then
                                                    template = New AlraTo.UMXClient.Entities.EnrolTemplate(Nothing, CType(dsEyes.Tables(0).Rows(0)("RightEye"), Byte()))
                                                Else
                                                    template = New AlraTo.UMXClient.Entities.EnrolTemplate(CType(dsEyes.Tables(0).Rows(0)("LeftEye"), Byte()), CType(dsEyes.Tables(0).Rows(0)("RightEye"), Byte()))
                                                End If
                                                subject.EnrolTemplate = template
                                            End If
                                            subject.AccessAllowed = True
                                            subject.LastName = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                                            subject.SubjectUID = CStr(subjectId)
                                            subject.MatchUntil = ""
                                            subject.FirstName = ""
                                            subject.WiegandCustom = "Iamtestingnow"
                                            subject.WiegandCode = -1
                                            subject.WiegandFacility = -1
                                            subject.WiegandSite = -1
                                            ' UpdateSubject and UpdateUserInfoByUUID are in
                                            ' separate Try blocks, so a failure in one does not
                                            ' stop the other.
                                            client.UpdateSubject(subject)
                                        Catch ex As Exception
                                        End Try
                                        ' The user record, keyed by the subject UID, carries card,
                                        ' PIN and admin level; the remaining flags are fixed
                                        ' values.
                                        Try
                                            eyeUser.UUID = CStr(subjectId)
                                            eyeUser.Card = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                                            eyeUser.Pin = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                                            eyeUser.Admin = adminLevel
                                            eyeUser.GroupIndex = 0
                                            eyeUser.ByPassCard = 0
                                            eyeUser.Indivisual = 0
                                            eyeUser.ThreeOutStatus = 0
                                            eyeUser.ThreeOutAccessAllowed = 1
                                            client.UpdateUserInfoByUUID(eyeUser)
                                        Catch ex As Exception
                                        End Try
                                    Catch ex As Exception
                                        Try
                                            subject = New AlraTo.UMXClient.Entities.Subject()
                                            If Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim() = "99" Then
                                                Dim newTemplate As AlraTo.UMXClient.Entities.EnrolTemplate
                                                If dsEyes.Tables(0).Rows(0)("RightEye") Is DBNull.Value Then
                                                    newTemplate = New AlraTo.UMXClient.Entities.EnrolTemplate(CType(dsEyes.Tables(0).Rows(0)("LeftEye"), Byte()), Nothing)
                                                ElseIf dsEyes.Tables(0).Rows(0)("LeftEye") Is DBNull.Value Then
                                                    newTemplate = New AlraTo.UMXClient.Entities.EnrolTemplate(Nothing, CType(dsEyes.Tables(0).Rows(0)("RightEye"), Byte()))
                                                Else
                                                    newTemplate = New AlraTo.UMXClient.Entities.EnrolTemplate(CType(dsEyes.Tables(0).Rows(0)("LeftEye"), Byte()), CType(dsEyes.Tables(0).Rows(0)("RightEye"), Byte()))
                                                End If
                                                subject.EnrolTemplate = newTemplate
                                            End If
                                            subject.AccessAllowed = True
                                            subject.LastName = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                                            subject.SubjectUID = CStr(subjectId)
                                            subject.MatchUntil = ""
                                            subject.FirstName = ""
                                            subject.WiegandCustom = "Iamtestingnow"
                                            subject.WiegandCode = -1
                                            subject.WiegandFacility = -1
                                            subject.WiegandSite = -1
                                            client.AddSubject(subject)
                                        Catch ex1 As Exception
                                        End Try
                                        Try
                                            eyeUser.UUID = CStr(subjectId)
                                            eyeUser.Card = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                                            eyeUser.Pin = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                                            eyeUser.Admin = adminLevel
                                            eyeUser.GroupIndex = 0
                                            eyeUser.ByPassCard = 0
                                            eyeUser.Indivisual = 0
                                            eyeUser.ThreeOutStatus = 0
                                            eyeUser.ThreeOutAccessAllowed = 1
                                            client.AddUserInfo(eyeUser)
                                        Catch ex1 As Exception
                                        End Try
                                    End Try
                                End If
                            End If
                        Next
                        ' Disconnect runs only when the connection succeeded and no exception
                        ' escaped the row loop.
                        client.Disconnect()
                    Else
                        ' Connection refused: the address is recorded and the next device is
                        ' processed.
                        FailList.Add(ip_s.ToString())
                        Continue For
                    End If
                Catch ex As Exception
                End Try
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "F9" Then
                StrCardNo = "select * from tblmachine where ID_NO='" & mach_num & "'"
                Dim if_status As Boolean = False
                dnum = CLng(mach_num)
                vnMachineNumber = 7881
                lpszIPAddress = "5005"
                vnPort = "0"
                vnTimeOut = "5000"
                VnProtocolType = 0
                Dim f9 As New mdlPublic_f9
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    idwConnection = mdlPublic_f9.FK_ConnectUSB(dnum, vnMachineNumber)
                Else
                    ip_s = Trim(LOCATION)
                    lpszIPAddress = "5005"
                    vnPort = "0"
                    vnTimeOut = "5000"
                    VnProtocolType = 0
                    idwConnection = mdlPublic_f9.FK_ConnectNet(dnum, ip_s, lpszIPAddress, vnTimeOut, VnProtocolType, vnPort, vnMachineNumber)
                End If
                ' As in the Bio branch, a handle above 0 counts as connected.
                If idwConnection > 0 Then
                    if_status = True
                Else
                    if_status = False
                End If
                If if_status Then
                    Dim IsSupportStringID As Boolean
                    ' String-ID support is queried once per device and passed to
                    ' cmdSetAllEnrollData_F9_All for each row.
                    If mdlPublic_f9.FK_GetIsSupportStringID(CInt(idwConnection)) = 1 Then
                        IsSupportStringID = True
                    Else
                        IsSupportStringID = False
                    End If
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            ' Only rows marked F9 are sent; FingerIndex is converted before this
                            ' check, so it must be numeric on every selected row.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "F9" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                                ' EMachineNumber is converted with CLng and must be numeric.
                                cmdSetAllEnrollData_F9_All(dnum, ECID, FingerIndex, CLng(EMnum), IsSupportStringID, f9, idwConnection)
                            End If
                        End If
                    Next
                Else
                    FailList.Add(ip_s.ToString())
                    Continue For
                End If
                ' The handle is closed with mdlPublic.FK_DisConnect after all rows.
                mdlPublic.FK_DisConnect(idwConnection)
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "ATF686n" Then
                lpszIPAddress = "5005"
                vnPort = "0"
                vnTimeOut = "5000"
                VnProtocolType = 0
                vnMachineNumber = 7881
                Dim atf686n As New mdlFunction_Atf686n
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    ' An A_R value of "S" connects over USB with ID_NO as the device number;
                    ' otherwise ConnectNet on the instance opens the network link to ip_s.
                    vnResult = mdlFunction_Atf686n.ST_ConnectUSB(CInt(Me.GridView1.GetRowCellValue(selectedIndex, "ID_NO").ToString().Trim()), vnMachineNumber)
                Else
                    vnResult = atf686n.ConnectNet(ip_s)
                End If
                ' ST_EnableDevice with 0 doubles as the connection test. Any result other than 1
                ' disconnects and skips the device, and a successful run re-enables with 1 after
                ' the rows.
                Dim atfResult As Integer = mdlFunction_Atf686n.ST_EnableDevice(vnResult, 0)
                If Not (atfResult = 1) Then
                    mdlFunction_Atf686n.ST_DisConnect(vnResult)
                Else
                    ' enrollData is one structure reused for each row and reset with Init before
                    ' it is filled.
                    Dim enrollData As ENROLL_DATA_STRING_ID
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            Dim cardAtf As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                            Dim passwordAtf As String = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                            ' Only rows marked ATF686n are written; Cardnumber, Password and
                            ' FingerNumber are read before this check.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "ATF686n" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                                ' Privilege must be numeric; CLng is not guarded.
                                Dim privilegeLevel As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                                Dim userName As String = Me.GridView2.GetRowCellValue(selectedrow1, "UserName").ToString().Trim()
                                Dim structSize As Integer = Marshal.SizeOf(GetType(ENROLL_DATA_STRING_ID))
                                Dim mainData As Byte() = New Byte(structSize - 1) {}
                                Dim oldMainData As Byte() = New Byte(structSize - 1) {}
                                Dim strEnrollNumber As String = ECID
                                ' A numeric enroll number passes through Double, dropping leading
                                ' zeros, before being sent as the string ID.
                                If IsNumeric(ECID) Then
                                    strEnrollNumber = Convert.ToDouble(ECID)
                                End If
                                ' Database privilege values map to device values: 0 and 1 stay the
                                ' same, and 2 to 6 become 6 to 10 (for example 4 becomes 8).
                                ' Values outside 0 to 6 pass through unchanged.
                                If privilegeLevel = 1 Then
                                    privilegeLevel = 1
                                ElseIf privilegeLevel = 0 Then
                                    privilegeLevel = 0
                                ElseIf privilegeLevel = 2 Then
                                    privilegeLevel = 6
                                ElseIf privilegeLevel = 3 Then
                                    privilegeLevel = 7
                                ElseIf privilegeLevel = 4 Then
                                    privilegeLevel = 8
                                ElseIf privilegeLevel = 5 Then
                                    privilegeLevel = 9
                                ElseIf privilegeLevel = 6 Then
                                    privilegeLevel = 10
                                End If
                                ' Data is written only when the device reports string-ID support
                                ' (1); otherwise nothing is sent for that row.
                                If mdlFunction_Atf686n.ST_GetIsSupportStringID(vnResult) = 1 Then
                                    enrollData.Init()
                                    Try
                                        ' Card and password are parsed as UInt32, with 0 for blank
                                        ' or invalid text.
                                        enrollData.Card = Convert.ToUInt32(cardAtf)
                                    Catch ex As Exception
                                        enrollData.Card = 0
                                    End Try
                                    Try
                                        enrollData.Password = Convert.ToUInt32(passwordAtf)
                                    Catch ex As Exception
                                        enrollData.Password = 0
                                    End Try
                                    enrollData.Privilege = Convert.ToByte(privilegeLevel)
                                    ' The user name is written into the structure's byte field as
                                    ' UTF-16 before the whole structure is flattened into
                                    ' mainData.
                                    mdlPublic.StringToByteArrayUtf16(enrollData.UserName, userName)
                                    mdlPublic.ConvertStructureToByteArray_ATF686n(enrollData, mainData)
                                    ' The device's current main record is read into oldMainData
                                    ' before the new one is written.
                                    mdlFunction_Atf686n.ST_GetEnrollMainData_SID(vnResult, strEnrollNumber, oldMainData)
                                    ' ST_SetEnrollMainData_SID writes the user record, and a
                                    ' result of 1 is required before any template is sent.
                                    atfResult = mdlFunction_Atf686n.ST_SetEnrollMainData_SID(vnResult, strEnrollNumber, mainData)
                                    ' FingerIndex 20 or 21 means no template upload for the row;
                                    ' under implicit conversion the Long is compared numerically
                                    ' with the text "20" and "21".
                                    If Not (FingerIndex = "20") And Not (FingerIndex = "21") Then
                                        If atfResult = 1 Then
                                            Dim fpIndex As Integer = 0
                                            ' The counter fpIndex runs from 0 to 22 and steps past
                                            ' 20 and 21, giving up to 21 passes. Each pass reads
                                            ' and sends the template for the row's own
                                            ' FingerIndex, and the first send that does not return
                                            ' 1 ends the loop.
                                            Do While Not (fpIndex > 22)
                                                If fpIndex = 20 OrElse fpIndex = 21 Then
                                                    fpIndex += 1
                                                Else
                                                    Application.DoEvents()
                                                    ' Template_Tw is read for this enroll number, finger
                                                    ' number, EMachineNumber and type ATF686n.
                                                    Dim strTemplate As String = "select Template_Tw from fptable where enrollnumber=@EnrollNumber and FingerNumber=@FingerNumber and DeviceType='ATF686n' and EMachineNumber=@EMachineNumber order by FingerNumber"
                                                    Dim dsTemplate As New DataSet
                                                    If Common.servername = "Access" Then
                                                        Dim cmdAccess As New OleDbCommand(strTemplate, Common.con1)
                                                        cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                                        cmdAccess.Parameters.AddWithValue("@FingerNumber", CInt(FingerIndex))
                                                        cmdAccess.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                                        Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                                        adapAccess.Fill(dsTemplate)
                                                    Else
                                                        Dim cmdSql As New SqlCommand(strTemplate, Common.con)
                                                        cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                                        cmdSql.Parameters.AddWithValue("@FingerNumber", CInt(FingerIndex))
                                                        cmdSql.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                                        Dim adap As New SqlDataAdapter(cmdSql)
                                                        adap.Fill(dsTemplate)
                                                    End If
                                                    ' enrollBuffer is a fixed 40080-byte buffer filled
                                                    ' by readEnrollDataFromDBByID from the Template_Tw
                                                    ' value; row 0 of the query must exist or the
                                                    ' indexer throws.
                                                    Dim bufferSize As Integer = 40080
                                                    Dim enrollBuffer As Byte() = New Byte(bufferSize - 1) {}
                                                    readEnrollDataFromDBByID(strEnrollNumber, CInt(FingerIndex), dsTemplate.Tables(0).Rows(0)("Template_Tw"), enrollBuffer)
                                                    Dim backupLength As Integer = 0
                                                    ' Sends the template with the mapped privilege;
                                                    ' backupLength is passed as 0.
                                                    atfResult = mdlFunction_Atf686n.ST_SetEnrollData_SID(vnResult, strEnrollNumber, FingerIndex, privilegeLevel, enrollBuffer, backupLength)
                                                    If Not (atfResult = 1) Then
                                                        Exit Do
                                                    End If
                                                    fpIndex += 1
                                                End If
                                            Loop
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' Re-enables the device with 1 and disconnects after all rows.
                    mdlFunction_Atf686n.ST_EnableDevice(vnResult, 1)
                    mdlFunction_Atf686n.ST_DisConnect(vnResult)
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "TF-01" Then
                Dim isConnected As Boolean = False
                Dim tfCommKey As Integer = CInt(mach_num)
                Dim tfCom As New Common
                Dim tfZk As New zkemkeeper.CZKEM()
                ' Connection success is taken from SetIPAddress, using port 5005, and from
                ' OpenCommPort with the device number from ID_NO.
                isConnected = AxFP_CLOCK1.SetIPAddress(ip_s, 5005, 0)
                ' OpenCommPort is the left operand of AndAlso, so it runs whatever SetIPAddress
                ' returned, and both results must be True.
                isConnected = AxFP_CLOCK1.OpenCommPort(CInt(mach_num)) AndAlso isConnected
                If isConnected Then
                    Dim machineNumber As String = mach_num
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                            Dim userName As String = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                            ' This branch also accepts rows marked HKSeries or TrueFace, not only
                            ' TF-01.
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "TF-01" Or Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "HKSeries" Or Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "TrueFace" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                cmdSetAllEnrollData_TF01_All(dnum, ECID, FingerIndex, CLng(machineNumber), EMnum, userName)
                            End If
                        End If
                    Next
                    ' EnableDevice with 1 and CloseCommPort run once, after all rows.
                    AxFP_CLOCK1.EnableDevice(CInt(machineNumber), 1)
                    AxFP_CLOCK1.CloseCommPort()
                Else
                    FailList.Add(ip_s.ToString())
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "Ultra800" Then
                ' When a license key is set, the device's MAC_ADDRESS must appear inside
                ' license.DeviceSerialNo; otherwise a message is shown and the device is skipped
                ' without a FailList entry.
                If license.LicenseKey <> "" Then
                    If Not license.DeviceSerialNo.Contains(Me.GridView1.GetRowCellValue(selectedIndex, Me.GridView1.Columns("MAC_ADDRESS")).ToString().Trim()) Then
                        XtraMessageBox.Show(ulf, "<size=10>Invalid Serial number " & Me.GridView1.GetRowCellValue(selectedIndex, Me.GridView1.Columns("MAC_ADDRESS")).ToString().Trim() & "</size>", "Failed")
                        Continue For
                    End If
                End If
                Dim enabled800 As Boolean = False
                Dim commKey800 As String = Me.GridView1.GetRowCellValue(selectedIndex, "commkey").ToString().Trim()
                Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                For nloop1 = 0 To selectedrowW.Length - 1
                    Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                    If Not GridView2.IsGroupRow(selectedrow1) Then
                        ' Rows not marked Ultra800 are skipped before any status update.
                        If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() <> "Ultra800" Then
                            Continue For
                        End If
                        Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                        XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                        XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                        Application.DoEvents()
                        Dim FingerIndexStr As String = Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()
                        Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                        Dim enrollId As String
                        ' A numeric id passes through Double, so leading zeros are dropped from
                        ' person.id.
                        If IsNumeric(ECID) Then
                            enrollId = Convert.ToDouble(ECID)
                        Else
                            enrollId = ECID
                        End If
                        Dim userName800 As String = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                        Dim fingerIndex800 As Integer = CInt(FingerIndexStr)
                        Dim template800 As String = Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim()
                        Dim privilege800 As Integer = Convert.ToInt32(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                        If ToggleMakeAdmin.IsOn Then
                            privilege800 = 1
                        Else
                            privilege800 = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                        End If
                        Dim password800 As String = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                        Dim enable800 As String = "true"
                        Dim cardNumber800 As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                        If enable800.ToString().ToLower() = "true" Then
                            enabled800 = True
                        Else
                            enabled800 = False
                        End If
                        ' The person payload carries commkey as pass, plus the person's id, name
                        ' and card number.
                        Dim userUpload As New Ulra800UserUpload()
                        userUpload.pass = commKey800
                        userUpload.person.id = enrollId
                        userUpload.person.name = userName800
                        userUpload.person.idcardNum = cardNumber800
                        ' Person writes go first to the person/create endpoint at the device
                        ' address.
                        Dim url As String = "http://" & ip_s & ":8090/person/create"
                        Dim jsonRequest As String = JsonConvert.SerializeObject(userUpload)
                        Dim jsonResponse As String = ""
                        Dim request As WebRequest
                        Dim response As HttpWebResponse
                        ' Create-then-update loop: if the device answers that the staff ID already
                        ' exists, the URL switches to person/update and the POST is repeated; any
                        ' other answer is logged and ends the loop.
                        Do
                            request = WebRequest.Create(url)
                            request.ContentType = "application/json"
                            request.Method = "POST"
                            ' The Using block closes the request stream, which completes the body
                            ' before GetResponse is called. GetResponse throws WebException for an
                            ' HTTP error status.
                            Using writer As New StreamWriter(request.GetRequestStream())
                                writer.Write(jsonRequest)
                                writer.Flush()
                                writer.Close()
                            End Using
                            response = CType(request.GetResponse(), HttpWebResponse)
                            Using reader As New StreamReader(response.GetResponseStream())
                                jsonResponse = reader.ReadToEnd()
                                If jsonResponse.Contains("Staff ID already exists") Then
                                    url = "http://" & ip_s & ":8090/person/update"
                                    Continue Do
                                End If
                                ' Each response is appended to JsonResponse.txt in the current
                                ' working directory. OpenOrCreate positions at the start of the
                                ' file, so the Seek to the end keeps earlier entries from being
                                ' overwritten.
                                Dim logStream As New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                                Dim logWriter As New StreamWriter(logStream)
                                logWriter.BaseStream.Seek(0, SeekOrigin.End)
                                logWriter.WriteLine(vbCrLf & jsonResponse & "::" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                                logWriter.Flush()
                                logWriter.Close()
                            End Using
                            Exit Do
                        Loop
                        ' The face upload runs only when the person response contains the exact
                        ' text "success":true with no spaces, so a success written in any other
                        ' JSON layout does not trigger it.
                        If jsonResponse.Contains("""success"":true") Then
                            ' Ultra800FId supplies the face ID, and for this device type the
                            ' Template column holds the Base64 image.
                            Dim faceId As String = Me.GridView2.GetRowCellValue(selectedrow1, "Ultra800FId").ToString().Trim()
                            Dim faceImage As String = Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim()
                            Dim faceUpload As New UltraFaceUpload()
                            faceUpload.personId = enrollId
                            faceUpload.faceId = faceId
                            faceUpload.imgBase64 = faceImage
                            faceUpload.pass = commKey800
                            jsonRequest = JsonConvert.SerializeObject(faceUpload)
                            url = "http://" & ip_s & ":8090/face/create"
                            ' Same pattern for the face: face/create first, switching to
                            ' face/update when the device reports that the photo ID exists, with
                            ' each final response appended to the same log file.
                            Do
                                jsonResponse = ""
                                request = WebRequest.Create(url)
                                request.ContentType = "application/json"
                                request.Method = "POST"
                                Using writer As New StreamWriter(request.GetRequestStream())
                                    writer.Write(jsonRequest)
                                    writer.Flush()
                                    writer.Close()
                                End Using
                                response = CType(request.GetResponse(), HttpWebResponse)
                                Using reader As New StreamReader(response.GetResponseStream())
                                    jsonResponse = reader.ReadToEnd()
                                    If jsonResponse.Contains("Photo ID already exists") Then
                                        url = "http://" & ip_s & ":8090/face/update"
                                        Continue Do
                                    End If
                                    Dim logStream As New FileStream("JsonResponse.txt", FileMode.OpenOrCreate, FileAccess.Write)
                                    Dim logWriter As New StreamWriter(logStream)
                                    logWriter.BaseStream.Seek(0, SeekOrigin.End)
                                    logWriter.WriteLine(vbCrLf & jsonResponse & "::" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                                    logWriter.Flush()
                                    logWriter.Close()
                                End Using
                                Exit Do
                            Loop
                        End If
                    End If
                Next
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "VF" Then
                Dim if_status As Boolean = False
                dnum = CLng(mach_num)
                Dim vfModule As New mdlFunction_VF
                If Me.GridView1.GetRowCellValue(selectedIndex, "A_R").ToString().Trim() = "S" Then
                    idwConnection = mdlFunction_VF.FK_ConnectUSB(dnum, vnMachineNumber)
                Else
                    idwConnection = vfModule.ConnectNetVF(ip_s)
                End If
                If idwConnection > 0 Then
                    if_status = True
                Else
                    if_status = False
                End If
                If if_status Then
                    Dim product_date_S As String = New String(" "c, 256)
                    ' Product data is read into the preallocated 256-space string before the rows
                    ' are sent.
                    Dim ret As Integer = mdlFunction_VF.FK_GetProductData(CInt(idwConnection), 1, product_date_S)
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            Dim FingerIndex As Long = CLng(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                            If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType").ToString().Trim() = "VF" Then
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                                ' The string-ID flag is passed as a fixed False, and
                                ' EMachineNumber must be numeric for CLng.
                                cmdSetAllEnrollData_bio_All_VF(dnum, ECID, FingerIndex, CLng(EMnum), False, idwConnection)
                            End If
                        End If
                    Next
                Else
                    FailList.Add(ip_s.ToString())
                    Continue For
                End If
                ' Closes the connection with mdlPublic.FK_DisConnect after the rows.
                mdlPublic.FK_DisConnect(idwConnection)
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "AI Series" Then
                Dim userList As New List(Of SetUsers)
                Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                Dim fingerList As New List(Of String)
                Dim faceList As New List(Of String)
                Dim totalLength As Integer = 0
                Dim setUser As SetUsers = Nothing
                Dim userCmd As SetUserInfoCmd(Of SetUsers) = Nothing
                Dim deviceCmd As _DeviceCmd(Of SetUserInfoCmd(Of SetUsers)) = Nothing
                Dim maxLength As Integer = 0
                Dim commKeyAI As String = CStr(Me.GridView1.GetRowCellValue(selectedIndex, Me.GridView1.Columns("commkey")))
                Dim socketClient As New SocKetClient_AISeries
                Dim cmdName As String = ""
                For nloop1 = 0 To selectedrowW.Length - 1
                    Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                    If Not GridView2.IsGroupRow(selectedrow1) Then
                        Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                        XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & ECID
                        XtraMasterTest.LabelControlCount.Text = "Uploading " & (nloop1 + 1) & " of " & selectedrowW.Length
                        Application.DoEvents()
                        setUser = Nothing
                        Dim photo As String = Nothing
                        Dim faceData2 As String = Nothing
                        Dim faceData1 As String = Nothing
                        Dim validStart As String = ""
                        Dim validEnd As String = ""
                        Dim FingerIndexStr As String = Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()
                        Dim EMnum As String = Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber").ToString().Trim()
                        Dim userId As String = ""
                        Dim validFlag1 As Byte = Convert.ToByte(0)
                        Dim validFlag2 As Byte = Convert.ToByte(0)
                        ' userList is emptied at the start of each row, so the list sent at the
                        ' end of the row holds only that row's user.
                        userList.Clear()
                        If IsNumeric(ECID) Then
                            userId = Convert.ToDouble(ECID)
                        Else
                            userId = ECID
                        End If
                        Dim userName As String = Me.GridView2.GetRowCellDisplayText(selectedrow1, "UserName").ToString().Trim()
                        Dim template As String = Me.GridView2.GetRowCellValue(selectedrow1, "Template").ToString().Trim()
                        ' face_Data1, face_data2 and Template_TW must be non-Nothing cell values,
                        ' because ToString is called on them directly.
                        Dim face1 As String = Me.GridView2.GetRowCellValue(selectedrow1, "face_Data1").ToString().Trim()
                        Dim face2 As String = Me.GridView2.GetRowCellValue(selectedrow1, "face_data2").ToString().Trim()
                        Dim templateTw As String = Me.GridView2.GetRowCellValue(selectedrow1, "Template_TW").ToString().Trim()
                        ' Privilege is converted here and again in the toggle check;
                        ' ToggleMakeAdmin on forces 1.
                        Dim privilegeAI As Integer = Convert.ToInt32(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                        Dim fingerBytes As Byte() = Nothing
                        fingerList = New List(Of String)
                        fingerList.Clear()
                        faceList.Clear()
                        If ToggleMakeAdmin.IsOn Then
                            privilegeAI = 1
                        Else
                            privilegeAI = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                        End If
                        Dim passwordAI As String = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                        Dim enableAI As String = "true"
                        Dim fingerIndexAI As Integer = 0
                        Dim cardAI As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                        ' A blank card or password is passed to SetUsers as Nothing rather than as
                        ' empty text.
                        If cardAI.Trim() = "" Then
                            cardAI = Nothing
                        End If
                        If passwordAI.Trim() = "" Then
                            passwordAI = Nothing
                        End If
                        ' Rows with FingerNumber 0 to 9 add the Template_TW bytes as one Base64
                        ' string. If the cell is not a byte array, the cast throws and the finger
                        ' list stays empty.
                        If CDbl(FingerIndexStr) >= 0 And CDbl(FingerIndexStr) <= 9 Then
                            Try
                                fingerBytes = CType(Me.GridView2.GetRowCellValue(selectedrow1, "Template_TW"), Byte())
                                fingerList.Add(Convert.ToBase64String(fingerBytes))
                            Catch ex As Exception
                            End Try
                        End If
                        ' The Template column is sent as the photo, face_Data1 as the single face
                        ' value, and face_data2 as the only face list entry.
                        photo = template
                        faceData1 = face1
                        faceData2 = face2
                        faceList.Add(faceData2)
                        ' Validity starts today in yyyyMMdd form and ends at a fixed end date;
                        ' both validity flags are 0.
                        validStart = Now.ToString("yyyyMMdd")
                        validEnd = "20301231"
                        cmdName = "SetUserInfo"
                        ' SetUsers takes its values in this order: id, name, privilege, card,
                        ' password, fingers, photo, face list, face data, start, end and the two
                        ' flags.
                        setUser = New SetUsers(userId, userName, privilegeAI, cardAI, passwordAI, fingerList, photo, faceList, faceData1, validStart, validEnd, validFlag1, validFlag2)
                        ' The CalculatedLength of each user is added to the running total that the
                        ' batching check compares against maxLength.
                        totalLength += socketClient.CalculatedLength(setUser)
                        ' When the total exceeds maxLength, the current userList is sent as one
                        ' command and any failed ids in the reply are read. totalLength then
                        ' restarts at this user's length before the user is added.
                        If totalLength > maxLength Then
                            userCmd = New SetUserInfoCmd(Of SetUsers)(userList)
                            deviceCmd = New _DeviceCmd(Of SetUserInfoCmd(Of SetUsers))(cmdName, userCmd)
                            Dim sendBuffer As New StringBuilder(JsonConvert.SerializeObject(deviceCmd))
                            socketClient.SendData(sendBuffer, ip_s, "5005", commKeyAI)
                            ' Recive with "Y" reads the reply back into the same StringBuilder; a
                            ' result of 0 means a reply was read, and it is deserialized into
                            ' _ResultInfo(Of SetUsersErorr).
                            If socketClient.Recive(sendBuffer, "Y") = 0 Then
                                Dim resultInfo As _ResultInfo(Of SetUsersErorr) = JsonConvert.DeserializeObject(Of _ResultInfo(Of SetUsersErorr))(sendBuffer.ToString())
                                If resultInfo.result_data IsNot Nothing Then
                                    For Each failedId As String In resultInfo.result_data.usersId
                                        failedId = failedId & " [" & failedId & "] "
                                    Next
                                End If
                            End If
                            totalLength = socketClient.CalculatedLength(setUser)
                            userList.Clear()
                        End If
                        ' Each row ends by sending userList, which holds this row's user.
                        userList.Add(setUser)
                        If userList.Count > 0 Then
                            userCmd = New SetUserInfoCmd(Of SetUsers)(userList)
                            deviceCmd = New _DeviceCmd(Of SetUserInfoCmd(Of SetUsers))(cmdName, userCmd)
                            Dim sendBuffer2 As New StringBuilder(JsonConvert.SerializeObject(deviceCmd))
                            Dim jsonCmd As String = sendBuffer2.ToString()
                            socketClient.SendData(sendBuffer2, ip_s, "5005", commKeyAI)
                            If socketClient.Recive(sendBuffer2, "Y") = 0 Then
                                Dim resultInfo2 As _ResultInfo(Of SetUsersErorr) = JsonConvert.DeserializeObject(Of _ResultInfo(Of SetUsersErorr))(sendBuffer2.ToString())
                                If resultInfo2.result_data IsNot Nothing Then
                                    For Each failedId As String In resultInfo2.result_data.usersId
                                        failedId = failedId & " [" & failedId & "] "
                                    Next
                                End If
                            End If
                        End If
                    End If
                Next
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "TrueFace" Then
                Dim deviceIP As String = Me.GridView1.GetRowCellValue(selectedIndex, "LOCATION").ToString().Trim()
                ' Login name and password come from application settings, not from the device row,
                ' so every TrueFace device is logged into with the same credentials.
                Dim loginUser As String = My.Settings.TrueFaceUserName
                Dim loginPassword As String = My.Settings.TrueFacePassword
                Dim deviceInfo As NET_DEVICEINFO_Ex = New NET_DEVICEINFO_Ex()
                ' The port defaults to 37777 and is replaced by commkey when that converts to
                ' UInt32; a blank or non-numeric commkey keeps the default.
                Dim loginPort As UInteger = 37777
                Try
                    loginPort = Convert.ToUInt32(Me.GridView1.GetRowCellValue(selectedIndex, Me.GridView1.Columns("commkey")))
                Catch ex As Exception
                End Try
                Dim serialNo As String = Me.GridView1.GetRowCellValue(selectedIndex, "MAC_ADDRESS").ToString().Trim()
                ' doorCount comes from the serial number and sets how many time-section,
                ' special-day and door entries are filled for each user.
                Dim doorCount As Integer = GetDoorCountFromSerial(serialNo)
                ' m_LoginID is a form-level handle shared with the later NETClient calls.
                ' IntPtr.Zero means login failed, which shows a message but adds nothing to
                ' FailList.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(deviceIP.Trim(), CUShort(loginPort), loginUser.Trim(), loginPassword.Trim(), EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, deviceInfo)
                If IntPtr.Zero = m_LoginID Then
                    XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                Else
                    ' Common.SetCGI is called with the address once per device, before any user is
                    ' written.
                    Common.SetCGI(deviceIP)
                    Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                    Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                    For nloop1 = 0 To selectedrowW.Length - 1
                        Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                        If Not GridView2.IsGroupRow(selectedrow1) Then
                            Dim dsFace As New DataSet
                            Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                            Dim userName As String = Me.GridView2.GetRowCellValue(selectedrow1, "UserName").ToString().Trim()
                            Dim FingerIndexStr As String = Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Face Template " & ECID & " In DeviceId " & mach_num
                            XtraMasterTest.LabelControlCount.Text = "Uploading Face " & (nloop1 + 1) & " of " & selectedrowW.Length
                            Application.DoEvents()
                            ' A numeric id passes through Double and back to text, so the user ID
                            ' sent to the device has no leading zeros.
                            If IsNumeric(ECID) Then
                                m_UserInfo.szUserID = Convert.ToDouble(ECID).ToString()
                            Else
                                m_UserInfo.szUserID = ECID
                            End If
                            ' A Privilege parse failure leaves 0, which is cast to
                            ' EM_ATTENDANCE_AUTHORITY unless ToggleMakeAdmin forces
                            ' Administrators.
                            Dim privilegeTF As Integer = 0
                            Try
                                privilegeTF = Convert.ToInt16(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege").ToString().Trim())
                            Catch ex As Exception
                            End Try
                            m_UserInfo.szName = userName
                            Try
                                m_UserInfo.szPsw = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                            Catch ex As Exception
                                m_UserInfo.szPsw = ""
                            End Try
                            If ToggleMakeAdmin.IsOn Then
                                m_UserInfo.emAuthority = EM_ATTENDANCE_AUTHORITY.Administrators
                            Else
                                m_UserInfo.emAuthority = CType(privilegeTF, EM_ATTENDANCE_AUTHORITY)
                            End If
                            Try
                                ' Time zone from TextEditTZ: any text other than "255" is
                                ' converted with Convert.ToInt16, falls back to 255 on failure, is
                                ' capped at 255, and fills the first doorCount entries of the
                                ' 32-slot time-section array and the 128-slot special-day array.
                                ' Text "3" gives 3 per door, "300" gives 255, and empty text fails
                                ' conversion and gives 255.
                                If TextEditTZ.Text <> "255" Then
                                    Dim timeZone As Integer = 255
                                    Try
                                        timeZone = Convert.ToInt16(TextEditTZ.Text)
                                    Catch ex As Exception
                                        timeZone = 255
                                    End Try
                                    If timeZone > 255 Then
                                        timeZone = 255
                                    End If
                                    m_UserInfo.nTimeSectionNo = New Integer(31) {}
                                    m_UserInfo.nTimeSectionNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nTimeSectionNo(tzIndex) = Integer.Parse(timeZone)
                                    Next
                                    m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                                    m_UserInfo.nSpecialDaysScheduleNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nSpecialDaysSchedule(tzIndex) = Integer.Parse(timeZone)
                                    Next
                                ElseIf TextEditTZ.Text = "" Then
                                    m_UserInfo.nTimeSectionNo = New Integer(31) {}
                                    m_UserInfo.nTimeSectionNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nTimeSectionNo(tzIndex) = 255
                                    Next
                                    m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                                    m_UserInfo.nSpecialDaysScheduleNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nSpecialDaysSchedule(tzIndex) = 255
                                    Next
                                Else
                                    ' The text "255" lands here, and each door entry gets 255.
                                    m_UserInfo.nTimeSectionNo = New Integer(31) {}
                                    m_UserInfo.nTimeSectionNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nTimeSectionNo(tzIndex) = 255
                                    Next
                                    m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                                    m_UserInfo.nSpecialDaysScheduleNum = doorCount
                                    For tzIndex = 0 To doorCount - 1
                                        m_UserInfo.nSpecialDaysSchedule(tzIndex) = 255
                                    Next
                                End If
                            Catch ex As Exception
                                m_UserInfo.nTimeSectionNo = New Integer(31) {}
                                m_UserInfo.nTimeSectionNum = doorCount
                                For tzIndex = 0 To doorCount - 1
                                    m_UserInfo.nTimeSectionNo(tzIndex) = 255
                                Next
                                m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                                m_UserInfo.nSpecialDaysScheduleNum = doorCount
                                For tzIndex = 0 To doorCount - 1
                                    m_UserInfo.nSpecialDaysSchedule(tzIndex) = 255
                                Next
                            End Try
                            Try
                                ' Doors are numbered 0 to doorCount-1; if filling fails, the array
                                ' is left zeroed with nDoorNum 2.
                                m_UserInfo.nDoors = New Integer(31) {}
                                For doorIndex = 0 To doorCount - 1
                                    m_UserInfo.nDoors(doorIndex) = doorIndex
                                Next
                                m_UserInfo.nDoorNum = doorCount
                            Catch ex As Exception
                                m_UserInfo.nDoors = New Integer(31) {}
                                m_UserInfo.nDoorNum = 2
                            End Try
                            ' Fixed user attributes: normal type, no first-enter doors, user time
                            ' 0, and validity from one year before now to ten years after.
                            m_UserInfo.emUserType = EM_A_NET_ENUM_USER_TYPE.NET_ENUM_USER_TYPE_NORMAL
                            m_UserInfo.bFirstEnter = False
                            m_UserInfo.nFirstEnterDoorsNum = 0
                            m_UserInfo.nUserTime = Integer.Parse(0)
                            m_UserInfo.stuValidBeginTime = NET_TIME.FromDateTime(Now.AddYears(-1))
                            m_UserInfo.stuValidEndTime = NET_TIME.FromDateTime(Now.AddYears(10))
                            Dim userInserted As Boolean = False
                            ' The user is inserted as a one-element array. If the insert fails,
                            ' the face, card and fingerprint steps for this row are skipped.
                            Dim userInfos As NET_ACCESS_USER_INFO() = New NET_ACCESS_USER_INFO() {m_UserInfo}
                            Dim userFail As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                            userInserted = NETClient.InsertOperateAccessUserService(m_LoginID, userInfos, userFail, m_WaitTime)
                            If Not userInserted Then
                                Continue For
                            End If
                            Try
                                ' For rows marked TF-01, the Template_Tw column is aliased to
                                ' Template_Face so the read below finds the bytes under one name.
                                If Me.GridView2.GetRowCellValue(selectedrow1, "DeviceType") = "TF-01" Then
                                    StrCardNo = " select Template_Tw 'Template_Face' from fptable where  EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and  FingerNumber=@FingerNumber "
                                Else
                                    StrCardNo = " select Template_Face from fptable where  EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and  FingerNumber=@FingerNumber "
                                End If
                                dsFace = New DataSet
                                If Common.servername = "Access" Then
                                    Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                    cmdAccess.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    cmdAccess.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                    Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                    adapAccess.Fill(dsFace)
                                Else
                                    Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                    cmdSql.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    cmdSql.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                    Dim adap As New SqlDataAdapter(cmdSql)
                                    adap.Fill(dsFace)
                                End If
                                ' The face step runs only when a stored face row exists; the first
                                ' row's bytes become m_ImageData.
                                If dsFace.Tables(0).Rows.Count > 0 Then
                                    Dim faceBytes As Byte() = CType(dsFace.Tables(0).Rows(0)("Template_Face"), Byte())
                                    m_ImageData = faceBytes
                                    ' The insert request is built in unmanaged memory: one
                                    ' NET_ACCESS_FACE_INFO with a single photo whose bytes are
                                    ' copied into their own block and pointed to from the input
                                    ' structure, plus an output structure with room for one fail
                                    ' code.
                                    Dim faceIn As NET_IN_ACCESS_FACE_SERVICE_INSERT = New NET_IN_ACCESS_FACE_SERVICE_INSERT()
                                    faceIn.dwSize = CUInt(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_INSERT)))
                                    faceIn.nFaceInfoNum = 1
                                    faceIn.pFaceInfo = IntPtr.Zero
                                    faceIn.pFaceInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_FACE_INFO)))
                                    Dim faceInfo As NET_ACCESS_FACE_INFO = New NET_ACCESS_FACE_INFO()
                                    faceInfo.szUserID = m_UserInfo.szUserID
                                    faceInfo.nFacePhoto = 1
                                    faceInfo.nInFacePhotoLen = New Integer(4) {}
                                    faceInfo.nOutFacePhotoLen = New Integer(4) {}
                                    faceInfo.nOutFacePhotoLen(0) = m_ImageData.Length
                                    faceInfo.nInFacePhotoLen(0) = faceInfo.nOutFacePhotoLen(0)
                                    faceInfo.pFacePhoto = New IntPtr(4) {}
                                    faceInfo.pFacePhoto(0) = Marshal.AllocHGlobal(faceInfo.nInFacePhotoLen(0))
                                    Marshal.Copy(m_ImageData, 0, faceInfo.pFacePhoto(0), faceInfo.nInFacePhotoLen(0))
                                    Marshal.StructureToPtr(faceInfo, faceIn.pFaceInfo, True)
                                    Dim faceOut As NET_OUT_ACCESS_FACE_SERVICE_INSERT = New NET_OUT_ACCESS_FACE_SERVICE_INSERT()
                                    faceOut.dwSize = CUInt(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_INSERT)))
                                    faceOut.nMaxRetNum = 1
                                    faceOut.pFailCode = IntPtr.Zero
                                    faceOut.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))
                                    Marshal.StructureToPtr(New NET_EM_FAILCODE(), faceOut.pFailCode, True)
                                    Dim inPtr As IntPtr = IntPtr.Zero
                                    inPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_INSERT)))
                                    Marshal.StructureToPtr(faceIn, inPtr, True)
                                    Dim outPtr As IntPtr = IntPtr.Zero
                                    outPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_INSERT)))
                                    Marshal.StructureToPtr(faceOut, outPtr, True)
                                    ' INSERT is tried first. On failure the fail code is read, and
                                    ' the same input and output blocks are sent again as UPDATE,
                                    ' which covers a face that is already on the device.
                                    Dim faceResult As Boolean = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.INSERT, inPtr, outPtr, m_WaitTime)
                                    Dim faceOutResult As NET_OUT_ACCESS_FACE_SERVICE_INSERT = CType(Marshal.PtrToStructure(outPtr, GetType(NET_OUT_ACCESS_FACE_SERVICE_INSERT)), NET_OUT_ACCESS_FACE_SERVICE_INSERT)
                                    Dim failMsg As String = ""
                                    If Not faceResult Then
                                        Dim failCode As NET_EM_FAILCODE = CType(Marshal.PtrToStructure(faceOutResult.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE)
                                        If failCode.emCode = EM_FAILCODE.NOERROR Then
                                            failMsg = NETClient.GetLastError()
                                        Else
                                            failMsg = GetFailCodeMsg(failCode.emCode)
                                        End If
                                        faceResult = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.UPDATE, inPtr, outPtr, m_WaitTime)
                                        Dim faceOutUpdate As NET_OUT_ACCESS_FACE_SERVICE_UPDATE = CType(Marshal.PtrToStructure(outPtr, GetType(NET_OUT_ACCESS_FACE_SERVICE_UPDATE)), NET_OUT_ACCESS_FACE_SERVICE_UPDATE)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                            Try
                                ' Cards are read from this user's TrueFace row with FingerNumber
                                ' 11. The stored value may hold several comma-separated cards,
                                ' each inserted on its own: "1001, 1002" yields two inserts,
                                ' "1001" and "1002".
                                StrCardNo = " select Cardnumber from fptable where  EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and FingerNumber=11 and DeviceType='TrueFace'"
                                dsFace = New DataSet
                                If Common.servername = "Access" Then
                                    Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                    cmdAccess.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                    adapAccess.Fill(dsFace)
                                Else
                                    Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                    cmdSql.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    Dim adap As New SqlDataAdapter(cmdSql)
                                    adap.Fill(dsFace)
                                End If
                                Dim cardResult As Boolean = False
                                If dsFace.Tables(0).Rows.Count > 0 Then
                                    If dsFace.Tables(0).Rows(0)(0).ToString().Trim() <> "" Then
                                        Dim cardNumbers As String() = dsFace.Tables(0).Rows(0)(0).ToString().Trim().Split(","c)
                                        For cardIndex = 0 To cardNumbers.Length - 1
                                            Try
                                                Dim cardInfos As NET_ACCESS_CARD_INFO() = New NET_ACCESS_CARD_INFO() {m_CardInfo}
                                                Dim cardFail As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
                                                ' Each card is a general card bound to the enroll
                                                ' number as typed, and a failed insert affects only
                                                ' that card.
                                                cardInfos(0).emType = EM_ACCESSCTLCARD_TYPE.GENERAL
                                                cardInfos(0).szUserID = ECID
                                                cardInfos(0).szCardNo = cardNumbers(cardIndex).ToString().Trim()
                                                cardResult = NETClient.InsertOperateAccessCardService(m_LoginID, cardInfos, cardFail, m_WaitTime)
                                            Catch ex As Exception
                                            End Try
                                        Next
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                            Try
                                m_FingerprintInfoUpload = New NET_ACCESS_FINGERPRINT_INFO()
                                ' Fingerprint data comes from Template_Tw for this user and
                                ' FingerNumber on TrueFace.
                                StrCardNo = " select Template_Tw,calid from fptable where  EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber  and DeviceType='TrueFace' and FingerNumber=@FingerNumber"
                                dsFace = New DataSet
                                If Common.servername = "Access" Then
                                    Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                    cmdAccess.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    cmdAccess.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                    Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                    adapAccess.Fill(dsFace)
                                Else
                                    Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                    cmdSql.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                    cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                    cmdSql.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                    Dim adap As New SqlDataAdapter(cmdSql)
                                    adap.Fill(dsFace)
                                End If
                                If dsFace.Tables(0).Rows.Count > 0 Then
                                    Dim fpBytes As Byte() = CType(dsFace.Tables(0).Rows(0)("Template_Tw"), Byte())
                                    ' The packet is a fixed 810 bytes copied byte by byte into
                                    ' unmanaged memory, so the stored template must be at least
                                    ' 810 bytes or the copy throws into the empty Catch.
                                    m_PacketLen = 810
                                    m_FingerprintInfoUpload.szUserID = ECID.Trim()
                                    m_FingerprintInfoUpload.nPacketNum = 1
                                    m_FingerprintInfoUpload.nPacketLen = m_PacketLen
                                    m_FingerprintInfoUpload.szFingerPrintInfo = Marshal.AllocHGlobal(m_PacketLen)
                                    For byteIndex = 0 To m_PacketLen - 1
                                        Marshal.WriteByte(m_FingerprintInfoUpload.szFingerPrintInfo, byteIndex, fpBytes(byteIndex))
                                    Next
                                    m_FingerprintInfo.nDuressIndex = 1
                                    Dim fpInfos As NET_ACCESS_FINGERPRINT_INFO() = New NET_ACCESS_FINGERPRINT_INFO() {m_FingerprintInfoUpload}
                                    Dim fpFail As NET_EM_FAILCODE() = Nothing
                                    ' Inserted with a wait value of 3000; on failure each returned
                                    ' fail code is turned into a message and passed to
                                    ' TraceServiceTextProcess.
                                    Dim fpResult As Boolean = NETClient.InsertOperateAccessFingerprintService(m_LoginID, fpInfos, fpFail, 3000)
                                    If Not fpResult Then
                                        For failIndex = 0 To fpFail.Length - 1
                                            TraceServiceTextProcess(GetFailCodeMsg(fpFail(failIndex).emCode))
                                        Next
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                    ' Logs out after all rows and resets m_LoginID, so later code does not reuse
                    ' the closed handle.
                    NETClient.Logout(m_LoginID)
                    m_LoginID = IntPtr.Zero
                End If
            ElseIf Me.GridView1.GetRowCellValue(selectedIndex, "DeviceType") = "HKSeries" Then
                Dim hikCommon As New Common
                Dim hikDeviceInfo As CHCNetSDK.NET_DVR_DEVICEINFO_V40 = New CHCNetSDK.NET_DVR_DEVICEINFO_V40()
                Dim hikIP As String = Me.GridView1.GetRowCellValue(selectedIndex, "LOCATION").ToString().Trim()
                Dim hikUser As String = Trim(Me.GridView1.GetRowCellValue(selectedIndex, "HLogin").ToString().Trim())
                Dim hikPassword As String = Trim(Me.GridView1.GetRowCellValue(selectedIndex, "HPassword").ToString().Trim())
                Dim hikUserId As Integer = -1
                Dim hikError As String = ""
                ' Login fills hikUserId for the CHCNetSDK calls and hikError with any message. A
                ' login that succeeds but still reports an error is shown to the user and logged
                ' out, and nothing is uploaded.
                Dim hikLoggedIn As Boolean = hikCommon.HikvisionLogin(hikIP, hikUser, hikPassword, hikDeviceInfo, hikUserId, hikError)
                If Not hikLoggedIn Then
                    If hikError <> "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & hikError & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                    End If
                Else
                    If hikError <> "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & hikError & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        hikLoggedIn = hikCommon.HikvisionLogOut(hikUserId)
                    Else
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        ' The card handle is a form-level field. A handle left open from earlier
                        ' is stopped first, and it is reset to -1 only if stopping succeeds.
                        If Not (-1 = m_lSetCardCfgHandle) Then
                            If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) Then
                                m_lSetCardCfgHandle = -1
                            End If
                        End If
                        m_bSendOne = True
                        Dim selectedrowW As Integer() = GridView2.GetSelectedRows()
                        Dim objectW As Object() = New Object(selectedrowW.Length - 1) {}
                        For nloop1 = 0 To selectedrowW.Length - 1
                            Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                            If Not GridView2.IsGroupRow(selectedrow1) Then
                                Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                XtraMasterTest.LabelControlStatus.Text = "Uploading User " & ECID & " In DeviceId " & mach_num
                                XtraMasterTest.LabelControlCount.Text = "Uploading User " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                Common.LogPost("Upload User " & ECID & " In DeviceId " & mach_num)
                                ' Name and validity come from TblEmployee, matched on
                                ' PRESENTCARDNO equal to the enroll number; with no match, the
                                ' grid's UserName and a fixed validity window are used.
                                Dim strEmp As String = "select EMPNAME, ValidityStartdate, ValidityEnddate from TblEmployee where PRESENTCARDNO = @PRESENTCARDNO"
                                Dim dsEmp As New DataSet
                                If Common.servername = "Access" Then
                                    Dim cmdAccess As New OleDbCommand(strEmp, Common.con1)
                                    cmdAccess.Parameters.AddWithValue("@PRESENTCARDNO", ECID)
                                    Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                    adapAccess.Fill(dsEmp)
                                Else
                                    Dim cmdSql As New SqlCommand(strEmp, Common.con)
                                    cmdSql.Parameters.AddWithValue("@PRESENTCARDNO", ECID)
                                    Dim adap As New SqlDataAdapter(cmdSql)
                                    adap.Fill(dsEmp)
                                End If
                                Dim FingerIndexStr As String = Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()
                                Dim privilegeHik As Integer = 0
                                Dim cardHik As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                                Dim passwordHik As String = Me.GridView2.GetRowCellValue(selectedrow1, "Password").ToString().Trim()
                                Try
                                    ' Privilege is converted with CInt straight from the cell
                                    ' object; a failure leaves 0.
                                    privilegeHik = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "Privilege"))
                                Catch ex As Exception
                                End Try
                                Dim employeeNo As String
                                ' employeeNo drops leading zeros for numeric ids.
                                If IsNumeric(ECID) Then
                                    employeeNo = Convert.ToDouble(ECID)
                                Else
                                    employeeNo = ECID
                                End If
                                Dim empName As String
                                Dim validFrom As DateTime
                                Dim validTo As DateTime
                                If dsEmp.Tables(0).Rows.Count > 0 Then
                                    empName = dsEmp.Tables(0).Rows(0)("EMPNAME").ToString().Trim()
                                    validFrom = Convert.ToDateTime(dsEmp.Tables(0).Rows(0)("ValidityStartdate").ToString().Trim())
                                    validTo = Convert.ToDateTime(dsEmp.Tables(0).Rows(0)("ValidityEnddate").ToString().Trim())
                                Else
                                    empName = Me.GridView2.GetRowCellValue(selectedrow1, "UserName").ToString().Trim()
                                    validFrom = Convert.ToDateTime("2018-01-01")
                                    validTo = Convert.ToDateTime("2030-12-31")
                                End If
                                ' Any previous user handle is stopped before a new one is opened
                                ' for this row.
                                If Not (m_lSetUserCfgHandle = -1) Then
                                    If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) Then
                                        m_lSetUserCfgHandle = -1
                                    End If
                                End If
                                ' The request line is passed as an ANSI string, and userUrl.Length
                                ' equals its byte count because the text is ASCII. A negative
                                ' handle means the session did not start, and then SendUserInfo is
                                ' not called; the pointer is freed on both paths.
                                Dim userUrl As String = "PUT /ISAPI/AccessControl/UserInfo/SetUp?format=json"
                                Dim userUrlPtr As IntPtr = Marshal.StringToHGlobalAnsi(userUrl)
                                m_lSetUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(hikUserId, CHCNetSDK.NET_DVR_JSON_CONFIG, userUrlPtr, userUrl.Length, Nothing, IntPtr.Zero)
                                If m_lSetUserCfgHandle < 0 Then
                                    Marshal.FreeHGlobal(userUrlPtr)
                                Else
                                    SendUserInfo(employeeNo, empName, validFrom, validTo, privilegeHik, cardHik, passwordHik)
                                    Marshal.FreeHGlobal(userUrlPtr)
                                End If
                            End If
                        Next
                        ' Second pass: cards, only for rows with FingerNumber "11", each with its
                        ' own card session.
                        For nloop1 = 0 To selectedrowW.Length - 1
                            Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                            If Not GridView2.IsGroupRow(selectedrow1) Then
                                Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                Dim cardHik As String = Me.GridView2.GetRowCellValue(selectedrow1, "Cardnumber").ToString().Trim()
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Card " & ECID
                                XtraMasterTest.LabelControlCount.Text = "Uploading Card " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                If Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim() = "11" Then
                                    If Not (m_lSetCardCfgHandle = -1) Then
                                        If CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) Then
                                            m_lSetCardCfgHandle = -1
                                        End If
                                    End If
                                    ' Same session pattern as the user pass; a negative handle
                                    ' frees the request pointer and skips the row.
                                    Dim cardUrl As String = "PUT /ISAPI/AccessControl/CardInfo/SetUp?format=json"
                                    Dim cardUrlPtr As IntPtr = Marshal.StringToHGlobalAnsi(cardUrl)
                                    m_lSetCardCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(hikUserId, CHCNetSDK.NET_DVR_JSON_CONFIG, cardUrlPtr, cardUrl.Length, Nothing, IntPtr.Zero)
                                    If m_lSetCardCfgHandle < 0 Then
                                        Marshal.FreeHGlobal(cardUrlPtr)
                                        Continue For
                                    End If
                                    SendCardData(ECID, cardHik)
                                    Marshal.FreeHGlobal(cardUrlPtr)
                                End If
                            End If
                        Next
                        ' Third pass: fingerprints for rows whose FingerNumber converts to a value
                        ' from 0 up to, but not including, 11. CDbl throws on non-numeric text.
                        For nloop1 = 0 To selectedrowW.Length - 1
                            Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                            If Not GridView2.IsGroupRow(selectedrow1) Then
                                Dim dsFP As New DataSet
                                Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                XtraMasterTest.LabelControlStatus.Text = "Uploading FP " & ECID & " In DeviceId " & mach_num
                                XtraMasterTest.LabelControlCount.Text = "Uploading FP " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                If CDbl(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()) < 11 And CDbl(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim()) >= 0 Then
                                    StrCardNo = "select Template_Tw from fptable where FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and DeviceType='HKSeries'"
                                    If Common.servername = "Access" Then
                                        Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                        cmdAccess.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                        cmdAccess.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                        cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                        Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                        adapAccess.Fill(dsFP)
                                    Else
                                        Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                        cmdSql.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                        cmdSql.Parameters.AddWithValue("@EMachineNumber", Me.GridView2.GetRowCellValue(selectedrow1, "EMachineNumber"))
                                        cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                        Dim adap As New SqlDataAdapter(cmdSql)
                                        adap.Fill(dsFP)
                                    End If
                                    If Not (m_lSetFingerPrintCfgHandle = -1) Then
                                        CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFingerPrintCfgHandle)
                                        m_lSetFingerPrintCfgHandle = -1
                                    End If
                                    ' ECID is normalised only after the query, so the database
                                    ' lookup uses the text as typed and the device gets the id
                                    ' without leading zeros.
                                    If IsNumeric(ECID) Then
                                        ECID = Convert.ToDouble(ECID)
                                    End If
                                    Dim fpUrl As String = "POST /ISAPI/AccessControl/FingerPrintDownload?format=json"
                                    Dim fpUrlPtr As IntPtr = Marshal.StringToHGlobalAnsi(fpUrl)
                                    m_lSetFingerPrintCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(hikUserId, CHCNetSDK.NET_DVR_JSON_CONFIG, fpUrlPtr, fpUrl.Length, Nothing, IntPtr.Zero)
                                    If m_lSetFingerPrintCfgHandle < 0 Then
                                        Marshal.FreeHGlobal(fpUrlPtr)
                                        Continue For
                                    End If
                                    ' The fingerprint request carries the employee number, card
                                    ' reader 1, the finger number, the type normalFP and the
                                    ' template as Base64.
                                    Dim fpCfg As New CFingerPrintCfgCfg()
                                    fpCfg.FingerPrintCfg = New CFingerPrintCfg()
                                    fpCfg.FingerPrintCfg.employeeNo = ECID
                                    fpCfg.FingerPrintCfg.enableCardReader = New Integer(0) {}
                                    fpCfg.FingerPrintCfg.enableCardReader(0) = 1
                                    fpCfg.FingerPrintCfg.fingerPrintID = CInt(Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim())
                                    fpCfg.FingerPrintCfg.fingerType = "normalFP"
                                    Dim fingerData As String = Nothing
                                    ' A blank stored template skips the row.
                                    If dsFP.Tables(0).Rows(0)(0).ToString().Trim() = "" Then
                                        Continue For
                                    End If
                                    Dim fpBytes As Byte() = CType(dsFP.Tables(0).Rows(0)(0), Byte())
                                    Try
                                        fingerData = Convert.ToBase64String(fpBytes)
                                    Catch ex As Exception
                                        fingerData = Nothing
                                    End Try
                                    fpCfg.FingerPrintCfg.fingerData = fingerData
                                    ' DefaultValueHandling.Ignore leaves out properties that hold
                                    ' their default values, so unset fields are not sent.
                                    Dim fpJson As String = JsonConvert.SerializeObject(fpCfg, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
                                    Dim fpJsonPtr As IntPtr = Marshal.StringToHGlobalAnsi(fpJson)
                                    ' A 1024-byte zeroed buffer receives each status reply, so
                                    ' PtrToStringAnsi finds a terminator.
                                    Dim fpOutPtr As IntPtr = Marshal.AllocHGlobal(1024)
                                    For byteIndex = 0 To 1023
                                        Marshal.WriteByte(fpOutPtr, byteIndex, 0)
                                    Next
                                    Dim sendStatus As Integer = 0
                                    Dim outLength As UInteger = 0
                                    ' Polling loop: NEEDWAIT sleeps 10 ms and sends again, SUCCESS
                                    ' parses the status JSON, and FAILED, EXCEPTION or any other
                                    ' status ends the loop. A device that keeps answering NEEDWAIT
                                    ' keeps this loop running.
                                    While True
                                        sendStatus = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetFingerPrintCfgHandle, fpJsonPtr, CUInt(fpJson.Length), fpOutPtr, 1024, outLength)
                                        Dim statusJson As String = Marshal.PtrToStringAnsi(fpOutPtr)
                                        If sendStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                                            Thread.Sleep(10)
                                        ElseIf sendStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                                            Exit While
                                        ElseIf sendStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                                            Dim fpStatus As New CFingerPrintStatusCfg()
                                            fpStatus = JsonConvert.DeserializeObject(Of CFingerPrintStatusCfg)(statusJson)
                                            If fpStatus.FingerPrintStatus Is Nothing Then
                                                Dim responseStatus As New CResponseStatus()
                                                responseStatus = JsonConvert.DeserializeObject(Of CResponseStatus)(statusJson)
                                            End If
                                            Exit While
                                        ElseIf sendStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                                            Exit While
                                        Else
                                            Exit While
                                        End If
                                    End While
                                    ' The session is stopped and all three unmanaged blocks are
                                    ' freed after each row.
                                    If Not (m_lSetFingerPrintCfgHandle = -1) Then
                                        CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFingerPrintCfgHandle)
                                        m_lSetFingerPrintCfgHandle = -1
                                    End If
                                    Marshal.FreeHGlobal(fpJsonPtr)
                                    Marshal.FreeHGlobal(fpOutPtr)
                                    Marshal.FreeHGlobal(fpUrlPtr)
                                End If
                            End If
                        Next
                        ' Fourth pass: face pictures for rows with FingerNumber "50".
                        For nloop1 = 0 To selectedrowW.Length - 1
                            Dim selectedrow1 As Int32 = selectedrowW(nloop1)
                            If Not GridView2.IsGroupRow(selectedrow1) Then
                                Dim dsFaceHik As New DataSet
                                Dim ECID As String = Me.GridView2.GetRowCellValue(selectedrow1, "EnrollNumber").ToString().Trim()
                                XtraMasterTest.LabelControlStatus.Text = "Uploading Face Template " & ECID & " In DeviceId " & mach_num
                                XtraMasterTest.LabelControlCount.Text = "Uploading Face " & (nloop1 + 1) & " of " & selectedrowW.Length
                                Application.DoEvents()
                                If Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber").ToString().Trim() = "50" Then
                                    Dim faceUrl As String = "PUT /ISAPI/Intelligent/FDLib/FDSetUp?format=json"
                                    Dim faceUrlPtr As IntPtr = Marshal.StringToHGlobalAnsi(faceUrl)
                                    ' The face session uses the NET_DVR_FACE_DATA_RECORD command
                                    ' rather than the JSON config command used for users, cards
                                    ' and fingerprints; -1 means it did not start.
                                    m_lSetFaceCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(hikUserId, CHCNetSDK.NET_DVR_FACE_DATA_RECORD, faceUrlPtr, faceUrl.Length, Nothing, IntPtr.Zero)
                                    If m_lSetFaceCfgHandle = -1 Then
                                        Marshal.FreeHGlobal(faceUrlPtr)
                                        Continue For
                                    End If
                                    Dim faceId As String = ""
                                    If IsNumeric(ECID) Then
                                        faceId = Convert.ToDouble(ECID)
                                    Else
                                        faceId = ECID
                                    End If
                                    Marshal.FreeHGlobal(faceUrlPtr)
                                    Dim faceCond As New CSetFaceDataCond()
                                    ' The face goes into library type blackFD with FDID "1", keyed
                                    ' by the face id.
                                    faceCond.faceLibType = "blackFD"
                                    faceCond.FDID = "1"
                                    faceCond.FPID = faceId
                                    Dim faceJson As String = JsonConvert.SerializeObject(faceCond, Newtonsoft.Json.Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
                                    Dim faceJsonPtr As IntPtr = Marshal.StringToHGlobalAnsi(faceJson)
                                    ' NET_DVR_JSON_DATA_CFG pairs the JSON text with the picture
                                    ' bytes; both are passed by pointer together with their sizes.
                                    Dim jsonDataCfg As CHCNetSDK.NET_DVR_JSON_DATA_CFG = New CHCNetSDK.NET_DVR_JSON_DATA_CFG()
                                    jsonDataCfg.dwSize = CUInt(Marshal.SizeOf(jsonDataCfg))
                                    jsonDataCfg.lpJsonData = faceJsonPtr
                                    jsonDataCfg.dwJsonDataSize = CUInt(faceJson.Length)
                                    Try
                                        ' The face query filters only by FingerNumber and
                                        ' EnrollNumber, so it takes the first matching fptable row
                                        ' whatever its machine or type.
                                        StrCardNo = "select Template_Face from fptable where FingerNumber=@FingerNumber and EnrollNumber=@EnrollNumber "
                                        If Common.servername = "Access" Then
                                            Dim cmdAccess As New OleDbCommand(StrCardNo, Common.con1)
                                            cmdAccess.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                            cmdAccess.Parameters.AddWithValue("@EnrollNumber", ECID)
                                            Dim adapAccess As New OleDbDataAdapter(cmdAccess)
                                            adapAccess.Fill(dsFaceHik)
                                        Else
                                            Dim cmdSql As New SqlCommand(StrCardNo, Common.con)
                                            cmdSql.Parameters.AddWithValue("@FingerNumber", Me.GridView2.GetRowCellValue(selectedrow1, "FingerNumber"))
                                            cmdSql.Parameters.AddWithValue("@EnrollNumber", ECID)
                                            Dim adap As New SqlDataAdapter(cmdSql)
                                            adap.Fill(dsFaceHik)
                                        End If
                                        ' dwPicDataSize comes from the late-bound Length of the
                                        ' byte array in row 0; a missing row or a value that is
                                        ' not a byte array throws into the empty Catch.
                                        jsonDataCfg.dwPicDataSize = CUInt(dsFaceHik.Tables(0).Rows(0)(0).Length)
                                        Dim picSize As Integer = CInt(jsonDataCfg.dwPicDataSize)
                                        Dim picBytes As Byte() = CType(dsFaceHik.Tables(0).Rows(0)(0), Byte())
                                        jsonDataCfg.lpPicData = Marshal.AllocHGlobal(picSize)
                                        Marshal.Copy(picBytes, 0, jsonDataCfg.lpPicData, picSize)
                                        Dim cfgPtr As IntPtr = Marshal.AllocHGlobal(CInt(jsonDataCfg.dwSize))
                                        Marshal.StructureToPtr(jsonDataCfg, cfgPtr, False)
                                        Dim faceOutPtr As IntPtr = Marshal.AllocHGlobal(1024)
                                        For byteIndex = 0 To 1023
                                            Marshal.WriteByte(faceOutPtr, byteIndex, 0)
                                        Next
                                        Dim faceStatus As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                                        Dim faceOutLength As UInteger = 0
                                        ' Same polling pattern as the fingerprint pass.
                                        While True
                                            faceStatus = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetFaceCfgHandle, cfgPtr, jsonDataCfg.dwSize, faceOutPtr, 1024, faceOutLength)
                                            Dim faceStatusJson As String = Marshal.PtrToStringAnsi(faceOutPtr)
                                            If faceStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT Then
                                                Thread.Sleep(10)
                                            ElseIf faceStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED Then
                                                Exit While
                                            ElseIf faceStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS Then
                                                Dim faceResponse As New CResponseStatus()
                                                faceResponse = JsonConvert.DeserializeObject(Of CResponseStatus)(faceStatusJson)
                                                Exit While
                                            ElseIf faceStatus = CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION Then
                                                Exit While
                                            Else
                                                Exit While
                                            End If
                                        End While
                                        ' Stops the face session and frees the structure block and
                                        ' the reply buffer for this row.
                                        If m_lSetFaceCfgHandle <> -1 Then
                                            CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
                                            m_lSetFaceCfgHandle = -1
                                        End If
                                        Marshal.FreeHGlobal(cfgPtr)
                                        Marshal.FreeHGlobal(faceOutPtr)
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        Next
                        ' Logs out once all four passes are done.
                        hikCommon.HikvisionLogOut(hikUserId)
                    End If
                End If
            End If

        Next
        ' Restores the controls and cursor changed at the start and clears the status labels on
        ' XtraMasterTest.
        For Each ctrl As Control In Me.Controls
            ctrl.Enabled = True
        Next
        Me.Cursor = Cursors.Default
        XtraMasterTest.LabelControlCount.Text = ""
        XtraMasterTest.LabelControlStatus.Text = ""
        Application.DoEvents()

        Dim f_array As String()
        f_array = FailList.ToArray()
        Dim msetting1 As String = ""

        ' Failed addresses are joined with commas: entries A and B build ",A,B", and TrimStart
        ' removes the leading comma, giving "A,B failed to upload data".
        If f_array.Length > 0 Then
            For i = 0 To f_array.Length - 1
                msetting1 = msetting1 + "," + f_array(i)
            Next
            msetting1 = msetting1.TrimStart(",")
            Dim msetting2 As String = "<size=10>" & msetting1 & " " & "failed to upload data" & "</size>"
            Dim msetting3 As String = "<size=9>" & "Failed" & "</size>"
            XtraMessageBox.Show(ulf, msetting2, msetting3)
        Else
            ' Shown whenever FailList is empty, which includes devices skipped for reasons that do
            ' not add to it.
            Dim msetting2 As String = "<size=10>" & "Task Completed" & "</size>"
            Dim msetting3 As String = "<size=9>" & "Success" & "</size>"
            XtraMessageBox.Show(ulf, msetting2, msetting3)
        End If
    End Sub
End Class
