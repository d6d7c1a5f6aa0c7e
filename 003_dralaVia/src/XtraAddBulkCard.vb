' Enrolls access cards into a connected device in bulk. Once listening starts, each card shown at
' the device raises an access-control event, and the callback turns an unassigned card number into
' a user record and then a card record on the device. The constructor supplies the login handle,
' password, address and a mode string; the mode string's prefix sets how many doors and schedule
' slots each new user gets. The Start/Stop button toggles a picture-load subscription whose handle
' is kept in m_RealLoadID, and the button caption itself records whether listening is on.
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports NetSDKCS

Public Class XtraAddBulkCard
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim rtspSrim As String
    Private DeviceLogin As IntPtr
    Private DevicePwd As String
    Private deviceIp As String
    Private SerialNumber As String
    Private m_RealLoadID As IntPtr = IntPtr.Zero
    Private m_Channel As Int32 = 0
    Private m_ID As Integer = 1
    ''' <summary>
    ''' Held in a field so the delegate passed to native code is not garbage-collected while the
    ''' subscription is active. Each form keeps its own delegate.
    ''' </summary>
    Private m_AnalyzerDataCallBack As fAnalyzerDataCallBack
    Private m_UserInfo As New NET_ACCESS_USER_INFO
    Public SelectDoorsList As New List(Of Integer)
    Private m_CardInfo As New NET_ACCESS_CARD_INFO

    ''' <summary>
    ''' Mode is trimmed and stored as SerialNumber for the door-count lookup. A zero loginId is
    ''' accepted here; the Load handler deals with it.
    ''' </summary>
    Public Sub New(ByVal loginId As IntPtr, pwd As String, ip As String, Mode As String)
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        ' This call is required by the designer.
        InitializeComponent()
        Me.Text = ip & "Insert Bulk Card"
        ' Add any initialization after the InitializeComponent() call.
        SerialNumber = Mode.Trim
        deviceIp = ip.Trim
        DeviceLogin = loginId
        DevicePwd = pwd
    End Sub

    ''' <summary>
    ''' Creates the callback delegate before any subscription can start, so StartListening never
    ''' passes Nothing. A zero login handle shows a message, clears the status label on
    ''' XtraMasterTest and closes the form.
    ''' </summary>
    Private Sub XtraAddBulkCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            m_AnalyzerDataCallBack = New fAnalyzerDataCallBack(AddressOf AnalyzerDataCallBack)

            ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
            ulf.SetSkinStyle("iMaginary")
            DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
            DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True

            lblStatus.Text = ""
            Application.DoEvents()
            If DeviceLogin = IntPtr.Zero Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device Not Connected</size>", "Failed")
                XtraMasterTest.LabelControlStatus.Text = ""
                Application.DoEvents()
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub ProceedForCardEnroll()
        Try
            If DeviceLogin <> IntPtr.Zero Then
                If m_RealLoadID <> DeviceLogin Then
                    If m_RealLoadID = IntPtr.Zero Then
                        DeviceLogin = IntPtr.Zero
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Device Not Connected</size>", "Failed")
                        XtraMasterTest.LabelControlStatus.Text = ""
                        Application.DoEvents()
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every event the subscription delivers and returns 1 on every path, including
    ''' exceptions. Example: a card read as "12345" with no user ID becomes user "12345", and the
    ''' card is then inserted under that user.
    ''' </summary>
    Private Function AnalyzerDataCallBack(lAnalyzerHandle As IntPtr, dwEventType As UInteger, pEventInfo As IntPtr, pBuffer As IntPtr, dwBufSize As UInteger, dwUser As IntPtr, nSequence As Int32, reserved As IntPtr) As Integer
        Try
            Select Case dwEventType
                Case &H204 ' Access control event type
                    Dim obj = Marshal.PtrToStructure(pEventInfo, GetType(NET_A_DEV_EVENT_ACCESS_CTL_INFO))
                    ' If marshalling yields Nothing, a default structure is used instead. Its
                    ' strings are empty, so the event falls through to the "Unable to read"
                    ' branch.
                    Dim accessEvent As NET_A_DEV_EVENT_ACCESS_CTL_INFO = If(obj Is Nothing, New NET_A_DEV_EVENT_ACCESS_CTL_INFO(), DirectCast(obj, NET_A_DEV_EVENT_ACCESS_CTL_INFO))

                    ' Get card number and validate
                    Dim cardNo As String = accessEvent.szCardNo?.Trim()
                    Dim existingUserId As String = accessEvent.szUserID?.Trim()

                    ' The user-ID check runs first, so a card the device already links to a user
                    ' is reported as added even before its number is checked.
                    If Not String.IsNullOrWhiteSpace(existingUserId) Then
                        UpdateStatus($"Card - {cardNo} Already Added . Show Another Card...")
                        Return 1
                    End If
                    If String.IsNullOrWhiteSpace(cardNo) Then
                        UpdateStatus("Unable to read this card. Show Another Card...")
                        Return 1
                    End If
                    UpdateStatus($"Adding Card - {cardNo} To Device. Please Wait...")

                    ' Create user info with doors from serial number
                    Dim userInfo = CreateUserInfo(cardNo)

                    SetDoorPermissions(userInfo)

                    ' Insert user into device
                    If Not InsertUser(userInfo) Then
                        ' When the user insert fails, the card insert is skipped, so no card is
                        ' created for a user that was not stored.
                        Return 1
                    End If

                    ' Insert card for the user
                    InsertCard(cardNo, userInfo.szUserID)
                    Return 1
            End Select

            Return 1
        Catch ex As Exception
            Debug.WriteLine("AnalyzerDataCallBack Error: " & ex.Message)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' The card number serves as both user ID and name. The arrays have fixed sizes of 32 and 128,
    ''' but only the first doorCount slots get 255, and both count fields equal doorCount. For
    ''' example, a "TW2DC" mode fills two slots in each array. The validity window runs from one day
    ''' before to five years after the local clock at insertion.
    ''' </summary>
    Private Function CreateUserInfo(cardNo As String) As NET_ACCESS_USER_INFO
        Dim doorCount As Integer = GetDoorCountFromSerial()
        Dim userInfo As New NET_ACCESS_USER_INFO With {
            .szUserID = cardNo,
            .szName = cardNo,
            .szPsw = "",
            .emAuthority = EM_ATTENDANCE_AUTHORITY.Customer,
            .emUserType = EM_A_NET_ENUM_USER_TYPE.NET_ENUM_USER_TYPE_NORMAL,
            .nTimeSectionNo = New Integer(31) {}, ' Time section array (32 elements)
            .nTimeSectionNum = doorCount ' Number of time sections
        }

        ' Set time section numbers for each door (255 = no time section access)
        For i As Integer = 0 To doorCount - 1
            userInfo.nTimeSectionNo(i) = 255 ' No time section restriction
        Next

        ' Special days schedule array (128 elements)
        userInfo.nSpecialDaysSchedule = New Integer(127) {}
        userInfo.nSpecialDaysScheduleNum = doorCount ' Should match nTimeSectionNum

        ' Set special days schedule (255 = no special schedule)
        For i As Integer = 0 To doorCount - 1
            userInfo.nSpecialDaysSchedule(i) = 255 ' No special schedule
        Next

        ' First enter settings
        userInfo.bFirstEnter = False ' First-card-open not enabled
        userInfo.nFirstEnterDoorsNum = 0 ' No doors with first-card-open enabled

        ' Additional settings with defaults
        userInfo.nUserTime = 0 ' 0 for unlimited times

        ' Valid time period - from yesterday to 5 years ahead
        userInfo.stuValidBeginTime = NET_TIME.FromDateTime(Now.AddDays(-1))
        userInfo.stuValidEndTime = NET_TIME.FromDateTime(Now.AddYears(5))

        Return userInfo
    End Function

    ''' <summary>
    ''' Takes the structure ByRef so the door list reaches the caller's copy. Doors are numbered
    ''' from zero; a "TW4DC" mode gives 0, 1, 2, 3 with nDoorNum 4. On any exception, the list is
    ''' reset to a fresh 32-slot array with a count of 2.
    ''' </summary>
    Private Sub SetDoorPermissions(ByRef user As NET_ACCESS_USER_INFO)
        Try
            Dim doorCount As Integer = GetDoorCountFromSerial()
            user.nDoors = New Integer(31) {}

            For i As Integer = 0 To doorCount - 1
                user.nDoors(i) = i
            Next
            user.nDoorNum = doorCount
        Catch ex As Exception
            user.nDoors = New Integer(31) {}
            user.nDoorNum = 2
        End Try
    End Sub

   
    ''' <summary>
    ''' The prefix match is case-sensitive. Any other mode string, including an empty one, yields 1.
    ''' The trim in the constructor stops leading spaces from blocking a match.
    ''' </summary>
    Private Function GetDoorCountFromSerial() As Integer
        If SerialNumber.StartsWith("TW4DC") Then
            Return 4
        ElseIf SerialNumber.StartsWith("TW2DC") Then
            Return 2
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Wraps the single user in a one-element array with a matching one-element fail-code array,
    ''' waits up to 5000 ms, and returns the SDK's result.
    ''' </summary>
    Private Function InsertUser(user As NET_ACCESS_USER_INFO) As Boolean
        Dim userArray As NET_ACCESS_USER_INFO() = {user}
        Dim failCodes As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
        Return NETClient.InsertOperateAccessUserService(DeviceLogin, userArray, failCodes, 5000)
    End Function

    ''' <summary>
    ''' CheckEditActCard decides whether the stored card number is the raw read or the converted
    ''' value. The user ID and the status text always use the raw number.
    ''' </summary>
    Private Sub InsertCard(cardNo As String, userId As String)
        Try
            Dim actualCardNo As String
            If CheckEditActCard.Checked Then
                actualCardNo = cardNo
            Else
                actualCardNo = Common.ConvertCardToTrueFace(cardNo)
            End If
            Dim cardInfo As New NET_ACCESS_CARD_INFO With {
                .emType = EM_ACCESSCTLCARD_TYPE.GENERAL,
                .szUserID = userId,
                .szCardNo = actualCardNo
            }

            Dim CardInfoList As NET_ACCESS_CARD_INFO() = {cardInfo}
            Dim failCodes As NET_EM_FAILCODE() = New NET_EM_FAILCODE(0) {}
            If NETClient.InsertOperateAccessCardService(DeviceLogin, CardInfoList, failCodes, 5000) Then
                UpdateStatus($"Added Card - {cardNo} To Device. Please Show Another Card...")
            Else
                UpdateStatus($"Unable To Add Card - {cardNo}. Show Another Card...")
            End If
        Catch ex As Exception
            Debug.WriteLine("InsertCard Error: " & ex.Message)
            UpdateStatus($"Unable To Add Card - {cardNo}. Show Another Card...")
        End Try
    End Sub

    ''' <summary>
    ''' Callbacks from the SDK may arrive off the UI thread. Invoke re-enters this method on the UI
    ''' thread and blocks the caller until the label is set.
    ''' </summary>
    Private Sub UpdateStatus(message As String)
        If lblStatus.InvokeRequired Then
            lblStatus.Invoke(New Action(Of String)(AddressOf UpdateStatus), message)
        Else
            lblStatus.Text = message
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Ends the subscription and the device login before closing. FormClosed then runs
    ''' StopListening as well.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            lblStatus.Text = ""
            Application.DoEvents()
            If m_RealLoadID <> IntPtr.Zero Then
                NETClient.StopLoadPic(m_RealLoadID)
            End If
            If DeviceLogin <> IntPtr.Zero Then
                NETClient.Logout(DeviceLogin)
            End If
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The button both starts and stops listening. IsListening reads the current caption to choose
    ''' which action to take.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            m_ID = 1
            ' Reset UI
            UpdateStatus("")

            If IsListening() Then
                StopListening()
            Else
                StartListening()
            End If

        Catch ex As Exception
            Debug.WriteLine("SimpleButton2_Click Error: " & ex.Message)
            XtraMessageBox.Show("Unexpected error occurred.", "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The trimmed caption is compared case-insensitively. It is the only record of listening
    ''' state, so changing the captions elsewhere must keep "Stop" and "Start".
    ''' </summary>
    Private Function IsListening() As Boolean
        Return SimpleButton2.Text.Trim().Equals("Stop", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub StartListening()
        ' Subscribes on channel 0 for the same event type the callback handles, with DeviceLogin
        ' as user data, which the callback ignores. A zero handle means the subscription failed.
        m_RealLoadID = NETClient.RealLoadPicture(DeviceLogin, 0, &H204UI, True, m_AnalyzerDataCallBack, DeviceLogin, IntPtr.Zero)

        If m_RealLoadID = IntPtr.Zero Then
            HandleDeviceNotConnected()
        Else
            SimpleButton2.Text = "Stop"
        End If
    End Sub

    ''' <summary>
    ''' Can be called when nothing is subscribed. The handle check then skips the SDK call, and only
    ''' the caption is reset.
    ''' </summary>
    Private Sub StopListening()
        If m_RealLoadID <> IntPtr.Zero Then
            NETClient.StopLoadPic(m_RealLoadID)
            m_RealLoadID = IntPtr.Zero
        End If
        SimpleButton2.Text = "Start"
    End Sub

    Private Sub XtraAddBulkCard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The delegate lives with this form, so the subscription ends when the form closes.
        StopListening()
    End Sub

    ''' <summary>
    ''' Zeroes the login handle so later checks treat the device as disconnected. Closing the form
    ''' triggers FormClosed, which resets the caption.
    ''' </summary>
    Private Sub HandleDeviceNotConnected()
        DeviceLogin = IntPtr.Zero
        XtraMessageBox.Show(ulf, "<size=10>Device Not Connected</size>", "Failed")
        XtraMasterTest.LabelControlStatus.Text = ""
        Me.Close()
    End Sub
End Class
