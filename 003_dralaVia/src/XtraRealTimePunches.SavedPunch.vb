Partial Public Class XtraRealTimePunches
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>The punch a listener has just saved: its MachineRawPunch row (card, and the time to the minute as saved), with its employee.</summary>
    Private Shared Function SavedPunch(ByVal card As String, ByVal punch As DateTime) As DataRow
        Dim t As DataTable = Common.FillTable("select MachineRawPunch.CARDNO, MachineRawPunch.PAYCODE, MachineRawPunch.INOUT, MachineRawPunch.VerifyMode, MachineRawPunch.OFFICEPUNCH, MachineRawPunch.MC_NO, MachineRawPunch.Temperature, TblEmployee.EMPNAME, EmployeeGroup.Id" &
            " from MachineRawPunch, TblEmployee, EmployeeGroup where MachineRawPunch.PAYCODE = TblEmployee.PAYCODE and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId and MachineRawPunch.CARDNO = @p0 and MachineRawPunch.OFFICEPUNCH = @p1", card, New DateTime(punch.Year, punch.Month, punch.Day, punch.Hour, punch.Minute, 0))
        Return If(t.Rows.Count > 0, t.Rows(0), Nothing)
    End Function

    ' A listener saved a punch: it is shown in the grid and its employee reprocessed (SetText).
    Private Sub showData(ByVal card As String, ByVal punch As DateTime)
        Dim r As DataRow = SavedPunch(card, punch)
        If r Is Nothing Then Return
        ' The device's serial and LED board, as the listeners read them from tblMachine.
        Dim m As DataTable = Common.FillTable("select MAC_ADDRESS, LEDIP from tblMachine where ID_NO = @p0", r("MC_NO").ToString.Trim)
        Dim serial As String = r("MC_NO").ToString.Trim, led As String = ""
        If m.Rows.Count > 0 Then serial = m.Rows(0)("MAC_ADDRESS").ToString.Trim : led = m.Rows(0)("LEDIP").ToString.Trim
        SetText(r("CARDNO").ToString.Trim, r("PAYCODE").ToString.Trim, r("EMPNAME").ToString.Trim, r("VerifyMode").ToString.Trim, Convert.ToDateTime(r("OFFICEPUNCH")), serial, r("MC_NO").ToString.Trim, led, Convert.ToInt32(r("Id")))
    End Sub

    Private Sub insertintogrid(ByVal card As String, ByVal punch As DateTime)
        showData(card, punch)
    End Sub

    Private Sub ProcessDB(ByVal card As String, ByVal punch As DateTime)
        showData(card, punch)
    End Sub

    Private Sub nonshowData()
        XtraMasterTest.LabelControlStatus.Text = "Punch received for a card with no active employee"
    End Sub

    Private Sub Empnotavailable()
        nonshowData()
    End Sub

    Private Sub NotProcessDB()
        nonshowData()
    End Sub

    ' Run on their own thread when a parallel database is set: the saved punch is copied there.
    Private Sub WorkingthreadBackground(ByVal card As String, ByVal punch As DateTime)
        Try
            Dim r As DataRow = SavedPunch(card, punch)
            If r IsNot Nothing Then Common.parallelInsert(r("CARDNO").ToString.Trim, r("PAYCODE").ToString.Trim, Convert.ToDateTime(r("OFFICEPUNCH")), r("INOUT").ToString.Trim, "N", r("EMPNAME").ToString.Trim, r("MC_NO").ToString.Trim, r("Temperature").ToString.Trim)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ProcessData(ByVal card As String, ByVal punch As DateTime)
        WorkingthreadBackground(card, punch)
    End Sub

    Private Sub sendParallel(ByVal card As String, ByVal punch As DateTime)
        WorkingthreadBackground(card, punch)
    End Sub

    Private Sub funcProcessMidnightPunchSandwich(ByVal card As String, ByVal punch As DateTime)
        WorkingthreadBackground(card, punch)
    End Sub
End Class
