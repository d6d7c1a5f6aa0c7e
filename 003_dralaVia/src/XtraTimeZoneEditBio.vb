' Edits one time zone taken from XtraTimeZoneBio and writes it to a networked terminal. On load,
' the shared TZTime string is split into twelve start and end boxes. On create, GetTimeZoneValue
' parses those boxes back into a TIME_ZONE, which is packed into a byte buffer and sent with
' FK_HS_SetTimeZone. The device is disabled for the write, then re-enabled and disconnected in a
' Finally block. Only a non-success result code keeps the form open; success or a failed
' connection closes it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Public Class XtraTimeZoneEditBio
    Private ulf As DevExpress.LookAndFeel.UserLookAndFeel

    Private Sub btnTZCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTZCreate.Click
        ' The address comes from XtraTimeZoneBio.TZIP and is passed, trimmed, as the second
        ' argument of FK_ConnectNet.
        Dim mMachineNumber As String = XtraTimeZoneBio.TZIP
        Me.Cursor = Cursors.WaitCursor
        Dim idwErrorCode As Integer
        Dim mCommPort As Integer
        Dim iMachineNumber As Integer
        Dim bIsConnected As Boolean = False
        Dim lpBuffer() As Byte
        mCommPort = 1
        iMachineNumber = 1261
        mMachineNumber = Trim(mMachineNumber)
        Dim Port As Integer = CLng("5005")
        Dim nPacketType As Integer = CLng("0")
        Dim TimeOut As Integer = CLng("5000")
        Dim nProtoType As Integer = 0
        mMachineNumber = Trim(mMachineNumber)
        Port = CLng("5005")
        nPacketType = CLng("0")
        TimeOut = CLng("5000")
        nProtoType = 0
        ' The returned value is the handle that every later FK_ call takes; only a positive value
        ' counts as connected.
        Dim VID As Long = FK_ConnectNet(mCommPort, mMachineNumber, Port, TimeOut, nProtoType, nPacketType, iMachineNumber)
        If VID > 0 Then
            bIsConnected = True
        Else
            bIsConnected = False
        End If
        Dim TZ As TIME_ZONE
        If bIsConnected = True Then
            ' Upper bound 31 gives the 32-byte buffer that ConvertStructureToByteArray fills from
            ' TZ.
            ReDim lpBuffer(31)
            ' The terminal gets 0 here before the write and 1 again after the write attempt.
            idwErrorCode = FK_EnableDevice(VID, 0)
            Try
                TZ.Init()
                GetTimeZoneValue(TZ)
                ' An id outside 1..255, such as 0 or 300, is silently replaced by 1 rather than
                ' rejected.
                If TZ.TimeZoneId < 1 Or TZ.TimeZoneId > 255 Then
                    TZ.TimeZoneId = 1
                End If
                ConvertStructureToByteArray(TZ, lpBuffer)
                idwErrorCode = FK_HS_SetTimeZone(VID, lpBuffer)
            Finally
                ' This runs even when parsing in GetTimeZoneValue throws, so the terminal is
                ' re-enabled and the handle closed before the exception propagates; in that case
                ' no message box is shown here.
                FK_EnableDevice(VID, 1)
                FK_DisConnect(VID)
            End Try
            ' Only a return of 1 from FK_HS_SetTimeZone counts as success. Any other code is
            ' turned into text by ReturnResultPrint, and the form stays open for another try.
            If idwErrorCode = 1 Then
            Else
                XtraMessageBox.Show(ulf, "<size=10>" & ReturnResultPrint(idwErrorCode) & "</size>", "Error")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Common.LogPost("Device TimeZone Set; Device Id='" & mMachineNumber)
        Else
            ' After this notice, execution falls through, resets the cursor and still closes the
            ' form.
            XtraMessageBox.Show(ulf, "<size=10>Device Not connected..</size>", "Information")
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub XtraTimeZoneEditBio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TZTime must hold at least twelve space-separated times in the order Sunday start, Sunday
        ' end, Monday start, and so on through Friday end. Fewer parts throw when indexed, and a
        ' double space yields an empty part that shifts every later box.
        TextEditTZCre.Text = XtraTimeZoneBio.TZID
        Dim timeParts As String() = XtraTimeZoneBio.TZTime.Split(CChar(" "))
        TxtSunStrtTime.Text = timeParts(0)
        TxtSunEndTime.Text = timeParts(1)
        TxtMonStrtTime.Text = timeParts(2)
        TxtMonEndTime.Text = timeParts(3)
        TxtTueStrtTime.Text = timeParts(4)
        TxtTueEndTime.Text = timeParts(5)
        TxtWedStrtTime.Text = timeParts(6)
        TxtWedEndTime.Text = timeParts(7)
        TxtThuStrtTime.Text = timeParts(8)
        TxtThuEndTime.Text = timeParts(9)
        TxtFriStrtTime.Text = timeParts(10)
        TxtFriEndTime.Text = timeParts(11)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Slots 0 to 5 map Sunday to Friday. Each box is split on ':', with part 0 as the hour and
    ''' part 1 as the minute, so "08:30" gives 8 and 30. A box without a colon throws on
    ''' timeParts(1), CByte throws for values over 255, and CInt throws if the id box is not
    ''' numeric.
    ''' </summary>
    Private Sub GetTimeZoneValue(ByRef aTimeZone As TIME_ZONE)
        Dim timeParts As String()
        aTimeZone.TimeZoneId = CInt(TextEditTZCre.Text)
        timeParts = TxtSunStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(0).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(0).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtSunEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(0).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(0).EndMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtMonStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(1).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(1).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtMonEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(1).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(1).EndMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtTueStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(2).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(2).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtTueEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(2).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(2).EndMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtWedStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(3).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(3).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtWedEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(3).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(3).EndMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtThuStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(4).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(4).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtThuEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(4).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(4).EndMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtFriStrtTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(5).StartHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(5).StartMinute = CByte(GetInt(timeParts(1)))
        timeParts = TxtFriEndTime.Text.Split(CChar(":"))
        aTimeZone.TimeSlots(5).EndHour = CByte(GetInt(timeParts(0)))
        aTimeZone.TimeSlots(5).EndMinute = CByte(GetInt(timeParts(1)))
    End Sub
End Class
