' Captures a fingerprint from a locally attached reader and uploads its template, with the user
' number and name held by XtraEmployeeEdit, to each network terminal selected in the grid. The
' Init button starts the SDK, opens the reader and starts a background thread that polls for
' captures. Each good capture is signalled to the form with SendMessage and handled on the UI
' thread in DefWndProc, which runs a three-press enrollment and keeps the last accepted press as
' Base64. Save calls FPCopy to push that string to each selected device. Stop, or closing the
' form, runs CloseScanner to stop the thread and free the reader.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class XtraEmployeeTemplateCopy
    Dim ulf As DevExpress.LookAndFeel.UserLookAndFeel
    Dim cmd As SqlCommand = New SqlCommand()
    Dim cmd1 As OleDbCommand = New OleDbCommand()
    Dim IsRegister As Boolean = False
    Dim RegisterCount As Integer = 0
    Dim cbRegTmp As Integer = 0
    ''' <summary>
    ''' Native handles from libzkfpcsharp: the in-memory template database and the opened reader.
    ''' IntPtr.Zero means not open, which CloseScanner checks before releasing either one.
    ''' </summary>
    Dim mDBHandle As System.IntPtr = IntPtr.Zero
    Dim mDevHandle As System.IntPtr = IntPtr.Zero
    Dim FormHandle As System.IntPtr = IntPtr.Zero
    ''' <summary>
    ''' Id given to the next merged template added to the in-memory database. It is reset to 1 on
    ''' open and goes up only after DBAdd succeeds.
    ''' </summary>
    Dim iFid As Integer = 1
    ''' <summary>
    ''' One 2048-byte slot for each of the three enrollment presses. The slots are allocated in
    ''' bnOpen, filled in DefWndProc and merged once all three are in.
    ''' </summary>
    Dim RegTmps(2)() As Byte
    Dim mfpWidth As Integer = 0
    Dim mfpHeight As Integer = 0
    Dim FPBuffer As Byte()
    ''' <summary>
    ''' Stop flag read by the capture loop and set by CloseScanner.
    ''' </summary>
    Dim bIsTimeToDie As Boolean = False
    Dim cbCapTmp As Integer = 2048
    ''' <summary>
    ''' The capture thread writes these buffers and DefWndProc reads them. Because SendMessage
    ''' blocks until the form has handled the message, the thread cannot overwrite them during
    ''' handling.
    ''' </summary>
    Dim CapTmp(2047) As Byte
    Dim RegTmp(2047) As Byte

    Dim REGISTER_FINGER_COUNT As Integer = 3
    Dim bIdentify As Boolean = True
    ''' <summary>
    ''' Window message id the capture thread sends to the form. DefWndProc matches on it.
    ''' </summary>
    Private MESSAGE_CAPTURED_OK As Integer = 1030

    Public Shared Vimage As Image
    Public Shared VName As String
    Public Shared VCom As String
    Public Shared VToMeet As String
    Public Shared VDept As String
    Public Shared VDate As String
    Public Shared VTime As String
    Public Shared VSrNo As String

    ''' <summary>
    ''' Win32 SendMessage, used to hand a capture event from the capture thread to the form's UI
    ''' thread.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hwnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As Integer

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Common.servername = "Access" Then
            Me.TblMachine1TableAdapter1.Fill(Me.CYNOTRADataSet.tblMachine1)

        Else
            Me.TblMachineTableAdapter.Connection.ConnectionString = Common.ConnectionString
            Me.TblMachineTableAdapter.Fill(Me.CYNOTRADataSet.tblMachine)
        End If
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Common.SetGridFont(Me.GridView1, New Font("Tahoma", 10))

    End Sub
    Private Sub XtraEmployeeTemplateCopy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Common.servername = "Access" Then
            Me.TblMachine1TableAdapter1.Fill(Me.CYNOTRADataSet.tblMachine1)

        Else
            Me.TblMachineTableAdapter.Fill(Me.CYNOTRADataSet.tblMachine)
        End If
        ' This binding is replaced almost at once by setDeviceGrid, which loads its own machine
        ' list.
        GridControl1.DataSource = Common.MachineNonAdmin
        SimpleButtonInit.Enabled = True
        SimpleButtonStop.Enabled = False
        Me.picFPImg.Image = Nothing
        FormHandle = Me.Handle
        setDeviceGrid()
        Try
            ' Shuts down any SDK session left open before this form loads. Errors are ignored,
            ' since there may be nothing to terminate.
            libzkfpcsharp.zkfp2.Terminate()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub setDeviceGrid()
        ' Only these two device types are listed, so a copy goes only to machines of these kinds.
        Dim cmdText1 As String = "select * from tblMachine where DeviceType = 'ZK(TFT)' or DeviceType='Bio-1Pro/ATF305Pro/ATF686Pro' "
        Dim dt As DataTable
        If Common.servername = "Access" Then
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(cmdText1, Common.con1)

            dt = New DataTable("tblMachine")
            da.Fill(dt)
        Else
            Dim da As SqlDataAdapter = New SqlDataAdapter(cmdText1, Common.con)

            dt = New DataTable("tblMachine")
            da.Fill(dt)
        End If
        GridControl1.DataSource = dt


    End Sub

    Private Sub SimpleButtonInit_Click(sender As Object, e As EventArgs) Handles SimpleButtonInit.Click
        Dim value As Integer

        ' The SDK must be initialised before any device can be counted or opened. With no reader
        ' attached it is terminated again at once.
        value = libzkfpcsharp.zkfp2.Init()

        If value = libzkfpcsharp.zkfperrdef.ZKFP_ERR_OK Then

            Dim nCount As Integer = libzkfpcsharp.zkfp2.GetDeviceCount()
            If nCount = 0 Then

                libzkfpcsharp.zkfp2.Terminate()
                DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No device connected!</size>", "<size=9>Error</size>")

            Else

                ' Opens the reader and starts capturing, then arms enrollment so the next three
                ' captures build a template.
                bnOpen()
                bnEnroll()
                SimpleButtonInit.Enabled = False
                SimpleButtonStop.Enabled = True
            End If

        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>No Device Found!</size>", "<size=9>Error</size>")
        End If

    End Sub
    Private Sub bnOpen()
        Dim ret As Integer = libzkfpcsharp.zkfp.ZKFP_ERR_OK

        mDevHandle = libzkfpcsharp.zkfp2.OpenDevice(0)

        ' On failure nothing has been allocated, so the method just returns. If the database init
        ' fails, the reader already opened is closed again.
        If IntPtr.Zero = mDevHandle Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>OpenDevice fail</size>", "<size=9>Error</size>")

            Return
        End If

        mDBHandle = libzkfpcsharp.zkfp2.DBInit()
        If IntPtr.Zero = mDBHandle Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10Init DB fail</size>", "<size=9>Error</size>")
            libzkfpcsharp.zkfp2.CloseDevice(mDevHandle)
            mDevHandle = IntPtr.Zero
            Return
        End If
        RegisterCount = 0
        cbRegTmp = 0
        iFid = 1

        ' Each press slot is the same 2048 bytes as CapTmp, so copying a capture of up to cbCapTmp
        ' bytes fits.
        For i As Integer = 0 To 2
            RegTmps(i) = New Byte(2047) {}
        Next

        Dim paramValue As Byte() = New Byte(3) {}
        Dim size As Integer = 4

        ' The two reads fill mfpWidth and mfpHeight. size is set back to 4 before the second read
        ' so each read is given the 4-byte buffer length.
        libzkfpcsharp.zkfp2.GetParameters(mDevHandle, 1, paramValue, size)
        libzkfpcsharp.zkfp2.ByteArray2Int(paramValue, mfpWidth)

        size = 4
        libzkfpcsharp.zkfp2.GetParameters(mDevHandle, 2, paramValue, size)
        libzkfpcsharp.zkfp2.ByteArray2Int(paramValue, mfpHeight)

        ' One byte per pixel: a 300 by 400 image would need 120000 bytes. GetBitmap in DefWndProc
        ' reads the buffer with the same width and height.
        FPBuffer = New Byte(mfpWidth * mfpHeight - 1) {}

        bIsTimeToDie = False
        ' A background thread so that a running capture loop does not keep the process alive.
        captureThread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf DoCapture))
        captureThread.IsBackground = True
        captureThread.Start()
        textRes.Text = "Open succ"

    End Sub
    Dim captureThread As System.Threading.Thread

    Private Sub DoCapture()
        While Not bIsTimeToDie

            ' Reset every pass so each acquire is offered the full CapTmp capacity. The value left
            ' after a good capture is used as the template length when copying and encoding.
            cbCapTmp = 2048
            Try
                Dim ret As Integer = libzkfpcsharp.zkfp2.AcquireFingerprint(mDevHandle, FPBuffer, CapTmp, cbCapTmp)
                If ret = libzkfpcsharp.zkfp.ZKFP_ERR_OK Then

                    SendMessage(FormHandle, MESSAGE_CAPTURED_OK, IntPtr.Zero, IntPtr.Zero)
                End If
            Catch ex As Exception

            End Try
            ' Polls about five times a second. bIsTimeToDie is checked once per pass, so stopping
            ' can take up to this delay plus one acquire.
            System.Threading.Thread.Sleep(200)

        End While
    End Sub
    Private Sub bnEnroll()
        ' Does nothing while an enrollment is already running, so the press count is not reset
        ' partway through.
        If Not IsRegister Then
            IsRegister = True

            RegisterCount = 0
            cbRegTmp = 0
            textRes.Text = "Please press your finger 3 times!"
        End If
    End Sub
    Dim strBase64 As String

    ''' <summary>
    ''' Runs on the UI thread. Only the capture message is handled here; every other message goes to
    ''' the base implementation.
    ''' </summary>
    Protected Overrides Sub DefWndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg

            Case MESSAGE_CAPTURED_OK


                Dim ms As New System.IO.MemoryStream()
                Sample.BitmapFormat.GetBitmap(FPBuffer, mfpWidth, mfpHeight, ms)
                Dim bmp As Bitmap = New Bitmap(ms)

                ' The old image is disposed only after the new one is shown, so the picture box
                ' never holds a disposed bitmap.
                Dim oldImg As Image = Me.picFPImg.Image
                Me.picFPImg.Image = bmp
                If oldImg IsNot Nothing Then oldImg.Dispose()

                If IsRegister Then

                    Dim ret As Integer = libzkfpcsharp.zkfp.ZKFP_ERR_OK

                    Dim fid As Integer = 0

                    Dim score As Integer = 0
                    ' A press that the in-memory database already identifies is rejected before it
                    ' uses up a slot. The database only holds templates added in this session.
                    ret = libzkfpcsharp.zkfp2.DBIdentify(mDBHandle, CapTmp, fid, score)

                    If libzkfpcsharp.zkfp.ZKFP_ERR_OK = ret Then
                        textRes.Text = "This finger was already register by " & fid & "!"

                        Return
                    End If
                    If RegisterCount > 0 Then

                        ' Each press after the first must match the press before it. For example,
                        ' the third press is compared with RegTmps(1), and a score of zero or less
                        ' is rejected without advancing.
                        If libzkfpcsharp.zkfp2.DBMatch(mDBHandle, CapTmp, RegTmps(RegisterCount - 1)) <= 0 Then

                            textRes.Text = "Please press the same finger 3 times for the enrollment"
                            Return
                        End If
                    End If
                    Array.Copy(CapTmp, RegTmps(RegisterCount), cbCapTmp)

                    ' strBase64 is overwritten on each accepted press, so after a full enrollment
                    ' it holds the third press, not the merged RegTmp. FPCopy uploads this string.
                    strBase64 = libzkfpcsharp.zkfp2.BlobToBase64(CapTmp, cbCapTmp)

                    Dim blobTemp As Byte() = libzkfpcsharp.zkfp2.Base64ToBlob(strBase64)
                    RegisterCount += 1
                    ' With three required presses, the third accepted press brings the count to 3.
                    ' The count is then reset and the three slots are merged into RegTmp.
                    If RegisterCount >= REGISTER_FINGER_COUNT Then
                        RegisterCount = 0

                        ret = libzkfpcsharp.zkfp2.DBMerge(mDBHandle, RegTmps(0), RegTmps(1), RegTmps(2), RegTmp, cbRegTmp)
                        If libzkfpcsharp.zkfp.ZKFP_ERR_OK = ret Then
                            ret = libzkfpcsharp.zkfp2.DBAdd(mDBHandle, iFid, RegTmp)
                            If libzkfpcsharp.zkfp.ZKFP_ERR_OK = ret Then
                                iFid += 1
                                textRes.Text = "enroll succ"

                            Else
                                textRes.Text = "enroll fail, error code=" & ret

                            End If
                        Else
                            textRes.Text = "enroll fail, error code=" & ret

                        End If

                        ' Enrollment ends whether the merge and add succeeded or failed. A new
                        ' enrollment needs bnEnroll again, which only Init calls.
                        IsRegister = False
                    Else
                        ' After the first accepted press the count is 1, so the message asks for 2
                        ' more presses.
                        textRes.Text = "You need to press the " & (REGISTER_FINGER_COUNT - RegisterCount) & " times fingerprint"

                    End If

                Else

                    ' Outside enrollment, captures are refused while cbRegTmp is zero, its value
                    ' after open and after each enroll reset.
                    If cbRegTmp <= 0 Then

                        textRes.Text = "Please register your finger first!"

                        Return
                    End If
                    ' bIdentify is set to True and nothing here changes it, so this path searches
                    ' the whole database. The DBMatch branch, which compares only against RegTmp,
                    ' runs only if bIdentify is False.
                    If bIdentify Then

                        Dim ret As Integer = libzkfpcsharp.zkfp.ZKFP_ERR_OK


                        Dim fid As Integer = 0


                        Dim score As Integer = 0
                        ret = libzkfpcsharp.zkfp2.DBIdentify(mDBHandle, CapTmp, fid, score)
                        If libzkfpcsharp.zkfp.ZKFP_ERR_OK = ret Then

                            textRes.Text = "Identify succ, fid= " & fid & ",score=" & score & "!"

                        Else

                            textRes.Text = "Identify fail, ret= " & ret

                        End If
                    Else

                        Dim ret As Integer = libzkfpcsharp.zkfp2.DBMatch(mDBHandle, CapTmp, RegTmp)
                        If ret > 0 Then
                            textRes.Text = "Match finger succ, score=" & ret & "!"

                        Else
                            textRes.Text = "Match finger fail, ret= " & ret

                        End If

                    End If
                End If
                Exit Select
            Case Else
                MyBase.DefWndProc(m)
                Exit Select
        End Select
    End Sub

    Private Sub SimpleButtonStop_Click(sender As Object, e As EventArgs) Handles SimpleButtonStop.Click

        CloseScanner()
        SimpleButtonInit.Enabled = True
        SimpleButtonStop.Enabled = False
    End Sub
    ''' <summary>
    ''' The flag is set and the thread joined before the handles are freed, so the capture loop
    ''' never uses a freed device or database. Each handle is zeroed after release, so repeated
    ''' calls skip it.
    ''' </summary>
    Private Sub CloseScanner()
        bIsTimeToDie = True
        If captureThread IsNot Nothing Then
            captureThread.Join()
            captureThread = Nothing
        End If
        If IntPtr.Zero <> mDBHandle Then
            libzkfpcsharp.zkfp2.DBFree(mDBHandle)
            mDBHandle = IntPtr.Zero
        End If
        If IntPtr.Zero <> mDevHandle Then
            libzkfpcsharp.zkfp2.CloseDevice(mDevHandle)
            mDevHandle = IntPtr.Zero
        End If
        libzkfpcsharp.zkfp2.Terminate()
    End Sub
    Private Sub FPCopy()
        Dim idwErrorCode As Integer
        ' Both checks must pass before any device is contacted. strBase64 stays Nothing until
        ' enrollment accepts a press, and VB treats Nothing as equal to "" here, so saving before
        ' any capture is blocked.
        If TextFingerNo.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Finger No cannot be Empty!</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If strBase64 = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Finger Template cannot be Empty!</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim rowHandle() As Integer
        rowHandle = GridView1.GetSelectedRows()
        Dim descempId(rowHandle.Length - 1)
        Dim i As Integer
        For i = 0 To rowHandle.Length - 1
            Dim RowHandle1 As Integer = rowHandle(i)
            ' Group rows in the grid carry no device, so they are skipped.
            If Not GridView1.IsGroupRow(RowHandle1) Then
                Dim sourceId As String = GridView1.GetRowCellValue(RowHandle1, "ID_NO").ToString().Trim
                descempId(i) = sourceId
                Dim UserNo As String = ""
                Dim UserName As String = ""
                Dim UserPassword As String = ""
                Dim UserID As String = ""
                Dim UserPriv As Integer
                Dim UserEnabled As Boolean = False
                Dim sourceip As String = GridView1.GetRowCellValue(RowHandle1, "LOCATION").ToString().Trim
                Dim DeviceIp As String = Trim(sourceip)
                Dim DeviceConnected As Boolean = False
                ' The row's ID_NO is used as the machine number for every zkemkeeper call on this
                ' device. LOCATION supplies the IP, and the connection uses port 4370.
                Dim DestinationId As Integer = descempId(i)
                Dim objComm As New Common
                Dim axCZKEM1 As New zkemkeeper.CZKEM
                Dim FingerIndex As Integer
                Dim SourceFingerTemp As String = ""
                Dim TempValid As Integer
                DeviceConnected = axCZKEM1.Connect_Net(DeviceIp, 4370)
                If DeviceConnected Then
                    ' The terminal is disabled during the upload and enabled again before each
                    ' disconnect on every path that connected.
                    axCZKEM1.EnableDevice(DestinationId, False)

                    XtraMasterTest.LabelControlStatus.Text = "Uploading Template " & XtraEmployeeEdit.UserNoForTemplate
                    Application.DoEvents()
                    UserNo = XtraEmployeeEdit.UserNoForTemplate
                    ' A numeric user number goes through Double and back to text, so leading zeros
                    ' are dropped. For example, "0012" is uploaded as "12".
                    If IsNumeric(UserNo) Then
                        UserNo = Convert.ToDouble(XtraEmployeeEdit.UserNoForTemplate)

                    End If
                    UserName = XtraEmployeeEdit.NameForTemplate
                    ' Implicit conversion of the text box to an Integer, so a finger number that
                    ' is not numeric raises an exception here.
                    FingerIndex = TextFingerNo.Text
                    SourceFingerTemp = strBase64
                    UserPriv = 0
                    UserPassword = ""
                    Dim UserEnabled1 = "true"
                    TempValid = 0
                    ' UserEnabled1 is the literal "true", so the user is always uploaded as
                    ' enabled. The user is also uploaded with no password, privilege 0 and a
                    ' template flag of 0.
                    If UserEnabled1.ToString.ToLower = "true" Then
                        UserEnabled = True

                    Else
                        UserEnabled = False

                    End If
                    ' The user record must exist on the device before its template can be set. If
                    ' either call fails, the error is shown and the method exits, leaving later
                    ' selected devices unprocessed and the form open.
                    If axCZKEM1.SSR_SetUserInfo(DestinationId, UserNo, UserName, UserPassword, UserPriv, UserEnabled) Then 'upload user information to the device

                        Dim bRet2 As Integer = axCZKEM1.SetUserTmpExStr(DestinationId, UserNo, FingerIndex, TempValid, SourceFingerTemp)
                        If bRet2 = 0 Then
                            axCZKEM1.GetLastError(idwErrorCode)
                            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Operation failed,ErrorCode=" & idwErrorCode.ToString & "</size>", "<size=9>Error<size=9>")
                            axCZKEM1.EnableDevice(DestinationId, True)
                            axCZKEM1.Disconnect()
                            Exit Sub
                        End If
                    Else

                        axCZKEM1.GetLastError(idwErrorCode)
                        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Operation failed,ErrorCode=" & idwErrorCode.ToString & "</size>", "<size=9>Error<size=9>")

                        axCZKEM1.EnableDevice(DestinationId, True)
                        axCZKEM1.Disconnect()
                        Exit Sub

                    End If
                    axCZKEM1.EnableDevice(DestinationId, True)
                    axCZKEM1.Disconnect()

                Else

                    ' A failed connection only shows a message, and the loop goes on to the next
                    ' selected device.
                    axCZKEM1.GetLastError(idwErrorCode)
                    DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>Operation failed, Please Try Again </size>", "<size=9>Error<size=9>")

                End If

            Else

            End If

        Next

        XtraMasterTest.LabelControlStatus.Text = ""

        Application.DoEvents()
        ' The form closes only after every selected row has been handled without an upload
        ' failure. Closing also runs CloseScanner through FormClosing.
        Me.Close()
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click

        FPCopy()


    End Sub

    ''' <summary>
    ''' Errors here are ignored. When the reader was never opened there is no thread or handle to
    ''' release.
    ''' </summary>
    Private Sub XtraEmployeeTemplateCopy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            CloseScanner()
        Catch ex As Exception

        End Try
    End Sub
End Class
