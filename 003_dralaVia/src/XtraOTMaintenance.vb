Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' OT maintenance: the overtime of the processed days (tblTimeRegister) of one employee, or of everyone with overtime.
''' A day's OT is set by hand (ManOTDuration, OTDURATION in minutes, OTAMOUNT at the day's rate or the group's
''' OTRATE an hour) and approved (OTApprove).
''' </summary>
Public Class XtraOTMaintenance
    Private ulf As UserLookAndFeel

    Private Sub XtraOTMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        BindEmpList(LookUpEditEmp)
        DateEditFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        Dim pay As String = Convert.ToString(LookUpEditEmp.EditValue).Trim
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select tblTimeRegister.PAYCODE, TblEmployee.EMPNAME, tblTimeRegister.DateOFFICE, tblTimeRegister.IN1, tblTimeRegister.OUT2, tblTimeRegister.HOURSWORKED, " &
            "tblTimeRegister.OTDURATION, tblTimeRegister.OTAMOUNT, tblTimeRegister.ManOTDuration, tblTimeRegister.OTApprove from tblTimeRegister, TblEmployee where tblTimeRegister.PAYCODE = TblEmployee.PAYCODE " &
            "and tblTimeRegister.DateOFFICE >= @p0 and tblTimeRegister.DateOFFICE < @p1 and (tblTimeRegister.PAYCODE = @p2 or (@p2 = '' and tblTimeRegister.OTDURATION > 0)) order by tblTimeRegister.PAYCODE, tblTimeRegister.DateOFFICE",
            DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1), pay)
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub GridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView1.RowCellClick
        Dim row As DataRow = GridView1.GetDataRow(e.RowHandle)
        If row Is Nothing Then Exit Sub
        Dim m As Integer = GetInt(row("OTDURATION").ToString)
        TextEditOT.Text = (m \ 60).ToString("00") & ":" & (m Mod 60).ToString("00")
        CheckEditApprove.Checked = row("OTApprove").ToString.Trim = "Y"
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        If Not System.Text.RegularExpressions.Regex.IsMatch(TextEditOT.Text.Trim, "^\d{1,2}:[0-5]\d$") Then
            XtraMessageBox.Show(ulf, "<size=10>OT " & res_man.GetString("is_invalid", cul) & " (HH:mm)</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim pay As String = row("PAYCODE").ToString.Trim, m As Integer = CInt(GetMinute(TextEditOT.Text.Trim))
        Dim oldM As Double = Val(row("OTDURATION").ToString), rate As Double = Val(row("OTAMOUNT").ToString)
        If oldM > 0 AndAlso rate > 0 Then
            rate = rate / oldM * 60
        Else
            Dim g As DataTable = FillTable("select EmployeeGroup.OTRATE from EmployeeGroup, TblEmployee where EmployeeGroup.GroupId = TblEmployee.EmployeeGroupId and TblEmployee.PAYCODE = @p0", pay)
            rate = If(g.Rows.Count > 0, Val(g.Rows(0)(0).ToString), 0)
        End If
        ExecSql("update tblTimeRegister set OTDURATION = @p0, OTAMOUNT = @p1, ManOTDuration = @p2, OTApprove = @p3 where PAYCODE = @p4 and DateOFFICE = @p5",
            m, Math.Round(m / 60 * rate, 2), TextEditOT.Text.Trim, If(CheckEditApprove.Checked, "Y", "N"), pay, row("DateOFFICE"))
        LogPost("OT Maintenance; Paycode: " & pay & " Date: " & CDate(row("DateOFFICE")).ToString("yyyy-MM-dd"))
        Dim h As Integer = GridView1.FocusedRowHandle
        LoadGrid()
        GridView1.FocusedRowHandle = h
    End Sub
End Class
