Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Data maintenance: an employee's processed days (tblTimeRegister). A day's In/Out times are corrected by writing
''' them as manual punches in place of the ones they replace, and its shift by a manual roster (ManualRoster 'Y',
''' as XtraRosterUpload writes it); the day is then processed again, so hours, late, OT and status follow.
''' </summary>
Public Class XtraDataMaintenance
    Private ulf As UserLookAndFeel

    Private Function TimeFields() As Dictionary(Of String, TextEdit)
        Return New Dictionary(Of String, TextEdit) From {{"IN1", TextEditIn1}, {"OUT1", TextEditOut1}, {"IN2", TextEditIn2}, {"OUT2", TextEditOut2}}
    End Function

    Private Sub XtraDataMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        BindEmpList(LookUpEditEmp)
        BindCodeList(LookUpEditShift, "select SHIFT from tblShiftMaster order by SHIFT")
        DateEditFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select PAYCODE, DateOFFICE, SHIFT, SHIFTATTENDED, IN1, OUT1, IN2, OUT2, IN1MANNUAL, OUT1MANNUAL, IN2MANNUAL, OUT2MANNUAL, HOURSWORKED, " &
            "LATEARRIVAL, EARLYDEPARTURE, OTDURATION, STATUS, ManualRoster from tblTimeRegister where PAYCODE = @p0 and DateOFFICE >= @p1 and DateOFFICE < @p2 order by DateOFFICE",
            Convert.ToString(LookUpEditEmp.EditValue), DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        Dim row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If row Is Nothing Then Exit Sub
        LookUpEditShift.EditValue = row("SHIFTATTENDED").ToString.Trim
        For Each kv In TimeFields()
            kv.Value.Text = If(IsDBNull(row(kv.Key)), "", CDate(row(kv.Key)).ToString("HH:mm"))
        Next
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        Dim pay As String = row("PAYCODE").ToString.Trim, d As Date = CDate(row("DateOFFICE")).Date
        Dim card As String = FillTable("select PRESENTCARDNO from TblEmployee where PAYCODE = @p0", pay).Rows(0)(0).ToString.Trim
        ' Each time after the one before it; an earlier clock time is on the next day (night shift).
        Dim times As New Dictionary(Of String, Date?), last As Date = d
        For Each kv In TimeFields()
            Dim t As Date
            If kv.Value.Text.Trim = "" Then times(kv.Key) = Nothing : Continue For
            If Not Date.TryParseExact(kv.Value.Text.Trim, "H:mm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then
                XtraMessageBox.Show(ulf, "<size=10>" & kv.Key & " " & res_man.GetString("is_invalid", cul) & " (HH:mm)</size>", "<size=9>Error</size>")
                Exit Sub
            End If
            t = d.Add(t.TimeOfDay)
            If t < last Then t = t.AddDays(1)
            times(kv.Key) = t : last = t
        Next
        For Each kv In times
            Dim old As Date? = If(IsDBNull(row(kv.Key)), CType(Nothing, Date?), CDate(row(kv.Key)))
            If Nullable.Equals(old, kv.Value) Then Continue For
            If old.HasValue Then ExecSql("delete from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH = @p1", pay, old.Value)
            If kv.Value.HasValue AndAlso FillTable("select CARDNO from MachineRawPunch where CARDNO = @p0 and OFFICEPUNCH = @p1", card, kv.Value.Value).Rows.Count = 0 Then
                ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, P_DAY, ISMANUAL, PAYCODE) values (@p0, @p1, 'N', 'Y', @p2)", card, kv.Value.Value, pay)
            End If
        Next
        Dim shift As String = Convert.ToString(LookUpEditShift.EditValue).Trim
        If shift <> "" AndAlso shift <> row("SHIFTATTENDED").ToString.Trim Then
            ExecSql("update tblTimeRegister set ManualRoster = 'Y', SHIFT = @p0 where PAYCODE = @p1 and DateOFFICE = @p2", shift, pay, d)
        End If
        LogPost("Data Maintenance; Paycode: " & pay & " Date: " & d.ToString("yyyy-MM-dd"))
        ReprocessEmp(pay, d, d)
        Dim h As Integer = GridView1.FocusedRowHandle
        LoadGrid()
        GridView1.FocusedRowHandle = h
    End Sub

    Private Sub SimpleButtonUpload_Click(sender As Object, e As EventArgs) Handles SimpleButtonUpload.Click
        XtraRosterUpload.ShowDialog()
        LoadGrid()
    End Sub
End Class
