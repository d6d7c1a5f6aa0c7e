Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports NetSDKCS
Imports dralaVia.AscDemo
Imports dralaVia.AscDemo.CHCNetSDK

''' <summary>
''' Runs a live attendance monitor: on load it reads the HKSeries and TrueFace rows of tblMachine,
''' logs in to each device and subscribes to its events, then shows every punch in a grid that is
''' rebuilt once it holds more than fifty rows. TrueFace devices go through NETClient with
''' AnalyzerDataCallBack as the picture callback, while the other devices go through deviceConnect,
''' which arms an alarm channel and routes messages through MsgCallback to ProcessCommAlarmACS or
''' ProcessFaceAlarmACS. Each decoder writes any picture under ./RealTimeImages and calls
''' saveattlogTrueFace or saveattlog, which resolve device and employee, choose IN or OUT, insert
''' into MachineRawPunch and MachineRawPunchAll, and pass successful inserts to
''' SaveTomachineRawPunch for attendance processing and SMS. Device callbacks arrive off the UI
''' thread, so SetText routes each display step through Invoke. The handle lists filled during Load
''' are what FormClosing uses to log every device out again.
''' </summary>
Public Class XtraRealTimePunchesUltra
    Dim TmpLED As String = ""
    ''' <summary>
    ''' Shared SQL Server command object; the save methods replace it with a new SqlCommand for each
    ''' insert instead of reusing its text or parameters.
    ''' </summary>
    Dim cmd As SqlCommand = New SqlCommand
    ''' <summary>
    ''' OleDb counterpart of cmd, used only when Common.servername is "Access"; it is likewise
    ''' replaced per insert.
    ''' </summary>
    Dim cmd1 As OleDbCommand = New OleDbCommand
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim adap As SqlDataAdapter
    Dim adapA As OleDbDataAdapter
    ''' <summary>
    ''' VerifyMode is never assigned here, so SetText always receives its default value for the
    ''' verify-mode argument.
    ''' </summary>
    Dim VerifyMode, PunchDate, PunchTime As String
    Dim Cn As Common
    Dim lFortifyHandle As Integer = -1
    ''' <summary>
    ''' Holds the MSGCallBack delegate registered with NET_DVR_SetDVRMessageCallBack_V50; keeping it
    ''' in a field keeps the delegate reachable by the garbage collector while native code can still
    ''' call it.
    ''' </summary>
    Private m_falarmData As MSGCallBack = Nothing
    Dim ShowData As String = Nothing
    ''' <summary>
    ''' Login handle of the TrueFace device currently being connected in Load; every nonzero handle
    ''' is also appended to m_LoginIDLS for logout.
    ''' </summary>
    Dim m_LoginID As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Last picture-subscription handle returned by RealLoadPicture; Load compares it with each new
    ''' login handle before subscribing.
    ''' </summary>
    Dim m_RealLoadID As IntPtr = IntPtr.Zero
    Dim m_Channel As Integer = 0
    Dim m_ID As Integer = 1
    Private Shared m_lLogNum As Integer = 0
    ''' <summary>
    ''' Shared so the delegate handed to RealLoadPicture stays referenced for the life of the
    ''' process; Load rebuilds it each time the form loads.
    ''' </summary>
    Private Shared m_AnalyzerDataCallBack As fAnalyzerDataCallBack
    ''' <summary>
    ''' One entry per device row that completes the Load loop: -1 for TrueFace rows, otherwise
    ''' whatever deviceConnect wrote back by reference.
    ''' </summary>
    Dim m_UserIDLS As New List(Of Integer)
    ''' <summary>
    ''' Every successful TrueFace login handle, logged out with NETClient.Logout when the form
    ''' closes.
    ''' </summary>
    Dim m_LoginIDLS As New List(Of IntPtr)
    ''' <summary>
    ''' Every successful TrueFace picture subscription, stopped with NETClient.StopLoadPic on close
    ''' before the logins are closed.
    ''' </summary>
    Dim m_RealLoadIDLS As New List(Of IntPtr)

    ''' <summary>
    ''' Running count of punches displayed by SetText; rebuilding the grid after fifty rows does not
    ''' reset it, so the label keeps counting past the rows visible.
    ''' </summary>
    Dim totalCount As Double = 0

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent because GridView1 only exists once the designer code has
        ' created it.
        Common.SetGridFont(GridView1, New Font("Tahoma", 10))
    End Sub

    ''' <summary>
    ''' Connects to every device and prepares the grid; all callbacks that feed the grid are
    ''' registered inside this handler.
    ''' </summary>
    Private Sub XtraRealTimePunchesUltra_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Created before the device loop because RealLoadPicture below receives this delegate as
        ' its picture callback.
        m_AnalyzerDataCallBack = New fAnalyzerDataCallBack(AddressOf AnalyzerDataCallBack)

        m_UserIDLS.Clear()

        ' Splits the form 80/20 between the grid panel and the picture panel, each picture taking
        ' a quarter of the side panel; a 1000-pixel form gives 800, 200 and two pictures 50 wide.
        SidePanel3.Width = Me.Width * 80 / 100
        SidePanel1.Width = Me.Width * 20 / 100
        PictureEdit.Width = SidePanel1.Width * 1 / 4
        PictureEdit1.Width = SidePanel1.Width * 1 / 4
        PictureEdit.Height = SidePanel1.Height
        PictureEdit1.Height = SidePanel1.Height
        ' Lets the resized layout paint before the blocking database query and device logins that
        ' follow.
        Application.DoEvents()
        Cn = New Common
        ' Runs before any device is logged in below, so it finishes before any device callback can
        ' fire.
        Common.loadEmp()
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' These locals shadow the fields of the same names, so the device query leaves the
        ' class-level adapters untouched.
        Dim adap As SqlDataAdapter
        Dim adapA As OleDbDataAdapter
        Dim ds As New DataSet
        Dim strSql1 As String
        ' Only device rows of these two types are loaded; servername "Access" selects the OleDb
        ' connection con1, anything else the SqlClient connection con.
        strSql1 = "select * from tblMachine where DeviceType in ('HKSeries','TrueFace')"
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(strSql1, Common.con1)
            adapA.Fill(ds)
        Else
            adap = New SqlDataAdapter(strSql1, Common.con)
            adap.Fill(ds)
        End If

        If ds.Tables(0).Rows.Count = 0 Then
            ' Close raises FormClosing, which asks its confirmation question here too; the loop
            ' below then runs zero times and the grid is still set up.
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No device present in Device Master</size>", "<size=9>ULtra</size>")
            Me.Close()
        End If

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            ' LOCATION is the address passed to both login paths, commkey is passed as the second
            ' argument of the TrueFace login, and HLogin/HPassword are used only for non-TrueFace
            ' rows.
            Dim DeviceAdd As String = ds.Tables(0).Rows(i)("LOCATION").ToString.Trim
            Dim commkey As String = ds.Tables(0).Rows(i)("commkey").ToString.Trim
            Dim userName As String = ds.Tables(0).Rows(i)("HLogin").ToString.Trim
            Dim pwd As String = ds.Tables(0).Rows(i)("HPassword").ToString.Trim
            Dim HDeviceType As String = ds.Tables(0).Rows(i)("DeviceType").ToString.Trim

            ' Stays -1 for TrueFace rows, because only deviceConnect writes it back by reference.
            Dim m_UserID As Integer = -1

            If HDeviceType.Trim = "TrueFace" Then
                Dim DeviceInfo_info_Ultra As New NET_DEVICEINFO_Ex()

                ' TrueFace logins take their user name and password from My.Settings rather than
                ' from the row, so all TrueFace devices share one credential pair.
                m_LoginID = NETClient.LoginWithHighLevelSecurity(DeviceAdd, commkey, My.Settings.TrueFaceUserName, My.Settings.TrueFacePassword, EM_LOGIN_SPAC_CAP_TYPE.TCP, IntPtr.Zero, DeviceInfo_info_Ultra)


                ' A zero handle means the login failed; the row is skipped before any list is
                ' touched, so it adds nothing to m_UserIDLS either.
                If IntPtr.Zero = m_LoginID Then
                    Continue For
                End If
                m_LoginIDLS.Add(m_LoginID)
                ' Subscription is skipped only when the new login handle equals the last
                ' subscription handle; on the first row m_RealLoadID is still zero and the login
                ' handle is not, so it subscribes.
                If m_LoginID <> m_RealLoadID Then
                    m_ID = 1

                    ' The login handle is also passed as the user-data pointer, so
                    ' AnalyzerDataCallBack receives it back as dwUser; m_AnalyzerDataCallBack must
                    ' already exist at this point.
                    m_RealLoadID = NETClient.RealLoadPicture(m_LoginID, 0, 1, True, m_AnalyzerDataCallBack, m_LoginID, IntPtr.Zero)
                    ' A failed subscription skips the row after its login was recorded, so the
                    ' login is still closed on exit but the row adds no entry to m_UserIDLS.
                    If IntPtr.Zero = m_RealLoadID Then
                        Continue For
                    End If
                    m_RealLoadIDLS.Add(m_RealLoadID)
                End If

            Else
                ' deviceConnect writes the device user id into m_UserID through its ByRef
                ' parameter, and shows its own message boxes on failure.
                Call deviceConnect(DeviceAdd, userName, pwd, m_UserID)
            End If

            ' Reached by every non-TrueFace row and by TrueFace rows whose login and subscription
            ' succeeded; duplicates are collapsed later with Distinct.
            m_UserIDLS.Add(m_UserID)


        Next

        ' Starts the display count at zero for this session.
        totalCount = 0
        lblTotal.Text = "Total : 0"


        SetupLogListview()


    End Sub

    ''' <summary>
    ''' Native picture callback for TrueFace devices, called on an SDK thread; it handles only
    ''' access-control events and returns 1 on every path, including after an exception, so no
    ''' exception crosses back into the native caller.
    ''' </summary>
    Private Function AnalyzerDataCallBack(lAnalyzerHandle As IntPtr, dwEventType As UInt32, pEventInfo As IntPtr, pBuffer As IntPtr, dwBufSize As UInt32, dwUser As IntPtr, nSequence As Integer, reserved As IntPtr) As Integer
        Try
            Select Case dwEventType
                Case EM_EVENT_IVS_TYPE.EVENT_IVS_ACCESS_CTL
                    ' Copies the unmanaged event structure into a managed value before any field
                    ' is read.
                    Dim AccessCtl As NET_A_DEV_EVENT_ACCESS_CTL_INFO = CType(Marshal.PtrToStructure(pEventInfo, GetType(NET_A_DEV_EVENT_ACCESS_CTL_INFO)), NET_A_DEV_EVENT_ACCESS_CTL_INFO)
                    Dim FirstPicPath As String = ""
                    Dim OpenMethod As String
                    Dim Status As String = "True"
                    Dim ThermometryUnit As String = ""
                    Dim DeviceIP As String = "VisibleLightPic"
                    Dim time As DateTime

                    Dim lvitem As New ListViewItem()
                    ' The time comes from parsing the text form of the UTC structure; if that text
                    ' is not a valid date, Convert throws and the outer Catch drops the whole
                    ' event.
                    time = Convert.ToDateTime(AccessCtl.UTC.ToString)
                    lvitem.Text = AccessCtl.szUserID
                    lvitem.SubItems.Add(AccessCtl.szCardNo)

                    ' Uses the UTC time only when year, month and day are all nonzero, otherwise
                    ' the file time of the attached picture.
                    If AccessCtl.UTC.dwYear.Equals(0) = False AndAlso AccessCtl.UTC.dwMonth.Equals(0) = False AndAlso AccessCtl.UTC.dwDay.Equals(0) = False Then
                        lvitem.SubItems.Add(time)
                    Else
                        lvitem.SubItems.Add(AccessCtl.stuFileInfo.stuFileTime.ToString())

                    End If


                    Dim sb As StringBuilder = New StringBuilder().Append("Channel:").Append(AccessCtl.nChannelID).Append(",").Append("Method:")
                    Select Case AccessCtl.emOpenMethod
                        Case EM_A_NET_ACCESS_DOOROPEN_METHOD.NET_ACCESS_DOOROPEN_METHOD_CARD
                            OpenMethod = "Card"
                        Case EM_A_NET_ACCESS_DOOROPEN_METHOD.NET_ACCESS_DOOROPEN_METHOD_FACE_RECOGNITION
                            OpenMethod = "Face recognition"
                        Case EM_A_NET_ACCESS_DOOROPEN_METHOD.NET_ACCESS_DOOROPEN_METHOD_FINGERPRINT
                            OpenMethod = "Fingerprint"
                        Case EM_A_NET_ACCESS_DOOROPEN_METHOD.NET_ACCESS_DOOROPEN_METHOD_REMOTE
                            OpenMethod = "Remote"
                        Case Else
                            OpenMethod = "Unknown"
                    End Select

                    sb.Append("Status:")
                    If AccessCtl.bStatus Then
                        Status = "True"

                    Else
                        Status = "False"
                    End If


                    ' A picture is written only when the SDK handed over a non-null buffer with a
                    ' positive size.
                    If Not (IntPtr.Zero = pBuffer) AndAlso dwBufSize > 0 Then
                        Try
                            Dim SpaceBytes As Byte()
                            ' The upper bound is dwBufSize - 1, so the array holds exactly
                            ' dwBufSize bytes.
                            SpaceBytes = New Byte(dwBufSize - 1) {}


                            Marshal.Copy(pBuffer, SpaceBytes, 0, CType(dwBufSize, Integer))


                            ' The name adds 330 minutes to the event time, writes seconds as 00
                            ' and appends the trimmed user id; an event at 09:15:42 for user 17
                            ' gets 1445 as hour and minute, then 00, then "-17".
                            Dim file_name As String = time.AddMinutes(330).ToString("yyyyMMddHHmm00") + "-" + AccessCtl.szUserID.ToString().Trim()
                            ' FirstPicPath is set before the write, so it still reaches the save
                            ' call when the write fails; SetText checks File.Exists before loading
                            ' it.
                            FirstPicPath = String.Format("./RealTimeImages/{0}.jpg", file_name)
                            Using FS As FileStream = New FileStream(FirstPicPath, FileMode.Create)

                                Dim length As Int32 = SpaceBytes.Length
                                FS.Write(SpaceBytes, 0, length)
                                FS.Close()
                                FS.Dispose()
                            End Using
                        Catch ex As Exception
                        End Try
                    End If
                    For nloop As Integer = 0 To AccessCtl.nImageInfoCount - 1

                    Next

                    ' A blank user id is saved as "Visitor"; the serial number szSN is passed as
                    ' the device key, which saveattlogTrueFace matches against
                    ' tblMachine.MAC_ADDRESS.
                    If Not AccessCtl.szUserID.Trim = "" Then
                        ' Active is passed as 0, which passes the member check Active <> "False"
                        ' but not the visitor check Active = "True", so TrueFace visitors are
                        ' displayed without being inserted.
                        saveattlogTrueFace(AccessCtl.szUserID, time, FirstPicPath, "", "", "", "", AccessCtl.szSN.ToString.Trim, AccessCtl.szCardNo, 0, AccessCtl.bStatus)

                    Else
                        saveattlogTrueFace("Visitor", time, FirstPicPath, "", "", "", "", AccessCtl.szSN.ToString().Trim(), AccessCtl.szCardNo, 0, AccessCtl.bStatus)

                    End If

            End Select
            Return 1
        Catch ex As Exception
            Return 1

        End Try


    End Function

    ''' <summary>
    ''' Only the grid panel and the pictures are resized; SidePanel1 keeps the width set in Load and
    ''' the pictures are sized from it.
    ''' </summary>
    Private Sub XtraRealTimePunchesUltra_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        SidePanel3.Width = Me.Width * 80 / 100
        PictureEdit.Width = SidePanel1.Width * 1 / 4
        PictureEdit1.Width = SidePanel1.Width * 1 / 4
        PictureEdit.Height = SidePanel1.Height
        PictureEdit1.Height = SidePanel1.Height

    End Sub

    ''' <summary>
    ''' Answering No sets e.Cancel, so the form stays open and every device stays logged in; Yes
    ''' logs out both SDK families before the form closes.
    ''' </summary>
    Private Sub XtraRealTimePunchesUltra_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Are you sure to stop Real Time Monitor?</size>", "<size=9>Confirmation</size>", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then


            ' Distinct logs each user id out once; several TrueFace rows all contribute -1, which
            ' collapses to a single call, and the returned Boolean is not checked.
            Dim UserIDArray As Integer() = m_UserIDLS.Distinct.ToArray
            For i As Integer = 0 To UserIDArray.Length - 1
                Dim logout As Boolean = CHCNetSDK.NET_DVR_Logout_V30(UserIDArray(i))

            Next

            ' Picture subscriptions are stopped before the logins they were opened on are closed;
            ' any exception is swallowed so the form still closes.
            Try
                For Each RealLoadID As IntPtr In m_RealLoadIDLS
                    NETClient.StopLoadPic(RealLoadID)
                Next
                For Each LoginID As IntPtr In m_LoginIDLS
                    NETClient.Logout(LoginID)
                Next
            Catch ex As System.Exception
            End Try

        Else
            e.Cancel = True
            Return
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds an empty 13-column table and binds it to the grid, discarding every displayed row;
    ''' Load, the Clear button and SetText call it.
    ''' </summary>
    Private Sub SetupLogListview()
        GridControl1.DataSource = Nothing
        Dim tab As New DataTable
        ' The order of these Add calls fixes the column indexes that the width settings below and
        ' SetText use; GridView1_RowStyle reads "Mask Status" and "IsAbnomal" by name instead.
        tab.Columns.Add("No")
        tab.Columns.Add("EnrollNo")
        tab.Columns.Add("Paycode")
        tab.Columns.Add("Name")
        tab.Columns.Add("Punch Date")
        tab.Columns.Add("Punch Time")
        tab.Columns.Add("IP/Serial No")
        tab.Columns.Add("DevID")
        tab.Columns.Add("Mask Status")
        tab.Columns.Add("IsAbnomal")
        tab.Columns.Add("Temp C")
        tab.Columns.Add("Temp F")
        tab.Columns.Add("Card No")

        Dim ds As New DataSet
        ds.Tables.Add(tab)
        GridControl1.DataSource = tab

        ' Widths are set by index, so they rely on the grid having generated its columns from the
        ' table just bound.
        GridView1.Columns(0).Width = 50
        GridView1.Columns(1).Width = 100
        GridView1.Columns(2).Width = 100
        GridView1.Columns(6).Width = 100
        GridView1.Columns(7).Width = 50
        GridView1.Columns(8).Width = 100

    End Sub


    ''' <summary>
    ''' Coordinate pair nested inside the temperature event of the ISAPI JSON alarm.
    ''' </summary>
    Public Class RegionCoordinates
        Public Property positionX As Integer
        Public Property positionY As Integer
    End Class

    ''' <summary>
    ''' Shape of the FaceTemperatureMeasurementEvent object in the JSON alarm text; Json.NET fills
    ''' these properties by matching their names against the JSON keys.
    ''' </summary>
    Public Class FaceTemperatureMeasurementEvent
        Public Property deviceName As String

        Public Property serialNo As Integer

        Public Property thermometryUnit As String

        Public Property currTemperature As Single

        Public Property isAbnomalTemperature As Boolean
        Public Property RegionCoordinates As RegionCoordinates
        Public Property remoteCheck As Boolean

        Public Property mask As String

        Public Property visibleLightContentID As String

        Public Property thermalContentID As String
    End Class

    ''' <summary>
    ''' Top-level object of the ISAPI alarm JSON read by ProcessFaceAlarmACS; dateTime stays a
    ''' string and is parsed there with Convert.ToDateTime.
    ''' </summary>
    Public Class FaceAlarmInfo
        Public Property ipAddress As String

        Public Property ipv6Address As String

        Public Property portNo As Integer

        Public Property protocol As String

        Public Property macAddress As String

        Public Property channelID As Integer

        Public Property dateTime As String

        Public Property activePostCount As Integer

        Public Property eventType As String

        Public Property eventState As String

        Public Property eventDescription As String
        Public Property FaceTemperatureMeasurementEvent As FaceTemperatureMeasurementEvent
    End Class

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside the '...' literals of the concatenated
    ''' SQL: a'b becomes a''b; Nothing is returned unchanged and concatenates as empty text.
    ''' </summary>
    Private Function SqlStr(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Stores and displays one TrueFace punch: looks up the device by serial number, shifts the
    ''' time by the device's TimeZone offset, resolves IN/OUT and the employee, inserts into both
    ''' punch tables, then updates the grid through SetText.
    ''' </summary>
    Public Sub saveattlogTrueFace(ByVal EnrollNumber As String, ByVal punchtime As DateTime, ByVal LightPath As String, ByVal ThermalPath As String, ByVal MaskWear As String _
        , ByVal TeperatureStatus As String, ByVal fCurrTemperature As String, ByVal DeviceIpfromData As String, ByVal CardNo As String _
        , ByVal Active As String, ByVal pStatus As Boolean)

        Dim EnrollNo As String
        Dim DeviceId As String
        Dim InOut As String
        Dim dr As DataRow
        Dim EmpName As String
        Dim EmpId As Integer
        Dim BranchName As String

        Dim PayCode As String
        Dim VehicleNo As String
        Dim EmployeeMobileNo As String
        Dim ISROUNDTHECLOCKWORK As String

        ' With an Access database each save first pauses 70 ms on the calling thread.
        If Common.servername = "Access" Then
            Threading.Thread.Sleep(70)
        End If

        Dim con As SqlConnection
        Dim con1 As OleDbConnection

        ' Only the connection for the active database is created; the other stays Nothing, so
        ' every later use of con or con1 sits behind the same servername test.
        If Common.servername = "Access" Then
            con1 = New OleDbConnection(Common.ConnectionString)
        Else
            con = New SqlConnection(Common.ConnectionString)
        End If

        Try
            ' Plays the alert sound when the temperature status is "Yes"; a missing file or audio
            ' failure is ignored.
            If TeperatureStatus.Trim = "Yes" Then
                My.Computer.Audio.Play("./tempExSound.wav")
            End If

        Catch ex As Exception
        End Try

        ' Numeric enroll numbers are zero-padded to 12 digits, so "123" becomes "000000000123";
        ' other text such as "Visitor" passes through unchanged. A value IsNumeric accepts but
        ' Int64 parsing rejects, such as one with a decimal point, throws out of the method.
        If IsNumeric(EnrollNumber) Then
            EnrollNo = Convert.ToInt64(EnrollNumber).ToString("000000000000")
        Else
            EnrollNo = EnrollNumber
        End If
        ' Defaults used when no tblMachine row matches: DeviceId "1" and BranchName "8", the
        ' latter passed to Common.GetMinute below.
        DeviceId = "1"
        InOut = ""
        Dim AllowVisitor As String = "Y"
        Dim BranchCode As String = ""
        Dim CompanyCode As String = ""
        EmployeeMobileNo = ""
        EmpName = ""
        PayCode = ""
        ISROUNDTHECLOCKWORK = ""
        VehicleNo = ""

        BranchName = "8"

        ' Matches the device on MAC_ADDRESS using the identifier from the event; on a match
        ' DeviceIpfromData is replaced with the row's LOCATION, so the grid shows that value.
        Dim selectCmnd As String = ("SELECT LOCATION,ID_NO, IN_OUT, LEDIP,branch,TimeZone from tblMachine where MAC_ADDRESS='" & SqlStr(DeviceIpfromData) & "'")
        Dim ds1 As New DataSet
        If Common.servername = "Access" Then
            adapA = New OleDbDataAdapter(selectCmnd, con1)
            adapA.Fill(ds1)
        Else
            adap = New SqlDataAdapter(selectCmnd, con)
            adap.Fill(ds1)
        End If

        If ds1.Tables(0).Rows.Count > 0 Then
            DeviceId = ds1.Tables(0).Rows(0)("ID_NO").ToString.Trim
            InOut = ds1.Tables(0).Rows(0)("IN_OUT").ToString.Trim
            BranchCode = ds1.Tables(0).Rows(0)("branch").ToString.Trim
            DeviceIpfromData = ds1.Tables(0).Rows(0)("LOCATION").ToString.Trim
            BranchName = ds1.Tables(0).Rows(0)("TimeZone").ToString.Trim
        End If

        ' The value GetMinute returns for the row's TimeZone is added to the punch time as
        ' minutes, before the IN/OUT count, the inserts and the display all use it.
        Dim MinuteDiff As Double = Common.GetMinute(BranchName)
        punchtime = Convert.ToDateTime(punchtime).AddMinutes(MinuteDiff)

        If EnrollNo <> "Visitor" Then
            ' For IN_OUT "B" the direction comes from how many punches this card already has on
            ' the same date: an even count, including zero, gives "I" and an odd count "O", so
            ' three earlier punches make this one "O".
            If InOut.Trim = "B" Then
                Dim table As New DataSet
                Dim strSql As String

                If Common.servername = "Access" Then
                    ' Access compares dates with FORMAT and SQL Server with CONVERT style 23; both
                    ' produce yyyy-MM-dd to match the shifted punch date.
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = '" & SqlStr(EnrollNo) & "' and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" & punchtime.ToString("yyyy-MM-dd") & "'"
                    Dim adp As OleDbDataAdapter
                    adp = New OleDbDataAdapter(strSql, con1)
                    adp.Fill(table)
                Else
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = '" & SqlStr(EnrollNo) & "' and convert(varchar, OFFICEPUNCH, 23) = '" & punchtime.ToString("yyyy-MM-dd") & "'"
                    Dim adp As SqlDataAdapter
                    adp = New SqlDataAdapter(strSql, con)
                    adp.Fill(table)
                End If

                ' The count is compared as a number through late binding; zero is caught here,
                ' though the Mod test below would also give "I".
                If table.Tables(0).Rows(0)(0) = 0 Then
                    InOut = "I"
                Else
                    If table.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                        InOut = "I"
                    Else
                        InOut = "O"
                    End If
                End If
            End If

            ' Rows.Find needs a primary key on EmpNonAdminGrp, and the padded EnrollNo must equal
            ' that key value; a miss leaves name, paycode and EmpId at their defaults.
            dr = Common.EmpNonAdminGrp.Rows.Find(EnrollNo)

            If Not dr Is Nothing Then
                EmpName = dr("EMPNAME").ToString.Trim
                EmpId = dr("Id")
                CompanyCode = dr("COMPANYCODE").ToString.Trim
                EmployeeMobileNo = dr("TELEPHONE1").ToString.Trim

                ' Under Access the columns are read by table-qualified names, under SQL Server by
                ' plain names, so both result shapes must keep these column names.
                If Common.servername = "Access" Then
                    PayCode = dr("tblemployee.Paycode").ToString.Trim
                    ISROUNDTHECLOCKWORK = dr("tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK").ToString.Trim
                Else
                    PayCode = dr("Paycode").ToString.Trim
                    ISROUNDTHECLOCKWORK = dr("ISROUNDTHECLOCKWORK").ToString.Trim
                End If
            End If
            ' Becomes True only when the MachineRawPunch insert fails with an error other than a
            ' duplicate key; that suppresses the follow-up processing below.
            Dim HasNotificationSent As Boolean = False

            ' A punch is stored only when the enroll number is not blank, "0" or "NotAuthorized",
            ' Active is not "False" and pStatus is True; VB And evaluates all of these tests.
            If Not EnrollNumber = "" And Not EnrollNumber = "0" And EnrollNumber <> "NotAuthorized" And Active <> "False" And pStatus = True Then

                ' Seconds are written as 00, so two punches by one card in the same minute produce
                ' the same OFFICEPUNCH value; the handlers below ignore duplicate-key errors from
                ' this insert.
                Dim selectCmnd1 As String = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " & _
                        "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:00") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "

                Dim selectRaw As String = ""
                ' AllowSeconds "Y" keeps the seconds in MachineRawPunchAll only; MachineRawPunch
                ' is always truncated to the minute.
                If Common.AllowSeconds = "Y" Then
                    selectRaw = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " &
                        "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "' ,'" & SqlStr(CardNo) & "') "
                Else
                    selectRaw = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " &
                         "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:00") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "
                End If
                ' Both inserts share one opened connection; a duplicate in the first leaves
                ' HasNotificationSent False, so follow-up processing still runs for a repeated
                ' punch.
                Try
                    If Common.servername = "Access" Then
                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If

                        Try
                            cmd1 = New OleDbCommand(selectCmnd1, con1)
                            cmd1.ExecuteNonQuery()

                        Catch ex As Exception
                            ' Duplicates are recognised from the exception text: "duplicate
                            ' values" for Access, "Violation of PRIMARY KEY constraint" for SQL
                            ' Server; any other error is logged and stops the follow-up.
                            If Not ex.ToString.Contains("duplicate values") Then
                                TraceServiceText(ex.ToString + ";" + selectCmnd1)
                                HasNotificationSent = True
                            End If
                        End Try

                        ' A failure in the second table is only logged and does not change
                        ' HasNotificationSent.
                        Try
                            cmd1 = New OleDbCommand(selectRaw, con1)
                            cmd1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If

                        Try
                            cmd = New SqlCommand(selectCmnd1, con)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                                TraceServiceText(ex.ToString + ";" + selectCmnd1)
                                HasNotificationSent = True
                            End If
                        End Try

                        Try
                            cmd = New SqlCommand(selectRaw, con)
                            cmd.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    ' Reached when opening the connection fails or another exception escapes the
                    ' inner blocks; it applies the SQL Server duplicate text test to either
                    ' provider.
                    If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                        TraceServiceText(ex.ToString + ";" + selectCmnd1)
                        HasNotificationSent = True
                    End If

                End Try

                ' Under Access the follow-up runs on a new thread whose lambda captures these
                ' locals; under SQL Server it runs inline, so this method returns only after
                ' processing and SMS finish.
                If HasNotificationSent = False Then
                    If Common.servername = "Access" Then
                        Dim thr3 As New System.Threading.Thread(Sub() SaveTomachineRawPunch(EnrollNo, punchtime, DeviceId, InOut, PayCode,
                            fCurrTemperature, MaskWear, TeperatureStatus, EmployeeMobileNo, EmpId,
                            ISROUNDTHECLOCKWORK, VehicleNo, EmpName, CardNo))
                        thr3.Start()

                        thr3.IsBackground = True
                    Else
                        SaveTomachineRawPunch(EnrollNo, punchtime, DeviceId, InOut, PayCode, _
                      fCurrTemperature, MaskWear, TeperatureStatus, EmployeeMobileNo, EmpId, _
                      ISROUNDTHECLOCKWORK, VehicleNo, EmpName, CardNo)
                    End If

                End If

            End If

            ' A failed pStatus is displayed with MinorType 8, which SetText shows as "Validity
            ' Expired" and the row style paints red.
            If pStatus = True Then
                SetText(EnrollNo, PayCode, EmpName, VerifyMode, punchtime, DeviceIpfromData, DeviceId, EmpId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, 0)

            Else
                SetText(EnrollNo, PayCode, EmpName, VerifyMode, punchtime, DeviceIpfromData, DeviceId, EmpId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, 8)

            End If

        Else
            If AllowVisitor <> "Y" Then
                If Common.servername = "Access" Then
                    con1.Dispose()
                Else
                    con.Dispose()
                End If
                Exit Sub
            End If

            ' Visitor punches are inserted only when Active is "True", with CARDNO 'Visitor' and
            ' full seconds; a failure of the first insert jumps to the outer Catch and skips the
            ' second.
            If Active = "True" Then

                Dim selectCmnd1 As String = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[MC_NO],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " & "values('" & "Visitor" & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & SqlStr(DeviceId) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "
                Dim selectRaw As String = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[MC_NO],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " & _
                "values('" & "Visitor" & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & SqlStr(DeviceId) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' )"
                Try
                    If Common.servername = "Access" Then
                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(selectCmnd1, con1)
                        cmd1.ExecuteNonQuery()

                        Try
                            cmd1 = New OleDbCommand(selectRaw, con1)
                            cmd1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If

                        cmd = New SqlCommand(selectCmnd1, con)
                        cmd.ExecuteNonQuery()

                        Try
                            cmd = New SqlCommand(selectRaw, con)
                            cmd.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    TraceServiceText(ex.ToString + ";" + selectCmnd1)
                End Try
            End If

            ' Visitors always show as "Not registered" with a blank paycode and MinorType 0.
            SetText(EnrollNo, "", "Not registered", VerifyMode, punchtime, DeviceIpfromData, DeviceId, EmpId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, 0)
        End If
        ' Disposes whichever connection was created; the early visitor exit above does the same
        ' before returning.
        If Common.servername = "Access" Then
            con1.Dispose()
        Else
            con.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Signature must match SetText exactly, because SetText passes itself through this delegate to
    ''' Invoke.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal EnrNum As String, ByVal Paycode As String, ByVal name As String, ByVal verifymode As String, ByVal PunchDate As DateTime, ByVal machine As String, ByVal deviceId As String, ByVal EId As Integer, ByVal LightPath As String, ByVal ThermalPath As String, ByVal MaskWear As String, ByVal TeperatureStatus As String, ByVal fCurrTemperature As String, ByVal CardNo As String, ByVal MinorType As Integer)

    ''' <summary>
    ''' Stores and displays one punch from the ProcessCommAlarmACS or ProcessFaceAlarmACS decoders;
    ''' unlike the TrueFace variant it reads the device from Common.MachineNonAdminUltra by IP,
    ''' honours the row's AlowVisitor flag and withholds MinorType 8 from storage.
    ''' </summary>
    Public Sub saveattlog(ByVal EnrollNumber As String, ByVal punchtime As DateTime, ByVal LightPath As String, ByVal ThermalPath As String, ByVal MaskWear As String _
        , ByVal TeperatureStatus As String, ByVal fCurrTemperature As String, ByVal DeviceIpfromData As String, ByVal CardNo As String, ByVal MinorType As Integer)

        Dim EnrollNo As String
        Dim DeviceId As String
        Dim InOut As String

        If Common.servername = "Access" Then
            Threading.Thread.Sleep(70)
        End If

        Dim con As SqlConnection
        Dim con1 As OleDbConnection

        If Common.servername = "Access" Then
            con1 = New OleDbConnection(Common.ConnectionString)
        Else
            con = New SqlConnection(Common.ConnectionString)
        End If

        Try
            If TeperatureStatus.Trim = "Yes" Then
                My.Computer.Audio.Play("./tempExSound.wav")
            End If

        Catch ex As Exception
        End Try

        If IsNumeric(EnrollNumber) Then
            EnrollNo = Convert.ToInt64(EnrollNumber).ToString("000000000000")
        Else
            EnrollNo = EnrollNumber
        End If

        ' The device id starts blank here, not "1", but it is always overwritten from the row read
        ' below.
        DeviceId = ""
        InOut = ""
        Dim AllowVisitor As String = "Y"
        Dim BranchCode As String = ""
        Dim CompanyCode As String = ""
        Dim EmployeeMobileNo As String = ""
        Dim EmpName As String = ""
        Dim PayCode As String = ""
        Dim ISROUNDTHECLOCKWORK As String = ""
        Dim VehicleNo As String = ""
        Dim EmpId As Integer

        ' The device must exist in MachineNonAdminUltra under this IP; if Find returns Nothing,
        ' reading a field throws out of this method and the punch is neither stored nor shown.
        Dim dr As DataRow = Common.MachineNonAdminUltra.Rows.Find(DeviceIpfromData)
        DeviceId = dr("ID_NO").ToString.Trim
        InOut = dr("IN_OUT").ToString.Trim
        AllowVisitor = dr("AlowVisitor").ToString.Trim


        ' Same direction and employee lookup as in saveattlogTrueFace, keyed on the padded enroll
        ' number.
        If EnrollNo <> "Visitor" Then
            If InOut.Trim = "B" Then
                Dim table As New DataSet
                Dim strSql As String

                If Common.servername = "Access" Then
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = '" & SqlStr(EnrollNo) & "' and FORMAT(OFFICEPUNCH, 'yyyy-MM-dd') = '" & punchtime.ToString("yyyy-MM-dd") & "'"
                    Dim adp As OleDbDataAdapter
                    adp = New OleDbDataAdapter(strSql, con1)
                    adp.Fill(table)
                Else
                    strSql = "select count (CARDNO) from MachineRawPunch where CARDNO = '" & SqlStr(EnrollNo) & "' and convert(varchar, OFFICEPUNCH, 23) = '" & punchtime.ToString("yyyy-MM-dd") & "'"
                    Dim adp As SqlDataAdapter
                    adp = New SqlDataAdapter(strSql, con)
                    adp.Fill(table)
                End If

                If table.Tables(0).Rows(0)(0) = 0 Then
                    InOut = "I"
                Else
                    If table.Tables(0).Rows(0)(0) Mod 2 = 0 Then
                        InOut = "I"
                    Else
                        InOut = "O"
                    End If
                End If
            End If

            dr = Common.EmpNonAdminGrp.Rows.Find(EnrollNo)

            If Not dr Is Nothing Then
                EmpName = dr("EMPNAME").ToString.Trim
                EmpId = dr("Id")
                CompanyCode = dr("COMPANYCODE").ToString.Trim
                EmployeeMobileNo = dr("TELEPHONE1").ToString.Trim

                If Common.servername = "Access" Then
                    PayCode = dr("tblemployee.Paycode").ToString.Trim
                    ISROUNDTHECLOCKWORK = dr("tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK").ToString.Trim
                Else
                    PayCode = dr("Paycode").ToString.Trim
                    ISROUNDTHECLOCKWORK = dr("ISROUNDTHECLOCKWORK").ToString.Trim
                End If
            End If
            Dim HasNotificationSent As Boolean = False


            ' Storage requires a real enroll number and any MinorType except 8; MinorType 8
            ' punches are still displayed below.
            If Not EnrollNumber = "" And Not EnrollNumber = "0" And EnrollNumber <> "NotAuthorized" And Not MinorType = 8 Then

                Dim selectCmnd1 As String = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " & "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:00") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "

                Dim selectRaw As String = ""
                If Common.AllowSeconds = "Y" Then
                    selectRaw = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " &
                        "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "' ,'" & SqlStr(CardNo) & "') "
                Else
                    selectRaw = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[P_DAY],[ISMANUAL],[ReasonCode],[MC_NO],[INOUT],[PAYCODE],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " &
                        "values('" & SqlStr(EnrollNo) & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:00") & "','N', 'N','','" & SqlStr(DeviceId) & "','" & SqlStr(InOut) & "','" & SqlStr(PayCode) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "
                End If
                Try
                    If Common.servername = "Access" Then
                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If

                        Try
                            cmd1 = New OleDbCommand(selectCmnd1, con1)
                            cmd1.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not ex.ToString.Contains("duplicate values") Then
                                TraceServiceText(ex.ToString + ";" + selectCmnd1)
                                HasNotificationSent = True
                            End If
                        End Try

                        Try
                            cmd1 = New OleDbCommand(selectRaw, con1)
                            cmd1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try
                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If

                        Try
                            cmd = New SqlCommand(selectCmnd1, con)
                            cmd.ExecuteNonQuery()
                        Catch ex As Exception
                            If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                                TraceServiceText(ex.ToString + ";" + selectCmnd1)
                                HasNotificationSent = True
                            End If
                        End Try

                        Try
                            cmd = New SqlCommand(selectRaw, con)
                            cmd.ExecuteNonQuery()
                        Catch ex2 As Exception

                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    If Not ex.ToString.Contains("Violation of PRIMARY KEY constraint") Then
                        TraceServiceText(ex.ToString + ";" + selectCmnd1)
                        HasNotificationSent = True
                    End If

                End Try

                ' As in saveattlogTrueFace, Access runs the follow-up on its own thread and SQL
                ' Server runs it inline on the device callback thread.
                If HasNotificationSent = False Then
                    If Common.servername = "Access" Then
                        Dim thr3 As New System.Threading.Thread(Sub() SaveTomachineRawPunch(EnrollNo, punchtime, DeviceId, InOut, PayCode,
                            fCurrTemperature, MaskWear, TeperatureStatus, EmployeeMobileNo, EmpId,
                            ISROUNDTHECLOCKWORK, VehicleNo, EmpName, CardNo))
                        thr3.Start()

                        thr3.IsBackground = True
                    Else
                        SaveTomachineRawPunch(EnrollNo, punchtime, DeviceId, InOut, PayCode, _
                      fCurrTemperature, MaskWear, TeperatureStatus, EmployeeMobileNo, EmpId, _
                      ISROUNDTHECLOCKWORK, VehicleNo, EmpName, CardNo)
                    End If
                End If

            End If
            ' Every enrolled punch is displayed, stored or not, with the MinorType it arrived
            ' with.
            SetText(EnrollNo, PayCode, EmpName, VerifyMode, punchtime, DeviceIpfromData, DeviceId, EmpId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, MinorType)
        Else
            ' When the device row's AlowVisitor is not "Y", visitors are dropped entirely: nothing
            ' is stored or displayed and the connection is disposed first.
            If AllowVisitor <> "Y" Then
                If Common.servername = "Access" Then
                    con1.Dispose()
                Else
                    con.Dispose()
                End If
                Exit Sub
            End If
            ' Visitor punches are stored unless MinorType is 8; if the first insert fails, the
            ' outer Catch logs it and the MachineRawPunchAll insert is skipped.
            If Not MinorType = 8 Then
                Dim selectCmnd1 As String = "insert into MachineRawPunch ([CARDNO],[OFFICEPUNCH],[MC_NO],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " & "values('" & "Visitor" & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & SqlStr(DeviceId) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' ) "

                Dim selectRaw As String = "insert into MachineRawPunchAll ([CARDNO],[OFFICEPUNCH],[MC_NO],[Temperature],[MaskStatus],[IsAbnomal],[MachineCarNo]) " &
                "values('" & "Visitor" & "','" & punchtime.ToString("yyyy-MM-dd HH:mm:ss") & "','" & SqlStr(DeviceId) & "','" & SqlStr(fCurrTemperature) & "','" & SqlStr(MaskWear) & "','" & SqlStr(TeperatureStatus) & "','" & SqlStr(CardNo) & "' )"
                Try
                    If Common.servername = "Access" Then
                        If Not con1.State = ConnectionState.Open Then
                            con1.Open()
                        End If
                        cmd1 = New OleDbCommand(selectCmnd1, con1)
                        cmd1.ExecuteNonQuery()

                        Try
                            cmd1 = New OleDbCommand(selectRaw, con1)
                            cmd1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try

                        If Not con1.State = ConnectionState.Closed Then
                            con1.Close()
                        End If
                    Else
                        If Not con.State = ConnectionState.Open Then
                            con.Open()
                        End If

                        cmd = New SqlCommand(selectCmnd1, con)
                        cmd.ExecuteNonQuery()

                        Try
                            cmd = New SqlCommand(selectRaw, con)
                            cmd.ExecuteNonQuery()
                        Catch ex2 As Exception
                            TraceServiceText(ex2.ToString + ";" + selectRaw)
                        End Try
                        If Not con.State = ConnectionState.Closed Then
                            con.Close()
                        End If
                    End If
                Catch ex As Exception
                    TraceServiceText(ex.ToString + ";" + selectCmnd1)
                End Try
            End If

            ' EmpId was never assigned on the visitor path, so its default of 0 is passed.
            SetText(EnrollNo, "", "Not registered", VerifyMode, punchtime, DeviceIpfromData, DeviceId, EmpId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, MinorType)
        End If
        If Common.servername = "Access" Then
            con1.Dispose()
        Else
            con.Dispose()
        End If
    End Sub
 
    ''' <summary>
    ''' Adds one punch row and updates the pictures and total; from a device thread it calls itself
    ''' again through Invoke, which blocks that thread until the UI thread has finished. Any
    ''' exception is swallowed, so a failing row is simply not shown.
    ''' </summary>
    Private Sub SetText(ByVal EnrNum As String, ByVal Paycode As String, ByVal name As String, ByVal verifymode As String, ByVal PunchDate As DateTime, ByVal machine As String, ByVal deviceId As String, ByVal EId As Integer, ByVal LightPath As String, ByVal ThermalPath As String, ByVal MaskWear As String, ByVal TeperatureStatus As String, ByVal fCurrTemperature As String, ByVal CardNo As String, ByVal MinorType As Integer)
        Try
            If Me.GridControl1.InvokeRequired Then
                Dim d As SetTextCallback = New SetTextCallback(AddressOf SetText)
                Me.Invoke(d, New Object() {EnrNum, Paycode, name, verifymode, PunchDate, machine, deviceId, EId, LightPath, ThermalPath, MaskWear, TeperatureStatus, fCurrTemperature, CardNo, MinorType})
            Else
                Dim Fahrenheit As String = ""
                Dim Centigrade As String = ""
                ' Readings above 80 are taken as Fahrenheit and converted to Celsius, others as
                ' Celsius: 98.6 gives 37 C and 36.5 gives 97.7 F; "0" leaves both blank, and
                ' non-numeric text throws into the outer Catch.
                If Not fCurrTemperature.Trim = "" Then
                    If fCurrTemperature.Trim = "" Or fCurrTemperature.Trim = "0" Then
                        Fahrenheit = ""
                        Centigrade = ""
                    ElseIf fCurrTemperature > 80 Then
                        Fahrenheit = fCurrTemperature
                        Centigrade = Math.Round((fCurrTemperature - 32) * 5 / 9, 2)
                    ElseIf fCurrTemperature <= 80 Then
                        Centigrade = fCurrTemperature
                        Fahrenheit = Math.Round(fCurrTemperature * 9 / 5 + 32, 2)
                    End If
                End If

                ' Once more than 50 rows are shown the table is rebuilt empty before adding, so
                ' the grid holds at most 51 rows.
                If GridView1.RowCount > 50 Then
                    SetupLogListview()
                End If
                ' AddNewRow moves the view to its new-item row; its handle is looked up, and cells
                ' are filled by column index in the order SetupLogListview created them.
                GridView1.AddNewRow()
                Dim rowHandle As Integer = GridView1.GetRowHandle(GridView1.DataRowCount)
                If GridView1.IsNewItemRow(rowHandle) Then
                    If MinorType = 8 Then
                        ' Minor type 8 replaces the temperature status text, which
                        ' GridView1_RowStyle then paints red.
                        TeperatureStatus = "Validity Expired"
                    End If
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(0), GridView1.RowCount())
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(1), EnrNum)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(2), Paycode)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(3), name)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(4), PunchDate.ToString("dd MMM yyyy"))
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(5), PunchDate.ToString("HH:mm"))
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(6), machine)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(7), deviceId)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(8), MaskWear)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(9), TeperatureStatus)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(10), Centigrade)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(11), Fahrenheit)
                    GridView1.SetRowCellValue(rowHandle, GridView1.Columns(12), CardNo)
                End If
                ' The captured picture is loaded asynchronously only when its file was actually
                ' written; otherwise the previous image is cleared.
                If System.IO.File.Exists(LightPath) Then
                    PictureEdit.LoadAsync(LightPath)
                Else
                    PictureEdit.Image = Nothing
                End If
                ' The employee photo is ./EmpImages/<Paycode>.jpg; with a blank paycode the path
                ' becomes ./EmpImages/.jpg, which normally does not exist, so the picture is
                ' cleared.
                If System.IO.File.Exists("./EmpImages/" + Paycode + ".jpg") Then
                    PictureEdit1.LoadAsync("./EmpImages/" + Paycode + ".jpg")
                Else
                    PictureEdit1.Image = Nothing
                End If

                ' Counts every displayed punch, including visitors and rejected ones.
                totalCount = totalCount + 1
                lblTotal.Text = "Total : " & totalCount

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Resolves the host name and returns the first address in the list, which may be IPv4 or IPv6
    ''' depending on resolver order; an empty list throws.
    ''' </summary>
    Protected Function GetIP() As String
        Dim strHostName As String
        Dim strIPAddress As String
        strHostName = System.Net.Dns.GetHostName()
        Dim iphe As System.Net.IPHostEntry = System.Net.Dns.Resolve(strHostName)
        Dim ipheA As System.Net.IPAddress = iphe.AddressList(0)
        strIPAddress = ipheA.ToString()
        Return strIPAddress
    End Function
    ''' <summary>
    ''' Resets the visible grid, pictures and TextEdit1; device connections and subscriptions are
    ''' left untouched.
    ''' </summary>
    Private Sub SimpleButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClear.Click
        lblTotal.Text = "Total : 0"
        SetupLogListview()
        PictureEdit.Image = Nothing
        PictureEdit1.Image = Nothing
        TextEdit1.Text = ""
    End Sub

    ''' <summary>
    ''' Logs in to one non-TrueFace device through Common, arms its alarm channel and registers
    ''' MsgCallback; m_UserID is written back by reference even when a later step fails.
    ''' </summary>
    Public Sub deviceConnect(ByVal DeviceAdd As String, ByVal userName As String, ByVal pwd As String, ByRef m_UserID As Integer)
        Dim DeviceInfo_info_Ultra As NET_DVR_DEVICEINFO_V40 = New NET_DVR_DEVICEINFO_V40()

        Dim ErrorString As String = ""
        Dim blnConnect As Boolean = Cn.HikvisionLogin(DeviceAdd, userName, pwd, DeviceInfo_info_Ultra, m_UserID, ErrorString)
        ' A failed login with an error text shows it and resets the status label and cursor; a
        ' failed login without text returns silently.
        If blnConnect = False Then
            If ErrorString <> "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" + ErrorString + "</size>", "Failed")
                XtraMasterTest.LabelControlStatus.Text = ""
                Application.DoEvents()
                Cursor = Cursors.Default
                Exit Sub
            Else
                Exit Sub
            End If
        End If
        ' A non-empty error text after a successful login is still treated as failure, and the
        ' session just opened is logged out again.
        If ErrorString <> "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" + ErrorString + "</size>", "Failed")
            XtraMasterTest.LabelControlStatus.Text = ""
            Application.DoEvents()
            Cursor = Cursors.Default
            blnConnect = Cn.HikvisionLogOut(m_UserID)
            Exit Sub
        End If

        Dim devSerialNo As String = System.Text.Encoding.UTF8.GetString(DeviceInfo_info_Ultra.struDeviceV30.sSerialNumber).TrimEnd(New [Char]() {"\"c})
        Dim lHandle As Integer
        Dim struAlarmParam As NET_DVR_SETUPALARM_PARAM

        struAlarmParam = New NET_DVR_SETUPALARM_PARAM()
        ' dwSize must carry the structure size before the call, because the SDK reads it to know
        ' how much of the structure it received.
        struAlarmParam.dwSize = CType(Marshal.SizeOf(struAlarmParam), UInt32)
        ' 0-Alarm Level, 1-Real-time alarm
        struAlarmParam.byLevel = 1
        ' Together with byLevel 1 above, these select the alarm level, the alarm info type and the
        ' arming mode described in the neighbouring comments.
        struAlarmParam.byAlarmInfoType = 1  ' New alarm type, supporting uploading the plate number with the first letter
        struAlarmParam.byDeployType = 0  'Arm channel, Arm event subscription, select default arm type (recommended)

        '布防
        lHandle = CHCNetSDK.NET_DVR_SetupAlarmChan_V41(m_UserID, struAlarmParam)
        ' A negative handle means arming failed; the message includes the SDK's last error code
        ' and the device address, and the callback is not registered.
        If lHandle < 0 Then

            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>NET_DVR_SetupAlarmChan_V41 fail error: " + CType(CHCNetSDK.NET_DVR_GetLastError(), String) + " " + DeviceAdd + "</size>", "Setup alarm chan Failed")
            Exit Sub
        Else
            ''布防成功
            m_falarmData = New MSGCallBack(AddressOf MsgCallback)
            ' Each armed device registers a new delegate for the same MsgCallback at index 0, so
            ' one handler serves every device; m_falarmData keeps only the latest delegate
            ' referenced.
            Dim bres As Boolean = CHCNetSDK.NET_DVR_SetDVRMessageCallBack_V50(0, m_falarmData, IntPtr.Zero)
            If bres = False Then
                ''设置失败
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>NET_DVR_SetDVRMessageCallBack_V50 fail  " + DeviceAdd + "</size>", "Operation Failed")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Native alarm callback for deviceConnect devices; only ACS events and ISAPI JSON alarms are
    ''' handled and every other command is ignored.
    ''' </summary>
    Private Sub MsgCallback(lCommand As Integer, ByRef pAlarmer As NET_DVR_ALARMER, pAlarmInfo As IntPtr, dwBufLen As UInteger, pUser As IntPtr)
        Select Case lCommand
            Case CHCNetSDK.COMM_ALARM_ACS
                Call Me.ProcessCommAlarmACS(pAlarmer, pAlarmInfo, dwBufLen, pUser)
            Case CHCNetSDK.COMM_ISAPI_ALARM
                Call Me.ProcessFaceAlarmACS(pAlarmer, pAlarmInfo, dwBufLen, pUser)
        End Select
    End Sub

    ''' <summary>
    ''' Handles ISAPI temperature alarms: parses the JSON into FaceAlarmInfo, maps mask and
    ''' abnormal-temperature values to display text, writes the attached picture when the device row
    ''' has SaveImage "Y", and records the event as a "Visitor" punch with minor type 21 only if a
    ''' picture path was produced.
    ''' </summary>
    Private Sub ProcessFaceAlarmACS(ByRef pAlarmer As NET_DVR_ALARMER, pAlarmInfo As IntPtr, dwBufLen As UInteger, pUser As IntPtr)
        Dim dwBufLen_Temp As Integer = CType(dwBufLen, Integer)

        Dim StoreJsonData As String = ""
        Dim AlarmShowData As String = Nothing
        Dim _mask As String = String.Empty
        Dim _isAbnomalTemperature As String = String.Empty
        Dim _currTemperature As String = String.Empty
        Dim DeviceIp As String = ""
        Dim AlarmTime As DateTime

        Dim FaceDetectJsonInfo_Temp As NET_DVR_ALARM_ISAPI_INFO = DirectCast(Marshal.PtrToStructure(pAlarmInfo, GetType(NET_DVR_ALARM_ISAPI_INFO)), NET_DVR_ALARM_ISAPI_INFO)
        ' The JSON is read as ANSI text using the length the SDK gives, not by scanning for a
        ' terminator.
        StoreJsonData = Marshal.PtrToStringAnsi(FaceDetectJsonInfo_Temp.pAlarmData, CType(FaceDetectJsonInfo_Temp.dwAlarmDataLen, Integer))

        If Not StoreJsonData = "" Then
            Dim AcsTxnInfo As FaceAlarmInfo = JsonConvert.DeserializeObject(Of FaceAlarmInfo)(StoreJsonData)
            Dim acsTxnEvent As FaceTemperatureMeasurementEvent = AcsTxnInfo.FaceTemperatureMeasurementEvent

            _mask = AcsTxnInfo.FaceTemperatureMeasurementEvent.mask
            ' Mask "no" and "yes" become display text; any other value is kept as it came.
            If _mask = "no" Then
                _mask = "Without Mask"
            ElseIf _mask = "yes" Then
                _mask = "With Mask"
            End If

            ' Assigning the Boolean to a String yields "True" or "False", which are then mapped to
            ' "Yes" or "No".
            _isAbnomalTemperature = AcsTxnInfo.FaceTemperatureMeasurementEvent.isAbnomalTemperature
            If _isAbnomalTemperature = "True" Then
                _isAbnomalTemperature = "Yes"
            ElseIf _isAbnomalTemperature = "False" Then
                _isAbnomalTemperature = "No"
            End If

            _currTemperature = AcsTxnInfo.FaceTemperatureMeasurementEvent.currTemperature.ToString
            DeviceIp = AcsTxnInfo.ipAddress
            ' The device time is parsed from the JSON and 150 minutes are added; saveattlog
            ' applies no further shift.
            AlarmTime = Convert.ToDateTime(AcsTxnInfo.dateTime).AddMinutes(150)

            AlarmShowData = "[Temperature Alarm Only]  [IP]: " & AcsTxnInfo.ipAddress & _
            " Mask: " & AcsTxnInfo.FaceTemperatureMeasurementEvent.mask & _
            "  isAbnormal: " & AcsTxnInfo.FaceTemperatureMeasurementEvent.isAbnomalTemperature & _
            "  CurrTemperature: " & AcsTxnInfo.FaceTemperatureMeasurementEvent.currTemperature.ToString

        End If

        ' With empty JSON DeviceIp stays blank; when no device row matches, SaveImage counts as ""
        ' and no picture is written.
        Dim AdminDr As DataRow = Common.MachineNonAdminUltra.Rows.Find(DeviceIp)
        Dim AdminSaveImage As String = If(AdminDr Is Nothing, "", AdminDr("SaveImage").ToString.Trim)


        ' Only the first picture structure at pPicPackData is read, and its file name depends only
        ' on AlarmTime, so each pass of the loop targets the same path.
        If Not FaceDetectJsonInfo_Temp.byPicturesNumber = 0 Then
            Dim FirstPicPath_Temp As String = ""
            If AdminSaveImage = "Y" Then
                Dim pPicPackData As NET_DVR_ALARM_ISAPI_PICDATA = DirectCast(Marshal.PtrToStructure(FaceDetectJsonInfo_Temp.pPicPackData, GetType(NET_DVR_ALARM_ISAPI_PICDATA)), NET_DVR_ALARM_ISAPI_PICDATA)

                For nloopPic As Integer = 0 To FaceDetectJsonInfo_Temp.byPicturesNumber - 1

                    ' The byte array is a long array filled with zero values; the file name is the part before the first zero.
                    Dim lenOfSzFileName As Integer = 0
                    ' Counts the bytes before the first zero in szFilename: bytes 65, 66, 0 give a
                    ' length of 2, and the copy below takes exactly that many.
                    Dim indexOfSzFileName As Integer = 0
                    While pPicPackData.szFilename(indexOfSzFileName) <> 0
                        indexOfSzFileName += 1
                        lenOfSzFileName += 1
                    End While
                    indexOfSzFileName += 1
                    Dim dst(lenOfSzFileName - 1) As Char
                    Array.Copy(pPicPackData.szFilename, dst, lenOfSzFileName)
                    Dim szFileName As New String(dst)


                    Dim file_name As String = "_" + AlarmTime.ToString("yyyyMMddHHmmss")

                    ' The file gets a .bmp name under ./RealTimeImages whatever the picture data
                    ' contains, and a failed write is ignored.
                    FirstPicPath_Temp = String.Format("./RealTimeImages/Light{0}.bmp", file_name)
                    Try
                        Using FS = New FileStream(FirstPicPath_Temp, FileMode.Create)
                            Dim iLen_Temp As Integer = CType(pPicPackData.dwPicLen, Integer)
                            Dim by_Temp As Byte() = New Byte((iLen_Temp) - 1) {}

                            Marshal.Copy(pPicPackData.pPicData, by_Temp, 0, iLen_Temp)

                            FS.Write(by_Temp, 0, iLen_Temp)
                            FS.Close()
                            FS.Dispose()
                        End Using
                    Catch ex As Exception
                    End Try

                    AlarmShowData = AlarmShowData + "FirstPath:" + FirstPicPath_Temp

                Next
            End If
            ' No picture path means no punch: without SaveImage "Y" or without pictures this alarm
            ' is not recorded at all.
            If Not FirstPicPath_Temp = "" Then
                saveattlog("Visitor", AlarmTime, FirstPicPath_Temp, "", _mask, _isAbnomalTemperature, _currTemperature, DeviceIp, "", 21)

            End If


        End If
    End Sub

    ''' <summary>
    ''' Decodes one ACS event: reads card and employee number, optional mask and temperature data
    ''' and up to three pictures, then passes the result to saveattlog with the event's minor type;
    ''' any exception drops the event silently.
    ''' </summary>
    Private Sub ProcessCommAlarmACS(ByRef pAlarmer As NET_DVR_ALARMER, pAlarmInfo As IntPtr, dwBufLen As UInteger, pUser As IntPtr)
        Try

            Dim LightPath As String = ""
            Dim ThermalPath As String = ""
            Dim MaskWear As String = ""

            Dim TemperatureStatus As String = String.Empty
            Dim fCurrTemperature As String = String.Empty
            Dim CardNo As String

            Dim struAcsAlarmInfo As NET_DVR_ACS_ALARM_INFO = CType(Marshal.PtrToStructure(pAlarmInfo, GetType(NET_DVR_ACS_ALARM_INFO)), NET_DVR_ACS_ALARM_INFO)
            ' Card bytes are decoded as UTF-8 and null characters are trimmed from both ends.
            CardNo = System.Text.Encoding.UTF8.GetString(struAcsAlarmInfo.struAcsEventInfo.byCardNo).Trim(New [Char]() {ControlChars.NullChar})

            ' A log structure is built only to feed the EventByDeploy.TypeMap lookups: major type
            ' 1 uses the alarm map, 2 exception, 3 operation and 5 event; any other major type
            ' leaves sInfo all nulls and AlarmType empty.
            Dim struLogInfo As New NET_DVR_LOG_V30()
            struLogInfo.dwMajorType = struAcsAlarmInfo.dwMajor
            struLogInfo.dwMinorType = struAcsAlarmInfo.dwMinor
            Dim sInfo As Char() = New Char(255) {}
            If 1 = struLogInfo.dwMajorType Then
                EventByDeploy.TypeMap.AlarmMinorTypeMap(struLogInfo, sInfo)
            ElseIf 3 = struLogInfo.dwMajorType Then
                EventByDeploy.TypeMap.OperationMinorTypeMap(struLogInfo, sInfo)
            ElseIf 2 = struLogInfo.dwMajorType Then
                EventByDeploy.TypeMap.ExceptionMinorTypeMap(struLogInfo, sInfo)
            ElseIf 5 = struLogInfo.dwMajorType Then
                EventByDeploy.TypeMap.EventMinorTypeMap(struLogInfo, sInfo)
            End If

            ' AlarmType is later compared with "MINOR_LEGAL_CARD_PASS", but a saved picture
            ' overwrites it with "VisibleLightPic" or "ThermalPic" first.
            Dim AlarmType As String = New [String](sInfo).TrimEnd(New [Char]() {ControlChars.NullChar})
            Dim _name As String = System.Text.Encoding.UTF8.GetString(struAcsAlarmInfo.sNetUser).TrimEnd(New [Char]() {ControlChars.NullChar})

            For i As Integer = 0 To struAcsAlarmInfo.sNetUser.Length - 1
                If struAcsAlarmInfo.sNetUser(i) = 0 Then
                    _name = _name.Substring(0, i)
                    Exit For

                End If
            Next
            Dim time As DateTime
            ' The time is rebuilt as yyyy-MM-dd HH:mm:ss text and parsed back; hour 9, minute 5
            ' and second 3 become 09:05:03, and no offset is added.
            time = Convert.ToDateTime(struAcsAlarmInfo.struTime.dwYear.ToString("0000") + "-" + struAcsAlarmInfo.struTime.dwMonth.ToString("00") + "-" + struAcsAlarmInfo.struTime.dwDay.ToString("00") + " " + struAcsAlarmInfo.struTime.dwHour.ToString("00") + ":" + struAcsAlarmInfo.struTime.dwMinute.ToString("00") + ":" + struAcsAlarmInfo.struTime.dwSecond.ToString("00"))
            Dim _operationNO As String = ""
            Dim DeviceIp As String = pAlarmer.sDeviceIP
            ' The device row must exist for this IP; if Find returns Nothing, reading SaveImage
            ' throws into the outer Catch and the event is dropped.
            Dim dr As DataRow = Common.MachineNonAdminUltra.Rows.Find(DeviceIp)
            Dim AdminSaveImage As String = dr("SaveImage").ToString.Trim

            If struAcsAlarmInfo.struAcsEventInfo.byCardNo(0) <> 0 Then
            End If
            ' When the access controlled event is triggered by the card, it will upload the card type.
            Dim by_CardType As Byte = struAcsAlarmInfo.struAcsEventInfo.byCardType
            ' If the value of byAcsEventInfoExtend is 1, the EVENT_ACS_INFO_EXTEND structure is valid.
            If struAcsAlarmInfo.byAcsEventInfoExtend <> 0 AndAlso struAcsAlarmInfo.pAcsEventInfoExtend <> IntPtr.Zero Then
                ' When the extended structure is present its employee number text wins; an empty
                ' value leaves _operationNO blank, which the checks near the end turn into an exit
                ' or "Visitor".
                Dim struEventExtend As NET_DVR_ACS_EVENT_INFO_EXTEND = CType(Marshal.PtrToStructure(struAcsAlarmInfo.pAcsEventInfoExtend, GetType(NET_DVR_ACS_EVENT_INFO_EXTEND)), NET_DVR_ACS_EVENT_INFO_EXTEND)
                If struEventExtend.byEmployeeNo.Length <> 0 Then
                    _operationNO = System.Text.Encoding.Default.GetString(struEventExtend.byEmployeeNo).Trim(New [Char]() {ControlChars.NullChar})
                End If

            Else
                ' Without the extension the numeric employee number is used, and 0 becomes
                ' "Visitor".
                If struAcsAlarmInfo.struAcsEventInfo.dwEmployeeNo.ToString().Trim() <> "" And struAcsAlarmInfo.struAcsEventInfo.dwEmployeeNo.ToString().Trim() <> "0" Then
                    _operationNO = struAcsAlarmInfo.struAcsEventInfo.dwEmployeeNo.ToString().Trim()
                Else
                    _operationNO = "Visitor"
                End If
            End If
            If Not struAcsAlarmInfo.struAcsEventInfo.byDeviceNo = 0 Then
            End If
            ' Mask, temperature and the visible-light and thermal pictures are read only when the
            ' V20 extension flag is exactly 1.
            If struAcsAlarmInfo.byAcsEventInfoExtendV20 = 1 Then
                Dim pstruAcsEventInfoExtendV20 As NET_DVR_ACS_EVENT_INFO_EXTEND_V20 = DirectCast(Marshal.PtrToStructure(struAcsAlarmInfo.pAcsEventInfoExtendV20, GetType(NET_DVR_ACS_EVENT_INFO_EXTEND_V20)), NET_DVR_ACS_EVENT_INFO_EXTEND_V20)


                ' Mask codes 2 and 3 map to without and with mask, 0 and 1 to "Unknow Behavior";
                ' any other code leaves MaskWear blank.
                If struAcsAlarmInfo.struAcsEventInfo.byMask = 2 Then
                    MaskWear = "Without Mask"
                ElseIf struAcsAlarmInfo.struAcsEventInfo.byMask = 3 Then
                    MaskWear = "With Mask"
                ElseIf struAcsAlarmInfo.struAcsEventInfo.byMask = 1 OrElse struAcsAlarmInfo.struAcsEventInfo.byMask = 0 Then
                    MaskWear = "Unknow Behavior"
                End If

                ' Only 0 and 1 are mapped; any other value leaves the status empty.
                If pstruAcsEventInfoExtendV20.byIsAbnomalTemperature = 0 Then
                    TemperatureStatus = "No"
                ElseIf pstruAcsEventInfoExtendV20.byIsAbnomalTemperature = 1 Then
                    TemperatureStatus = "Yes"
                End If

                fCurrTemperature = pstruAcsEventInfoExtendV20.fCurrTemperature.ToString()


                If AdminSaveImage = "Y" Then


                    If pstruAcsEventInfoExtendV20.dwVisibleLightDataLen > 0 AndAlso pstruAcsEventInfoExtendV20.pVisibleLightData <> IntPtr.Zero Then
                        LightPath = ""
                        AlarmType = "VisibleLightPic"

                        Dim file_name As String = ""
                        ' A blank employee number keeps seconds in the file name, otherwise
                        ' seconds are written as 00; employee 17 at 09:05:03 gives Light17_
                        ' followed by the date and 090500.
                        If _operationNO = "" Then
                            file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmmss")
                        Else
                            file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmm00")

                        End If
                        LightPath = String.Format("./RealTimeImages/Light{0}.bmp", file_name)
                        Try
                            Using FS = New FileStream(LightPath, FileMode.Create)
                                Dim iLen_Temp As Integer = CType(pstruAcsEventInfoExtendV20.dwVisibleLightDataLen, Integer)
                                Dim by_Temp As Byte() = New Byte((iLen_Temp) - 1) {}

                                Marshal.Copy(pstruAcsEventInfoExtendV20.pVisibleLightData, by_Temp, 0, iLen_Temp)

                                FS.Write(by_Temp, 0, iLen_Temp)
                                FS.Close()
                                FS.Dispose()
                            End Using
                        Catch ex As Exception
                        End Try
                    End If
                    ' The thermal picture uses the same name rule with a Thermal prefix, so it
                    ' never overwrites the visible-light file.
                    If pstruAcsEventInfoExtendV20.dwThermalDataLen > 0 AndAlso pstruAcsEventInfoExtendV20.pThermalData <> IntPtr.Zero Then
                        ThermalPath = ""
                        AlarmType = "ThermalPic"

                        Dim file_name As String = ""
                        If _operationNO = "" Then
                            file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmmss")
                        Else
                            file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmm00")

                        End If

                        ThermalPath = String.Format("./RealTimeImages/Thermal{0}.bmp", file_name)
                        Try
                            Using FS = New FileStream(ThermalPath, FileMode.Create)
                                Dim iLen_Temp As Integer = CType(pstruAcsEventInfoExtendV20.dwThermalDataLen, Integer)
                                Dim by_Temp As Byte() = New Byte((iLen_Temp) - 1) {}

                                Marshal.Copy(pstruAcsEventInfoExtendV20.pThermalData, by_Temp, 0, iLen_Temp)

                                FS.Write(by_Temp, 0, iLen_Temp)
                                FS.Close()
                                FS.Dispose()
                            End Using
                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If

            ' The main event picture uses the same Light name rule as the visible-light picture,
            ' so when both are present this write replaces that file and LightPath ends up
            ' pointing at it.
            If AdminSaveImage = "Y" Then
                If Not struAcsAlarmInfo.dwPicDataLen <= 0 Then
                    LightPath = ""
                    AlarmType = "VisibleLightPic"

                    Dim file_name As String = ""
                    If _operationNO = "" Then
                        file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmmss")
                    Else
                        file_name = _operationNO + "_" + time.ToString("yyyyMMddHHmm00")

                    End If

                    LightPath = String.Format("./RealTimeImages/Light{0}.bmp", file_name)
                    Try
                        Using FS = New FileStream(LightPath, FileMode.Create)
                            Dim iLen_Temp As Integer = CType(struAcsAlarmInfo.dwPicDataLen, Integer)
                            Dim by_Temp As Byte() = New Byte((iLen_Temp) - 1) {}

                            Marshal.Copy(struAcsAlarmInfo.pPicData, by_Temp, 0, iLen_Temp)

                            FS.Write(by_Temp, 0, iLen_Temp)
                            FS.Close()
                            FS.Dispose()
                        End Using
                    Catch ex As Exception
                    End Try
                End If
            End If

            ' Access waits 100 ms in total before saving, SQL Server 50 ms.
            If Common.servername = "Access" Then
                Thread.Sleep(50)
            End If
            Thread.Sleep(50)
            ' Events with unknown mask behaviour, no employee number and no card are dropped; this
            ' only applies when the V20 extension set MaskWear.
            If MaskWear = "Unknow Behavior" And _operationNO = "" And CardNo = "" Then
                Exit Sub
            End If
            ' An employee number of "0" can only come from the extended structure here, since the
            ' numeric path maps 0 to "Visitor".
            If _operationNO = "0" Then
                Exit Sub
            End If

            If _operationNO = "" Then
                _operationNO = "Visitor"
            End If
            ' For a plain card pass the mask and temperature values are cleared before saving.
            If AlarmType = "MINOR_LEGAL_CARD_PASS" Then
                MaskWear = ""
                TemperatureStatus = ""
            End If
            If MaskWear = "Unknow Behavior" Then
                MaskWear = ""
            End If

            ' Every path that reaches this point calls saveattlog with the same arguments,
            ' including the minor type that decides whether the punch is stored.
            If _operationNO = "Visitor" Then
                If Not LightPath = "" Or Not ThermalPath = "" Then
                    saveattlog(_operationNO, time, LightPath, ThermalPath, MaskWear, TemperatureStatus, fCurrTemperature, DeviceIp, CardNo, struLogInfo.dwMinorType)
                Else
                    saveattlog(_operationNO, time, LightPath, ThermalPath, MaskWear, TemperatureStatus, fCurrTemperature, DeviceIp, CardNo, struLogInfo.dwMinorType)

                End If
            Else
                If Not _operationNO = "Visitor" Then

                    saveattlog(_operationNO, time, LightPath, ThermalPath, MaskWear, TemperatureStatus, fCurrTemperature, DeviceIp, CardNo, struLogInfo.dwMinorType)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Rows default to green; "WITHOUT MASK" turns them orange-red and an abnormal temperature or
    ''' "Validity Expired" turns them red, and because the second block runs last, red overrides
    ''' orange-red. An empty cell makes Trim throw, which is caught and leaves the colour already
    ''' set.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        e.Appearance.ForeColor = Color.Green
        Try
            Dim _isPrivilegeWatermark As String = GridView1.GetRowCellValue(e.RowHandle, "Mask Status")
            If _isPrivilegeWatermark.Trim.ToUpper = "WITHOUT MASK" Then
                e.Appearance.ForeColor = Color.OrangeRed

            End If

            e.HighPriority = True
        Catch ex As Exception

        End Try
        Try
            Dim _isPrivilegeWatermark As String = GridView1.GetRowCellValue(e.RowHandle, "IsAbnomal")
            If _isPrivilegeWatermark.Trim.ToUpper = "YES" Then
                e.Appearance.ForeColor = Color.Red
            ElseIf _isPrivilegeWatermark.Trim = "Validity Expired" Then
                e.Appearance.ForeColor = Color.Red

            End If

            e.HighPriority = True
        Catch ex As Exception

        End Try
        
    End Sub
    
    ''' <summary>
    ''' Follow-up for a stored punch: optional parallel insert, duplicate removal and attendance
    ''' processing when ToggleAtt is on, then an SMS when the policy allows it. It runs on a
    ''' background thread under Access, so it touches form controls from that thread.
    ''' </summary>
    Private Sub SaveTomachineRawPunch(ByVal EnrNum As String, ByVal PunchTime As DateTime, ByVal deviceId As String, ByVal IN_OUT As String, ByVal Paycode As String,
                                       ByVal fCurrTemperature As String, ByVal MaskWear As String, ByVal TeperatureStatus As String,
                                       ByVal TELEPHONE1 As String, ByVal EId As Integer, ByVal ISROUNDTHECLOCKWORK As String, ByVal VehicleNo As String,
                                       ByVal Name As String, ByVal cardno As String)

        Threading.Thread.Sleep(50)

        Dim con As SqlConnection
        Dim con1 As OleDbConnection


        Try
            If Common.servername = "Access" Then
                con1 = New OleDbConnection(Common.ConnectionString)
            Else
                con = New SqlConnection(Common.ConnectionString)
            End If


            Try
                ' Runs for every stored punch, visitors included, before any attendance
                ' processing.
                If Common.IsParallel = "Y" Then
                    Common.parallelInsert(EnrNum, Paycode, PunchTime, IN_OUT, "N", Name, deviceId, fCurrTemperature)
                End If
                If ToggleAtt.IsOn = True Then
                    ' Attendance processing skips blank, "0" and visitor numbers and begins by
                    ' removing duplicate punches for the paycode.
                    If Not EnrNum.Trim = "" And Not EnrNum.Trim = "0" And Not EnrNum.Trim = "Visitor" Then
                        Cn.Remove_Duplicate_Punches(PunchTime, Paycode, EId)
                        ' Round-the-clock employees are processed from one day before the punch up
                        ' to today, so the previous day is reprocessed as well; PrcessMode "M"
                        ' selects the IN/OUT processing routine in both branches.
                        If ISROUNDTHECLOCKWORK = "Y" Then
                            If Common.PrcessMode = "M" Then
                                Cn.Process_AllnonRTCINOUT(PunchTime.AddDays(-1), Now.Date, Paycode, Paycode, EId, ISROUNDTHECLOCKWORK)
                            Else
                                Cn.Process_AllRTC(PunchTime.AddDays(-1), Now.Date, Paycode, Paycode, EId)
                            End If
                        Else
                            If Common.PrcessMode = "M" Then
                                Cn.Process_AllnonRTCINOUT(PunchTime, Now.Date, Paycode, Paycode, EId, ISROUNDTHECLOCKWORK)
                            Else
                                Cn.Process_AllnonRTC(PunchTime, Now.Date, Paycode, Paycode, EId)
                            End If
                            ' Multi-shift processing runs in addition to the regular processing
                            ' when the employee's shift type is "M"; EmpGrpArr is indexed by EId.
                            If Common.EmpGrpArr(EId).SHIFTTYPE = "M" Then
                                Cn.Process_AllnonRTCMulti(PunchTime, Now.Date, Paycode, Paycode, EId)
                            End If
                        End If
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                    End If
                End If

                ' The SMS policy is loaded lazily, the first time a punch arrives while the flag
                ' is still empty.
                If Common.g_SMSApplicable = "" Then
                    Common.Load_SMS_Policy()
                End If
                If Common.g_SMSApplicable = "Y" Then
                    If Common.g_isAllSMS = "Y" Then
                        Try
                            If Not TELEPHONE1 = "" Then
                                Dim msgContent1 As String = ""
                                Dim msgTemplate1 As String = ""
                                ' With device-wise IN/OUT, "I" and "O" pick their own content and
                                ' template; any other value leaves both empty, and the text sent
                                ' is then just the name and a space.
                                If Common.g_DeviceWiseInOut = "Y" Then
                                    If IN_OUT = "I" Then
                                        msgContent1 = Common.g_InContent1 & " " & PunchTime.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_InContent2
                                        msgTemplate1 = Common.InTemplate
                                    ElseIf IN_OUT = "O" Then
                                        msgContent1 = Common.g_OutContent1 & " " & PunchTime.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_OutContent2
                                        msgTemplate1 = Common.OutTemplate
                                    End If
                                Else
                                    msgContent1 = Common.g_AllContent1 & " " & PunchTime.ToString("yyyy-MM-dd HH:mm") & " " & Common.g_AllContent2
                                    msgTemplate1 = Common.AllTemplate
                                End If
                                ' The message reads name, content part one, the punch time as
                                ' yyyy-MM-dd HH:mm, then content part two.
                                msgContent1 = Name + " " + msgContent1
                                Cn.sendSMS(TELEPHONE1, msgContent1, msgTemplate1)
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                End If

                ' The connection created above runs no query here and is only disposed.
                If Common.servername = "Access" Then
                    con1.Dispose()
                Else
                    con.Dispose()
                End If

            Catch ex As Exception
                ' Any failure during processing is logged with the paycode and punch time, and the
                ' connection is still disposed.
                TraceServiceText(ex.Message.ToString & " Paycode:" & Paycode & " PunchTime:" & PunchTime.ToString("yyyy-MM-dd HH:mm:ss"))
                If Common.servername = "Access" Then
                    con1.Dispose()
                Else
                    con.Dispose()
                End If
            End Try
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Appends a line to String_&lt;yyyyMMdd&gt;.txt in the working directory: OpenOrCreate plus a
    ''' seek to the end appends to an existing file, each entry starts with a line feed and ends
    ''' with a timestamp, and any I/O error is swallowed.
    ''' </summary>
    Public Sub TraceServiceText(ByVal errmessage As String)
        Try
            Dim FileName As String
            FileName = "String_" + Now.ToString("yyyyMMdd") + ".txt"
            Dim filestr As New FileStream(FileName, FileMode.OpenOrCreate, FileAccess.Write)
            Dim sw As New StreamWriter(filestr)
            sw.BaseStream.Seek(0, SeekOrigin.End)
            sw.WriteLine(vbLf + errmessage.Trim(New Char() {ControlChars.NullChar}) + " " + Now.ToString("yyyy-MM-dd HH:mm:ss"))
            sw.Flush()
            sw.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TimerBioEco_Tick(sender As Object, e As EventArgs) Handles TimerBioEco.Tick

    End Sub

    Private Sub TimerLEDStop_Tick(sender As Object, e As EventArgs) Handles TimerLEDStop.Tick

    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle

    End Sub
End Class
