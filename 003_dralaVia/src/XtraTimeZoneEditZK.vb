' Edits one weekly time zone on a networked device through the CZKEM interface. On load, the form
' fills the time zone ID and fourteen start and end boxes (Sunday to Saturday) from values shared
' on XtraTimeZoneZK, so those values must be set before the form opens. On save, it connects to
' XtraTimeZoneZK.TZIP on port 4370, joins the boxes into one string and writes it with SetTZInfo,
' then disconnects and logs. On failure it shows the device error code and leaves the dialog open.
Imports zkemkeeper
Public Class XtraTimeZoneEditZK

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub btnTZCreate_Click(sender As Object, e As EventArgs) Handles btnTZCreate.Click
        Cursor = Cursors.WaitCursor
        Dim ipaddrs As String
        Dim tmpdwMachinenumbers As String = ""
        Dim tmpvDeviceModel As String = ""
        Dim tmpvDevID As String = ""
        Dim tmpvUsrID As String = ""
        Dim moveALL As Boolean = False
        ipaddrs = XtraTimeZoneZK.TZIP
        Dim ipAdd As String = Trim(ipaddrs)
        Dim anslv As Boolean = False
        Dim dwMachinenumbers As Int32 = 1
        Dim dwErrorCode As Int32
        Dim mycommon As New Common
        Dim axCZK As CZKEM
        axCZK = New CZKEM
        anslv = axCZK.Connect_Net(ipAdd, 4370)

        If anslv = True Then
            Dim TZSTR As String
            ' Each box loses its colons, so 08:00 and 17:30 become 08001730. The string is
            ' positional in Sunday-to-Saturday start/end order, so each box must give exactly four
            ' digits or later days shift.
            TZSTR = "" + TxtSunStrtTime.Text.Trim.Replace(":", "") + "" + TxtSunEndTime.Text.Trim.Replace(":", "") + "" + TxtMonStrtTime.Text.Trim.Replace(":", "") + "" + TxtMonEndTime.Text.Trim.Replace(":", "") + "" + TxtTueStrtTime.Text.Trim.Replace(":", "") + "" + TxtTueEndTime.Text.Trim.Replace(":", "") + "" + TxtWedStrtTime.Text.Trim.Replace(":", "") + "" + TxtWedEndTime.Text.Trim.Replace(":", "") + "" + TxtThuStrtTime.Text.Trim.Replace(":", "") + "" + TxtThuEndTime.Text.Trim.Replace(":", "") + "" + TxtFriStrtTime.Text.Trim.Replace(":", "") + "" + TxtFriEndTime.Text.Trim.Replace(":", "") + "" + TxtSatStrtTime.Text.Trim.Replace(":", "") + "" + TxtSatEndTime.Text.Trim.Replace(":", "") + ""

            ' Machine number 1 addresses the connected device. CInt requires the ID box to hold an
            ' integer.
            Dim blnTZset As Boolean = axCZK.SetTZInfo(dwMachinenumbers, CInt(TextEditTZCre.Text.Trim), TZSTR)
            If blnTZset = False Then
                ' The error is read while still connected. The cursor is reset before the message
                ' box so it doesn't stay as the wait cursor.
                axCZK.GetLastError(dwErrorCode)
                axCZK.Disconnect()
                Me.Cursor = Cursors.Default
                MessageBox.Show("Time zone was not set on the device. ErrorCode=" & dwErrorCode.ToString())
                Exit Sub
            End If
            axCZK.Disconnect()
            ' The logged device identifier is the trimmed IP address.
            Common.LogPost("Device TimeZone Set; Device Id='" + ipAdd)
        Else
            ' The error code is shown and the dialog stays open.
            axCZK.GetLastError(dwErrorCode)
            Me.Cursor = Cursors.Default
            MessageBox.Show("Unable to connect to the device. ErrorCode=" & dwErrorCode.ToString())
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        ' Reached only after a successful write, so the dialog closes only on success.
        Me.Close()
    End Sub

    Private Sub XtraTimeZoneEditZK_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextEditTZCre.Text = XtraTimeZoneZK.TZID

        ' Splitting on single spaces means fewer than fourteen parts throws on indexing, and
        ' doubled spaces yield empty entries that misplace the times.
        Dim TZArr_L As String() = XtraTimeZoneZK.TZTime.Split(" "c)

        TxtSunStrtTime.Text = TZArr_L(0)
        TxtSunEndTime.Text = TZArr_L(1)

        TxtMonStrtTime.Text = TZArr_L(2)
        TxtMonEndTime.Text = TZArr_L(3)

        TxtTueStrtTime.Text = TZArr_L(4)
        TxtTueEndTime.Text = TZArr_L(5)

        TxtWedStrtTime.Text = TZArr_L(6)
        TxtWedEndTime.Text = TZArr_L(7)

        TxtThuStrtTime.Text = TZArr_L(8)
        TxtThuEndTime.Text = TZArr_L(9)

        TxtFriStrtTime.Text = TZArr_L(10)
        TxtFriEndTime.Text = TZArr_L(11)

        TxtSatStrtTime.Text = TZArr_L(12)
        TxtSatEndTime.Text = TZArr_L(13)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Closes without contacting the device.
        Me.Close()
    End Sub
End Class
