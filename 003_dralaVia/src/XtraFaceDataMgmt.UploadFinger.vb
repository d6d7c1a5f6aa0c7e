' Uploads the selected employees' user records and stored card and biometric data to each selected
' device when the upload button is clicked. For each non-group device row, DeviceType picks a
' branch. TrueFace devices are logged into through NETClient and get a user record per employee,
' then a face image or card number read from fptable. HKSeries devices are logged into through
' Common.HikvisionLogin and get four passes over the employees in turn (users, cards,
' fingerprints, faces), each over remote-configuration connections kept in form fields such as
' m_lSetUserCfgHandle. Template bytes come through OleDb when Common.servername is "Access" and
' through SqlClient otherwise, and every path ends at the UploadFinished label.
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.Threading
Imports dralaVia.AscDemo
Imports NetSDKCS
Imports System.Management
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports libzkfpcsharp
Imports System.Data.OleDb

Partial Public Class XtraFaceDataMgmt
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs synchronously on the UI thread, with device rows from GridView1 and employee rows from
    ''' GridView2, and each device's work ends before the next device starts. A failed TrueFace
    ''' login or a failed HK login skips only that device. A failed HK card, fingerprint or face
    ''' connection ends the whole upload.
    ''' </summary>
    Private Sub btnUploadFinger_Click(sender As System.Object, e As System.EventArgs) Handles btnUploadFinger.Click
        ' Both grids need at least one selected row; without either, an error box is shown and no
        ' device is contacted.
        If GridView1.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select the Machine</size>", "<size=9>Error</size>")
            Exit Sub
        ElseIf GridView2.GetSelectedRows.Count = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim s As String

        s = ""
        Dim selectedRows As Integer() = GridView1.GetSelectedRows()
        Dim rows As Object() = New Object(selectedRows.Length - 1) {}
        ' Walks the selected device handles in selection order, reading ID_NO, DeviceType and the
        ' connection cells from each.
        For i As Integer = 0 To selectedRows.Length - 1
            Dim rowHandle = selectedRows(i)

            ' Group rows in a grouped DevExpress grid carry no cell values, so they are passed
            ' over in both grids.
            If Not GridView1.IsGroupRow(rowHandle) Then
                ' ID_NO is used only in the status text shown during the uploads.
                Dim rowData = GridView1.GetRowCellValue(rowHandle, "ID_NO").ToString.Trim
                ' DeviceType is compared as an exact string; a device with this first listed type,
                ' or with any type not matched below, gets nothing uploaded.
                If (GridView1.GetRowCellValue(rowHandle, "DeviceType") = "Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872") Then
                ElseIf (GridView1.GetRowCellValue(rowHandle, "DeviceType") = "TrueFace") Then
                    ' LOCATION holds the address passed to the login; despite its name, strPort
                    ' holds the user name from settings, and the port comes from the commkey cell.
                    Dim strIps As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                    Dim strPort As String = My.Settings.TrueFaceUserName
                    Dim strPass As String = My.Settings.TrueFacePassword
                    Dim iPort As Integer = -1, sDVRSerialNumber As String = ""
                    Dim DeviceInfo As New NET_DEVICEINFO_Ex
                    ' 37777 is the port kept when the commkey cell is empty or not convertible,
                    ' because the empty Catch below leaves it unchanged.
                    Dim _dnum As UInt32 = 37777

                    Try
                        ' The value must also fit CUShort (0 to 65535) at the login call; a larger
                        ' stored number converts here but raises an OverflowException at the
                        ' CUShort below.
                        _dnum = Convert.ToUInt32(GridView1.GetRowCellValue(rowHandle, GridView1.Columns("commkey")))
                    Catch ex As Exception

                    End Try


                    ' Returns IntPtr.Zero on failure; the handle goes into the m_LoginID field and
                    ' is used by every NETClient call for this device until Logout.
                    m_LoginID = NETClient.LoginWithHighLevelSecurity(strIps.Trim,
                                                          CUShort(_dnum),
                                                          strPort.Trim,
                                                          strPass.Trim,
                                                          EM_LOGIN_SPAC_CAP_TYPE.TCP,
                                                          IntPtr.Zero,
                                                          DeviceInfo)
                    If m_LoginID = IntPtr.Zero Then
                        XtraMessageBox.Show(ulf, "<size=10>Unable To Connect Device</size>", "Failed")
                        ' Moves on to the next selected device, so no employee is processed on
                        ' this one.
                        Continue For
                    End If
                    '**************************************************************************************

                    Dim selectedRows1 As Integer() = GridView2.GetSelectedRows()
                    Dim rows1 As Object() = New Object(selectedRows1.Length - 1) {}
                    ' Each selected employee row first gets a user record, then, depending on its
                    ' FingerNumber, a face image or a card.
                    For j As Integer = 0 To selectedRows1.Length - 1
                        Dim rowHandle1 = selectedRows1(j)

                        If Not GridView2.IsGroupRow(rowHandle1) Then
                            Dim ds As New DataSet
                            Dim enrollNumber As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim
                            Dim UserName As String = GridView2.GetRowCellValue(rowHandle1, "UserName").ToString.Trim

                            ' Application.DoEvents lets the status labels repaint while this
                            ' synchronous loop holds the UI thread.
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Face Template " & enrollNumber & " In DeviceId " & rowData
                            XtraMasterTest.LabelControlCount.Text = "Uploading Face " & j + 1 & " of " & selectedRows1.Length
                            Application.DoEvents()

                            ' m_UserInfo is one form field reused for every employee, so each
                            ' member sent is rewritten here before the insert.
                            m_UserInfo.szUserID = enrollNumber
                            m_UserInfo.szName = UserName
                            m_UserInfo.szPsw = ""
                            m_UserInfo.emAuthority = EM_ATTENDANCE_AUTHORITY.Customer
                            m_UserInfo.nTimeSectionNum = 1
                            ' New Integer(31) {} gives 32 slots and New Integer(127) {} below
                            ' gives 128; only slot 0 of each is filled, and the matching count
                            ' fields are set to 1.
                            m_UserInfo.nTimeSectionNo = New Integer(31) {}
                            ' Int32.Parse(255) turns the number into the string "255" and parses
                            ' it back, so the slot simply holds 255.
                            m_UserInfo.nTimeSectionNo(0) = Int32.Parse(255)
                            m_UserInfo.nSpecialDaysScheduleNum = 1
                            m_UserInfo.nSpecialDaysSchedule = New Integer(127) {}
                            m_UserInfo.nSpecialDaysSchedule(0) = Int32.Parse(255)
                            m_UserInfo.emUserType = EM_A_NET_ENUM_USER_TYPE.NET_ENUM_USER_TYPE_NORMAL
                            m_UserInfo.bFirstEnter = False
                            m_UserInfo.nFirstEnterDoorsNum = 0
                            m_UserInfo.nUserTime = Int32.Parse(0)
                            ' This function is used to add new users.
                            Dim bRet As Boolean = False
                            ' InsertOperateAccessUserService takes arrays, so the single record is
                            ' wrapped in a one-element array, with a one-element fail-code array
                            ' beside it.
                            Dim UserDataset() As NET_ACCESS_USER_INFO = {m_UserInfo}
                            Dim failCode() As NET_EM_FAILCODE = New NET_EM_FAILCODE(0) {}
                            bRet = NETClient.InsertOperateAccessUserService(m_LoginID, UserDataset, failCode, m_WaitTime)
                            ' When the device refuses the user, the face and card steps for this
                            ' employee are skipped and the next employee row follows.
                            If Not bRet Then
                                Continue For
                            End If

                            'The command to Upload images to the device is controlled by user ID.

                            If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim = "50" Then

                                ' Any exception in this block, including the case where no fptable
                                ' row matches and Rows(0) throws, lands in the empty Catch and
                                ' ends the face step for this employee.
                                Try

                                    ' Grid text is converted to Double parameters, so FingerNumber
                                    ' "50" is passed as 50.0.
                                    Dim fingerNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim)
                                    Dim machineNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "EMachineNumber").ToString.Trim)
                                    Dim CommandText = " select Template_Face from fptable where FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and DeviceType='TrueFace'"
                                    ' Common.servername chooses the provider: OleDb on Common.con1
                                    ' for Access, and SqlClient on Common.con otherwise, with the
                                    ' same query text for both.
                                    If Common.servername = "Access" Then
                                        Dim dscmd As New OleDbDataAdapter(CommandText, Common.con1)
                                        ' OleDb binds parameters by position, not by name, so
                                        ' these AddWithValue calls must stay in the same order as
                                        ' the placeholders in CommandText.
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    Else
                                        Dim dscmd As New SqlDataAdapter(CommandText, Common.con)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    End If

                                    ' Only the first column of the first row is used, and the
                                    ' DirectCast needs the Template_Face value to be a Byte array.
                                    Dim bytes As Byte() = DirectCast(ds.Tables(0).Rows(0)(0), Byte())
                                    ' m_ImageData is a form field; its length sets both
                                    ' photo-length entries below and the size of the unmanaged
                                    ' copy.
                                    m_ImageData = bytes


                                    Dim FaceInfoRequest As New NET_IN_ACCESS_FACE_SERVICE_UPDATE()
                                    ' The SDK request carries its own marshalled size in dwSize,
                                    ' and the out structure below is filled the same way.
                                    FaceInfoRequest.dwSize = CType(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_UPDATE)), UInteger)
                                    FaceInfoRequest.nFaceInfoNum = 1
                                    FaceInfoRequest.pFaceInfo = IntPtr.Zero
                                    ' Unmanaged room for one NET_ACCESS_FACE_INFO; nFaceInfoNum =
                                    ' 1 tells the SDK how many entries this pointer holds.
                                    FaceInfoRequest.pFaceInfo = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_ACCESS_FACE_INFO)))

                                    Dim FaceInfo As New NET_ACCESS_FACE_INFO()
                                    FaceInfo.szUserID = enrollNumber ' Fill in the ID of users whose face images are to be uploaded.
                                    FaceInfo.nFacePhoto = 1
                                    ' The length and pointer arrays have five slots each (upper
                                    ' bound 4), and nFacePhoto = 1 means only slot 0 is used.
                                    FaceInfo.nInFacePhotoLen = New Integer(4) {}
                                    FaceInfo.nOutFacePhotoLen = New Integer(4) {}
                                    FaceInfo.nOutFacePhotoLen(0) = m_ImageData.Length
                                    ' In and out lengths are equal. For a 20,000-byte image, both
                                    ' entries are 20000, and 20,000 bytes are allocated and copied
                                    ' at slot 0.
                                    FaceInfo.nInFacePhotoLen(0) = FaceInfo.nOutFacePhotoLen(0)
                                    FaceInfo.pFacePhoto = New IntPtr(4) {}
                                    FaceInfo.pFacePhoto(0) = Marshal.AllocHGlobal(FaceInfo.nInFacePhotoLen(0))
                                    Marshal.Copy(m_ImageData, 0, FaceInfo.pFacePhoto(0), FaceInfo.nInFacePhotoLen(0))
                                    ' The face info, including its photo pointer, is marshalled
                                    ' into the block the request points to, so this must happen
                                    ' before the request itself is marshalled.
                                    Marshal.StructureToPtr(FaceInfo, FaceInfoRequest.pFaceInfo, True)

                                    Dim FaceInfoResponse As New NET_OUT_ACCESS_FACE_SERVICE_UPDATE()
                                    FaceInfoResponse.dwSize = CType(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_UPDATE)), UInteger)
                                    FaceInfoResponse.nMaxRetNum = 1
                                    FaceInfoResponse.pFailCode = IntPtr.Zero  ' initialize
                                    ' The out structure points to a single zeroed fail-code slot,
                                    ' matching nMaxRetNum = 1.
                                    FaceInfoResponse.pFailCode = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_EM_FAILCODE)))
                                    Marshal.StructureToPtr(New NET_EM_FAILCODE(), FaceInfoResponse.pFailCode, True)

                                    ' Request and response are each marshalled into their own
                                    ' unmanaged block, which the SDK reads and writes through
                                    ' pInParam and pOutParam.
                                    Dim pInParam As IntPtr = IntPtr.Zero, pOutParam As IntPtr = IntPtr.Zero
                                    pInParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_IN_ACCESS_FACE_SERVICE_UPDATE)))
                                    Marshal.StructureToPtr(FaceInfoRequest, pInParam, True)
                                    pOutParam = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(NET_OUT_ACCESS_FACE_SERVICE_UPDATE)))
                                    Marshal.StructureToPtr(FaceInfoResponse, pOutParam, True)
                                    ' UPDATE sends the face for the user inserted above, and
                                    ' m_WaitTime is passed as the wait argument, as in the other
                                    ' NETClient calls here.
                                    Dim bRet1 = NETClient.OperateAccessFaceService(m_LoginID, EM_NET_ACCESS_CTL_FACE_SERVICE.UPDATE, pInParam, pOutParam, m_WaitTime)

                                    ' The response is read back from unmanaged memory so its
                                    ' pFailCode can be examined; the outcome does not change what
                                    ' happens next.
                                    FaceInfoResponse = Marshal.PtrToStructure(pOutParam, GetType(NET_OUT_ACCESS_FACE_SERVICE_UPDATE))
                                    If Not bRet1 Then
                                        If CType(Marshal.PtrToStructure(FaceInfoResponse.pFailCode, GetType(NET_EM_FAILCODE)), NET_EM_FAILCODE).emCode = EM_FAILCODE.NOERROR Then
                                        Else

                                        End If
                                    End If
                                    ' Each unmanaged block allocated above is released here: photo
                                    ' bytes, face info, fail code, then the request and response
                                    ' blocks.
                                    Marshal.FreeHGlobal(FaceInfo.pFacePhoto(0))
                                    Marshal.FreeHGlobal(FaceInfoRequest.pFaceInfo)
                                    Marshal.FreeHGlobal(FaceInfoResponse.pFailCode)
                                    Marshal.FreeHGlobal(pInParam)
                                    Marshal.FreeHGlobal(pOutParam)
                                Catch ex As Exception

                                End Try

                            End If
                            ' A row with FingerNumber "11" uploads the card number stored for the
                            ' employee instead of a template.
                            If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim = "11" Then


                                Try

                                    Dim fingerNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim)
                                    Dim machineNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "EMachineNumber").ToString.Trim)
                                    Dim CommandText = " select Cardnumber from fptable where FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and DeviceType='TrueFace'"
                                    If Common.servername = "Access" Then
                                        Dim dscmd As New OleDbDataAdapter(CommandText, Common.con1)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    Else
                                        Dim dscmd As New SqlDataAdapter(CommandText, Common.con)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    End If


                                    Dim bRet1 = False

                                    If ds.Tables(0).Rows.Count > 0 Then
                                    End If
                                    ' m_CardInfo is a form field used as a template; the array
                                    ' element's type, user ID and card number are set before the
                                    ' insert.
                                    Dim CardInfos() As NET_ACCESS_CARD_INFO = {m_CardInfo}
                                    Dim failCodes() As NET_EM_FAILCODE = New NET_EM_FAILCODE(0) {}
                                    CardInfos(0).emType = EM_ACCESSCTLCARD_TYPE.GENERAL
                                    CardInfos(0).szUserID = enrollNumber
                                    ' The card number is the first fptable row's Cardnumber value;
                                    ' with no row, the indexing throws and the Catch below ends
                                    ' this employee's card step.
                                    CardInfos(0).szCardNo = ds.Tables(0).Rows(0)(0)
                                    ' The card is inserted under the same szUserID as the user
                                    ' record just created.
                                    bRet1 = NETClient.InsertOperateAccessCardService(m_LoginID, CardInfos, failCodes, m_WaitTime)
                                    If Not bRet1 Then
                                        For jj As Integer = 0 To failCode.Length - 1
                                        Next
                                    End If

                                Catch ex As Exception

                                End Try

                            End If
                        End If


                    Next
                    ' One logout per device, after all selected employees have been processed on
                    ' the same login.
                    NETClient.Logout(m_LoginID)

                ElseIf (GridView1.GetRowCellValue(rowHandle, "DeviceType") = "HKSeries") Then
                    ' Common is created here to reach HikvisionLogin and HikvisionLogOut for this
                    ' device.
                    Dim obj2 As New Common

                    Dim device_info As New dralaVia.AscDemo.CHCNetSDK.NET_DVR_DEVICEINFO_V40

                    'Assign the IP address of the device

                    Dim strIps As String = GridView1.GetRowCellValue(rowHandle, "LOCATION").ToString.Trim
                    ' Unlike the TrueFace branch, the login name and password come from the device
                    ' row's HLogin and HPassword cells, and strPort again holds the user name.
                    Dim strPort As String = Trim(GridView1.GetRowCellValue(rowHandle, "HLogin").ToString.Trim)
                    Dim strPass As String = Trim(GridView1.GetRowCellValue(rowHandle, "HPassword").ToString.Trim)
                    Dim iPort As Integer = -1, sDVRSerialNumber As String = ""
                    ' On return, iPort holds the value that every StartRemoteConfig call and
                    ' HikvisionLogOut below receive, and sDVRSerialNumber carries any text to
                    ' show.
                    Dim lHand As Boolean = obj2.HikvisionLogin(strIps, strPort, strPass, device_info, iPort, sDVRSerialNumber)
                    If Not lHand Then
                        ' A failed login skips this device, and its text is shown only when
                        ' non-empty.
                        If sDVRSerialNumber <> "" Then
                            XtraMessageBox.Show(ulf, "<size=10>" & sDVRSerialNumber & "</size>", "Failed")
                            XtraMasterTest.LabelControlStatus.Text = ""
                            Application.DoEvents()
                        End If

                        Continue For
                    Else
                    End If


                    ' Even after a successful login, non-empty text in sDVRSerialNumber counts as
                    ' failure: the text is shown, the session is logged out and the device is
                    ' skipped.
                    If sDVRSerialNumber <> "" Then
                        XtraMessageBox.Show(ulf, "<size=10>" & sDVRSerialNumber & "</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        lHand = obj2.HikvisionLogOut(iPort)

                        Continue For
                    End If

                    XtraMasterTest.LabelControlStatus.Text = ""
                    Application.DoEvents()

                    ' A card connection left in the field from an earlier device is stopped before
                    ' any new one is opened, and the field is cleared only when the stop succeeds.
                    If (m_lSetCardCfgHandle <> -1) Then
                        '**************************************************************************************
                        ' End the Configuration Long Connection to set the card and stop remote configuration.
                        '**************************************************************************************
                        If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) = True) Then
                            m_lSetCardCfgHandle = -1
                        End If

                    End If
                    m_bSendOne = True
                    ' The same selected employee rows are walked by four passes in turn: users,
                    ' cards, fingerprints and faces, the later ones keyed by the employee number.
                    Dim selectedRows1 As Integer() = GridView2.GetSelectedRows()
                    Dim rows1 As Object() = New Object(selectedRows1.Length - 1) {}
                    For j As Integer = 0 To selectedRows1.Length - 1
                        Dim rowHandle1 = selectedRows1(j)

                        ' The user pass runs for every selected row whatever its FingerNumber, so
                        ' an employee listed once per template gets the user record sent once per
                        ' row.
                        If Not GridView2.IsGroupRow(rowHandle1) Then
                            Dim ds As New DataSet
                            Dim enrollNumber As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim

                            XtraMasterTest.LabelControlStatus.Text = "Uploading User " & enrollNumber & " In DeviceId " & rowData
                            XtraMasterTest.LabelControlCount.Text = "Uploading User " & j + 1 & " of " & selectedRows1.Length
                            Application.DoEvents()
                            ' Common.LogPost records one entry per selected row and device.
                            Common.LogPost("Upload User " & enrollNumber & " In DeviceId " & rowData)


                            ' TblEmployee is matched on PRESENTCARDNO equal to the enroll number;
                            ' a match supplies the name and validity dates, otherwise the grid's
                            ' UserName and fixed dates are used.
                            Dim command As String = "select EMPNAME, ValidityStartdate, ValidityEnddate from TblEmployee where PRESENTCARDNO = @PresentCardNo"
                            Dim ds1 As New DataSet
                            If Common.servername = "Access" Then
                                Dim scmd As New OleDbDataAdapter(command, Common.con1)
                                scmd.SelectCommand.Parameters.AddWithValue("@PresentCardNo", enrollNumber)
                                scmd.Fill(ds1)
                            Else
                                Dim scmd As New SqlDataAdapter(command, Common.con)
                                scmd.SelectCommand.Parameters.AddWithValue("@PresentCardNo", enrollNumber)
                                scmd.Fill(ds1)
                            End If


                            Dim card As String = GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim
                            Dim Privilege As Integer = 0
                            Dim Cardnumber As String = GridView2.GetRowCellValue(rowHandle1, "Cardnumber").ToString.Trim
                            Dim Password As String = GridView2.GetRowCellValue(rowHandle1, "Password").ToString.Trim
                            Try
                                ' Privilege is converted implicitly from the cell; a null or
                                ' non-numeric value throws, and the empty Catch keeps 0.
                                Privilege = GridView2.GetRowCellValue(rowHandle1, "Privilege")
                            Catch ex As Exception

                            End Try
                            Dim strEmployeeNo As String
                            ' Numeric enroll numbers are normalised through Double, so "00123"
                            ' becomes 123 and is sent as "123"; a non-numeric one like "A12"
                            ' passes unchanged.
                            If IsNumeric(enrollNumber) Then
                                strEmployeeNo = Convert.ToDouble(enrollNumber)
                            Else
                                strEmployeeNo = enrollNumber
                            End If
                            Dim strName As String
                            Dim sValidityStartDate As Date
                            Dim sValidityEndDate As Date
                            ' Only the first matching employee row is used.
                            If ds1.Tables(0).Rows.Count > 0 Then
                                strName = ds1.Tables(0).Rows(0).Item("EMPNAME").ToString.Trim
                                ' An empty or non-date validity column falls back to the default
                                ' dates used when no employee matches.
                                If Not Date.TryParse(ds1.Tables(0).Rows(0).Item("ValidityStartdate").ToString.Trim, sValidityStartDate) Then
                                    sValidityStartDate = Convert.ToDateTime("2018-01-01")
                                End If
                                If Not Date.TryParse(ds1.Tables(0).Rows(0).Item("ValidityEnddate").ToString.Trim, sValidityEndDate) Then
                                    sValidityEndDate = Convert.ToDateTime("2030-12-31")
                                End If
                            Else
                                strName = GridView2.GetRowCellValue(rowHandle1, "UserName").ToString.Trim
                                sValidityStartDate = Convert.ToDateTime("2018-01-01")
                                sValidityEndDate = Convert.ToDateTime("2030-12-31")
                            End If
                            ' The user connection opened for the previous employee is stopped
                            ' here, so each employee gets a fresh one; in between, the field keeps
                            ' it open across SendUserInfo.
                            If (m_lSetUserCfgHandle <> -1) Then
                                '* end the Configuration Long Connection to set the user information and stop remote configuration, should be called when finishing calling NET_DVR_StartRemoteConfig
                                If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetUserCfgHandle) = True) Then
                                    m_lSetUserCfgHandle = -1
                                End If
                            End If

                            '**************************************************************************************
                            ' Remote set user information, first establish a Configuration Long Connection to set the device user information and then set the user information.
                            '**************************************************************************************
                            Dim struSendUrl As String = "PUT /ISAPI/AccessControl/UserInfo/SetUp?format=json"
                            ' The URL is copied into unmanaged ANSI memory for StartRemoteConfig
                            ' and freed after the send or on failure.
                            Dim ptrSendUrl As IntPtr = Marshal.StringToHGlobalAnsi(struSendUrl)
                            ' struSendUrl.Length counts characters, which for this ASCII URL
                            ' equals the byte count of the ANSI copy.
                            m_lSetUserCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(iPort, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrSendUrl, struSendUrl.Length, Nothing, IntPtr.Zero)
                            ' A negative handle means no connection; only this employee's user
                            ' upload is skipped, while the later passes end the whole upload on
                            ' the same failure.
                            If m_lSetUserCfgHandle < 0 Then
                                Marshal.FreeHGlobal(ptrSendUrl)
                                Continue For
                            End If
                            ' Called only with the connection open, and passed the normalised
                            ' employee number, the resolved name and dates, and the grid's card
                            ' number and password.
                            SendUserInfo(strEmployeeNo, strName, sValidityStartDate, sValidityEndDate, Privilege, Cardnumber, Password)

                            Marshal.FreeHGlobal(ptrSendUrl)
                        End If
                    Next

                    For j As Integer = 0 To selectedRows1.Length - 1
                        Dim rowHandle1 = selectedRows1(j)

                        If Not GridView2.IsGroupRow(rowHandle1) Then
                            Dim ds As New DataSet
                            Dim enrollNumber As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim
                            ' Card numbers come from the grid's Cardnumber cell here, not from
                            ' fptable as in the TrueFace branch.
                            Dim CardNumber As String = GridView2.GetRowCellValue(rowHandle1, "Cardnumber").ToString.Trim
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Card " & enrollNumber
                            XtraMasterTest.LabelControlCount.Text = "Uploading Card " & j + 1 & " of " & selectedRows1.Length
                            Application.DoEvents()

                            ' Only rows whose FingerNumber is "11" carry a card; other rows go
                            ' straight to the next row.
                            If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim <> "11" Then
                                Continue For
                            End If

                            ' Each card row opens its own connection, so any connection still held
                            ' in the field is stopped first.
                            If (m_lSetCardCfgHandle <> -1) Then
                                '**************************************************************************************
                                ' End the Configuration Long Connection to set the card and stop remote configuration.
                                '**************************************************************************************
                                If (CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetCardCfgHandle) = True) Then
                                    m_lSetCardCfgHandle = -1
                                End If

                            End If

                            '**************************************************************************************
                            ' Remote set card, first establish a Configuration Long Connection to set the device card information and then set the card information.
                            '**************************************************************************************
                            Dim struSendUrl As String = "PUT /ISAPI/AccessControl/CardInfo/SetUp?format=json"
                            Dim ptrSendUrl As IntPtr = Marshal.StringToHGlobalAnsi(struSendUrl)
                            m_lSetCardCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(iPort, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrSendUrl, struSendUrl.Length, Nothing, IntPtr.Zero)
                            If m_lSetCardCfgHandle < 0 Then
                                Marshal.FreeHGlobal(ptrSendUrl)
                                ' The whole upload ends at this point. Remaining employees and
                                ' devices are skipped, the session is logged out, and the closing
                                ' block re-enables the form and reports completion.
                                obj2.HikvisionLogOut(iPort)
                                GoTo UploadFinished
                            End If
                            ' Runs while the connection just opened is held in
                            ' m_lSetCardCfgHandle, which stays open until the next card row or the
                            ' next device stops it.
                            SendCardData(enrollNumber, CardNumber)

                            Marshal.FreeHGlobal(ptrSendUrl)

                        End If

                    Next


                    For j As Integer = 0 To selectedRows1.Length - 1
                        Dim rowHandle1 = selectedRows1(j)

                        If Not GridView2.IsGroupRow(rowHandle1) Then
                            Dim ds As New DataSet
                            Dim enrollNumber As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim
                            XtraMasterTest.LabelControlStatus.Text = "Uploading FP " & enrollNumber & " In DeviceId " & rowData
                            XtraMasterTest.LabelControlCount.Text = "Uploading FP " & j + 1 & " of " & selectedRows1.Length
                            Application.DoEvents()
                            ' FingerNumber must parse as a number here, since CType sits outside
                            ' any Try; values 0 through 10 are fingerprints, so "3" is sent while
                            ' "11" and "50" are skipped.
                            If CType(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim, Double) < 11 And CType(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim, Double) >= 0 Then


                                Dim fingerNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim)
                                Dim machineNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "EMachineNumber").ToString.Trim)
                                ' Fingerprint templates are read from Template_Tw rows tagged
                                ' HKSeries, using the enroll number before the normalisation
                                ' below.
                                Dim CommandText = "select Template_Tw from fptable where FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and DeviceType='HKSeries'"

                                If Common.servername = "Access" Then
                                    Dim dscmd As New OleDbDataAdapter(CommandText, Common.con1)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                    dscmd.Fill(ds)
                                Else
                                    Dim dscmd As New SqlDataAdapter(CommandText, Common.con)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                    dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                    dscmd.Fill(ds)
                                End If


                                ' Stops any fingerprint connection left from an earlier row;
                                ' unlike the user pass, the field is cleared even if the stop call
                                ' fails.
                                If (m_lSetFingerPrintCfgHandle <> -1) Then
                                    '* end the Configuration Long Connection to set the finger print information and stop remote configuration, should be called when finishing calling NET_DVR_StartRemoteConfig
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFingerPrintCfgHandle)
                                    m_lSetFingerPrintCfgHandle = -1

                                End If

                                ' enrollNumber is overwritten with the normalised value, so "0042"
                                ' becomes "42"; the fptable query above already ran with the
                                ' original text.
                                If IsNumeric(enrollNumber) Then
                                    enrollNumber = Convert.ToDouble(enrollNumber)
                                Else
                                    enrollNumber = enrollNumber
                                End If
                                '**************************************************************************************
                                ' Remote set finger print, first establish a Configuration Long Connection and then send the finger print data.
                                '**************************************************************************************
                                Dim struSendUrl As String = "POST /ISAPI/AccessControl/FingerPrintDownload?format=json"
                                Dim ptrSendUrl As IntPtr = Marshal.StringToHGlobalAnsi(struSendUrl)

                                ' A connection is opened per fingerprint row and closed again
                                ' after the send loop.
                                m_lSetFingerPrintCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(iPort, CHCNetSDK.NET_DVR_JSON_CONFIG, ptrSendUrl, struSendUrl.Length, Nothing, IntPtr.Zero)

                                If m_lSetFingerPrintCfgHandle < 0 Then
                                    Marshal.FreeHGlobal(ptrSendUrl)
                                    ' Like the card pass, a failed connection here ends the
                                    ' upload after logging out, and the closing block still runs.
                                    obj2.HikvisionLogOut(iPort)
                                    GoTo UploadFinished
                                End If

                                '*****************************send dwn info***********************************
                                Dim struFingerPrintCfg As New CFingerPrintCfgCfg()

                                struFingerPrintCfg.FingerPrintCfg = New CFingerPrintCfg
                                struFingerPrintCfg.FingerPrintCfg.employeeNo = enrollNumber
                                ' New Integer((1) - 1) {} has upper bound 0, one element, which is
                                ' then set to 1.
                                struFingerPrintCfg.FingerPrintCfg.enableCardReader = New Integer((1) - 1) {}
                                struFingerPrintCfg.FingerPrintCfg.enableCardReader(0) = 1
                                ' fingerPrintID is the FingerNumber itself, 0 to 10 after the
                                ' range check above.
                                struFingerPrintCfg.FingerPrintCfg.fingerPrintID = CType(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim, Integer)
                                struFingerPrintCfg.FingerPrintCfg.fingerType = "normalFP"
                                Dim strFingerPrintDate As String = Nothing
                                Dim myDataBLOB() As Byte

                                ' A missing row or empty value skips this fingerprint without
                                ' sending anything.
                                If ds.Tables(0).Rows.Count = 0 OrElse ds.Tables(0).Rows(0)(0).ToString.Trim = "" Then
                                    Continue For
                                End If
                                myDataBLOB = DirectCast(ds.Tables(0).Rows(0)(0), Byte())
                                Try
                                    ' The BLOB is sent as Base64 text, so 3 bytes become 4
                                    ' characters; if encoding fails, fingerData is left Nothing.
                                    strFingerPrintDate = Convert.ToBase64String(myDataBLOB)
                                Catch
                                    strFingerPrintDate = Nothing
                                End Try

                                struFingerPrintCfg.FingerPrintCfg.fingerData = strFingerPrintDate

                                ' DefaultValueHandling.Ignore drops properties at their default
                                ' value, so a Nothing fingerData or unset members are left out of
                                ' the JSON rather than sent as null.
                                Dim strFingerPrintCfgJson As String = JsonConvert.SerializeObject(struFingerPrintCfg, Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})

                                Dim sendptr As IntPtr = Marshal.StringToHGlobalAnsi(strFingerPrintCfgJson)

                                ' Reply buffer, zeroed first so PtrToStringAnsi stops at a
                                ' terminator inside the 1024 bytes when the device's reply is
                                ' shorter.
                                Dim sendbuffer As IntPtr = Marshal.AllocHGlobal(1024)

                                For b As Integer = 0 To (1024 - 1)                      'clear buffer
                                    Marshal.WriteByte(sendbuffer, b, 0)
                                Next
                                Dim iSendLoop As Integer = 0
                                Dim dwState As UInt32 = 0
                                ' The loop repeats only while the device answers NEEDWAIT,
                                ' sleeping 10 ms between resends; every other status ends it.
                                While True                          '*******loop begin*******
                                    ' Sends the JSON and reads the reply into sendbuffer; the
                                    ' length is the string's character count, which equals the
                                    ' ANSI byte count for ASCII content such as Base64.
                                    iSendLoop = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetFingerPrintCfgHandle, sendptr, CType(strFingerPrintCfgJson.Length, UInt32), sendbuffer, 1024, dwState)
                                    ' The reply is read on every pass but used only when the
                                    ' status is SUCCESS.
                                    Dim strRecvBuffer As String = Marshal.PtrToStringAnsi(sendbuffer)
                                    Select Case iSendLoop
                                        Case CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT
                                            Thread.Sleep(10)             'the device is still processing the data
                                        Case CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                                            Dim struFingerPrintStatus As New CFingerPrintStatusCfg()
                                            ' The reply is first read as a fingerprint status, and
                                            ' when that part is absent it is read again as a
                                            ' general response status.
                                            struFingerPrintStatus = JsonConvert.DeserializeObject(Of CFingerPrintStatusCfg)(strRecvBuffer)
                                            If (struFingerPrintStatus.FingerPrintStatus Is Nothing) Then
                                                Dim struResponseStatus As New CResponseStatus()
                                                struResponseStatus = JsonConvert.DeserializeObject(Of CResponseStatus)(strRecvBuffer)
                                                If (struResponseStatus.statusCode = 1) Then
                                                Else
                                                End If
                                            Else
                                                ' Exit For leaves after the first entry, so only the
                                                ' first reader status is looked at, and neither
                                                ' result changes the flow.
                                                For iFingerStatus As Integer = 0 To (struFingerPrintStatus.FingerPrintStatus.StatusList.Count - 1)
                                                    If struFingerPrintStatus.FingerPrintStatus.StatusList(iFingerStatus).cardReaderRecvStatus = 1 Then
                                                    Else
                                                    End If
                                                    Exit For
                                                Next
                                            End If
                                            ' A SUCCESS reply ends the loop once parsed, whatever
                                            ' its content.
                                            Exit While
                                        Case CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED
                                            Exit While
                                        Case CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION
                                            Exit While
                                        Case Else
                                            Exit While
                                    End Select
                                End While
                                ' The fingerprint connection is closed after every row, so each
                                ' fingerprint uses its own connection.
                                If (m_lSetFingerPrintCfgHandle <> -1) Then
                                    '* end the Configuration Long Connection to set the finger print information and stop remote configuration, should be called when finishing calling NET_DVR_StartRemoteConfig
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFingerPrintCfgHandle)
                                    m_lSetFingerPrintCfgHandle = -1

                                End If
                                ' The JSON copy, reply buffer and URL for this row are freed only
                                ' after the connection is stopped.
                                Marshal.FreeHGlobal(sendptr)
                                Marshal.FreeHGlobal(sendbuffer)

                                Marshal.FreeHGlobal(ptrSendUrl)


                            End If
                        End If
                    Next
                    For j As Integer = 0 To selectedRows1.Length - 1
                        Dim rowHandle1 = selectedRows1(j)

                        If Not GridView2.IsGroupRow(rowHandle1) Then
                            Dim ds As New DataSet
                            Dim enrollNumber As String = GridView2.GetRowCellValue(rowHandle1, "EnrollNumber").ToString.Trim
                            XtraMasterTest.LabelControlStatus.Text = "Uploading Face Template " & enrollNumber & " In DeviceId " & rowData
                            XtraMasterTest.LabelControlCount.Text = "Uploading Face " & j + 1 & " of " & selectedRows1.Length
                            Application.DoEvents()

                            ' Rows with FingerNumber "50" send a face template; other rows only
                            ' update the status labels.
                            If GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim = "50" Then


                                Dim struSendUrl As String = "PUT /ISAPI/Intelligent/FDLib/FDSetUp?format=json"

                                Dim ptrSendUrl As IntPtr = Marshal.StringToHGlobalAnsi(struSendUrl)

                                ' This call passes NET_DVR_FACE_DATA_RECORD instead of NET_DVR_JSON_CONFIG,
                                ' and the URL pointer is freed right after the connection is
                                ' opened.
                                m_lSetFaceCfgHandle = CHCNetSDK.NET_DVR_StartRemoteConfig(iPort, CHCNetSDK.NET_DVR_FACE_DATA_RECORD, ptrSendUrl, struSendUrl.Length, Nothing, IntPtr.Zero)
                                If m_lSetFaceCfgHandle = -1 Then
                                    Marshal.FreeHGlobal(ptrSendUrl)
                                    ' Only -1 counts as failure here, and it ends the upload
                                    ' the same way the card and fingerprint passes do.
                                    obj2.HikvisionLogOut(iPort)
                                    GoTo UploadFinished
                                End If
                                Marshal.FreeHGlobal(ptrSendUrl)

                                Dim struJsonDataCfg As New CSetFaceDataCond()
                                ' faceLibType and FDID are the same for every upload; only FPID
                                ' varies per employee.
                                struJsonDataCfg.faceLibType = "blackFD"
                                struJsonDataCfg.FDID = "1"
                                ' FPID links the face to the employee through the same employee
                                ' number that was sent in the user pass.
                                If IsNumeric(enrollNumber) Then
                                    struJsonDataCfg.FPID = Convert.ToDouble(enrollNumber)
                                Else
                                    struJsonDataCfg.FPID = enrollNumber
                                End If

                                '*****************************send dwn info***********************************
                                Dim strLocalFaceDataJson As String = JsonConvert.SerializeObject(struJsonDataCfg, Formatting.Indented, New JsonSerializerSettings With {.DefaultValueHandling = DefaultValueHandling.Ignore})
                                ' The condition JSON is copied into unmanaged ANSI memory and
                                ' referenced from the NET_DVR_JSON_DATA_CFG, which also carries
                                ' the picture pointer set below.
                                Dim ptrLocalFaceData As IntPtr = Marshal.StringToHGlobalAnsi(strLocalFaceDataJson)
                                Dim struFaceDataCfg As CHCNetSDK.NET_DVR_JSON_DATA_CFG
                                struFaceDataCfg = New CHCNetSDK.NET_DVR_JSON_DATA_CFG()
                                struFaceDataCfg.dwSize = CType(Marshal.SizeOf(struFaceDataCfg), UInt32)
                                struFaceDataCfg.lpJsonData = ptrLocalFaceData
                                ' dwJsonDataSize uses the string's character count, equal to the
                                ' ANSI byte count for ASCII JSON.
                                struFaceDataCfg.dwJsonDataSize = CType(strLocalFaceDataJson.Length, UInt32)

                                Try
                                    Dim fingerNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "FingerNumber").ToString.Trim)
                                    Dim machineNumber As Double = CDbl(GridView2.GetRowCellValue(rowHandle1, "EMachineNumber").ToString.Trim)
                                    Dim CommandText As String = "select Template_Face from fptable where FingerNumber=@FingerNumber and EMachineNumber=@EMachineNumber and EnrollNumber=@EnrollNumber and DeviceType='HKSeries'"

                                    If Common.servername = "Access" Then
                                        Dim dscmd As New OleDbDataAdapter(CommandText, Common.con1)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    Else
                                        Dim dscmd As New SqlDataAdapter(CommandText, Common.con)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@FingerNumber", fingerNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EMachineNumber", machineNumber)
                                        dscmd.SelectCommand.Parameters.AddWithValue("@EnrollNumber", enrollNumber)

                                        dscmd.Fill(ds)
                                    End If


                                    ' The picture size is read through late binding from the Byte
                                    ' array's Length; a missing row makes this throw, and the
                                    ' Catch ends the face send for this employee.
                                    struFaceDataCfg.dwPicDataSize = CType(ds.Tables(0).Rows(0)(0).Length, UInt32)
                                    Dim iLen As Integer = CType(struFaceDataCfg.dwPicDataSize, Integer)
                                    Dim bytes As Byte() = DirectCast(ds.Tables(0).Rows(0)(0), Byte())
                                    ' The template bytes are copied into unmanaged memory that
                                    ' lpPicData points to, freed after the Try whether or not the
                                    ' send succeeded.
                                    struFaceDataCfg.lpPicData = Marshal.AllocHGlobal(iLen)
                                    Marshal.Copy(bytes, 0, struFaceDataCfg.lpPicData, iLen)


                                    Dim ptrFaceDataCfg As IntPtr = Marshal.AllocHGlobal(CType(struFaceDataCfg.dwSize, Integer))
                                    ' fDeleteOld is False because the block was just allocated and
                                    ' holds no earlier structure.
                                    Marshal.StructureToPtr(struFaceDataCfg, ptrFaceDataCfg, False)

                                    ' Same 1024-byte zeroed reply buffer as in the fingerprint
                                    ' pass.
                                    Dim sendOutBuffer As IntPtr = Marshal.AllocHGlobal(1024)

                                    For b As Integer = 0 To (1024 - 1)                      'clear buffer
                                        Marshal.WriteByte(sendOutBuffer, b, 0)
                                    Next
                                    Dim iSendLoop As Integer = CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                                    Dim dwState As UInt32 = 0
                                    While True                          '*******loop begin*******
                                        ' The whole structure block is sent with dwSize as its
                                        ' length, and the JSON and picture travel through the
                                        ' pointers inside it.
                                        iSendLoop = CHCNetSDK.NET_DVR_SendWithRecvRemoteConfig(m_lSetFaceCfgHandle, ptrFaceDataCfg, struFaceDataCfg.dwSize, sendOutBuffer, 1024, dwState)
                                        Dim strRecvBuffer As String = Marshal.PtrToStringAnsi(sendOutBuffer)
                                        Select Case iSendLoop
                                            Case CHCNetSDK.NET_SDK_CONFIG_STATUS_NEEDWAIT
                                                Thread.Sleep(10)             'Wait: The device is configuring, please wait!
                                            Case CHCNetSDK.NET_SDK_CONFIG_STATUS_SUCCESS
                                                Dim struResponseStatus As New CResponseStatus()
                                                ' Only the general response status is parsed for
                                                ' faces, and its statusCode does not change the
                                                ' flow.
                                                struResponseStatus = JsonConvert.DeserializeObject(Of CResponseStatus)(strRecvBuffer)
                                                If (struResponseStatus.statusCode = 1) Then
                                                Else
                                                End If
                                                Exit While
                                            Case CHCNetSDK.NET_SDK_CONFIG_STATUS_FAILED
                                                Exit While
                                            Case CHCNetSDK.NET_SDK_CONFIG_STATUS_EXCEPTION
                                                Exit While
                                            Case Else
                                                Exit While
                                        End Select
                                    End While
                                    ' Stops the connection after the send; when an exception skips
                                    ' this point, the check after the Catch stops it instead.
                                    If (m_lSetFaceCfgHandle > 0) Then
                                        CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
                                        m_lSetFaceCfgHandle = -1
                                    End If
                                    Marshal.FreeHGlobal(ptrFaceDataCfg)
                                    Marshal.FreeHGlobal(sendOutBuffer)
                                Catch ex As Exception

                                End Try
                                ' Reached after both success and an exception, so the face
                                ' connection is stopped before the next row either way.
                                If (m_lSetFaceCfgHandle <> -1) Then
                                    CHCNetSDK.NET_DVR_StopRemoteConfig(m_lSetFaceCfgHandle)
                                    m_lSetFaceCfgHandle = -1
                                End If
                                ' Picture and JSON buffers are freed last, after the connection no
                                ' longer uses them.
                                Marshal.FreeHGlobal(struFaceDataCfg.lpPicData)
                                Marshal.FreeHGlobal(ptrLocalFaceData)

                            End If
                        End If

                    Next
                    ' One logout per HK device after all four passes; the GoTo paths log out
                    ' before jumping instead.
                    obj2.HikvisionLogOut(iPort)
                Else
                End If

            End If
        Next

        ' All controls are re-enabled and the cursor is restored whatever the individual results
        ' were. The connection failure paths above jump here after logging out.
UploadFinished:
        For Each ctlThis As Control In Me.Controls
            ctlThis.Enabled = True
        Next
        Me.Cursor = Cursors.Default
        XtraMasterTest.LabelControlStatus.Text = ""
        XtraMasterTest.LabelControlCount.Text = ""
        Application.DoEvents()
        ' Shown once per click, after every selected device has been handled or the upload has
        ' ended early.
        XtraMessageBox.Show(ulf, "<size=10>Task Completed</size>", "<size=9>Information</size>")
        Exit Sub
    End Sub

End Class
