Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Manual entry: an employee's punches of the chosen days; a manual punch (MachineRawPunch, ISMANUAL 'Y', as
''' XtraManualPunchUpload writes them) is added or removed and the employee's days from the day before (a night shift's
''' out punch) are processed again.
''' </summary>
Public Class XtraManualEntry
    Private ulf As UserLookAndFeel

    Private Sub XtraManualEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        BindEmpList(LookUpEditEmp)
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        TextEditPunch.Text = Now.ToString("HH:mm")
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select PAYCODE, CARDNO, OFFICEPUNCH, ISMANUAL, INOUT, MC_NO from MachineRawPunch where PAYCODE = @p0 and OFFICEPUNCH >= @p1 and OFFICEPUNCH < @p2 order by OFFICEPUNCH",
            Convert.ToString(LookUpEditEmp.EditValue), DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonAdd_Click(sender As Object, e As EventArgs) Handles SimpleButtonAdd.Click
        Dim pay As String = Convert.ToString(LookUpEditEmp.EditValue).Trim
        Dim emp As DataTable = FillTable("select PRESENTCARDNO, EMPNAME from TblEmployee where PAYCODE = @p0 and ACTIVE = 'Y'", pay)
        Dim tm As DateTime
        If emp.Rows.Count = 0 Or Not DateTime.TryParseExact(TextEditPunch.Text.Trim, "H:mm", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, tm) Then
            XtraMessageBox.Show(ulf, "<size=10>Employee, Punch Time (HH:mm) " & res_man.GetString("is_invalid", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim card As String = emp.Rows(0)("PRESENTCARDNO").ToString.Trim
        Dim t As DateTime = DateEditFrom.DateTime.Date.Add(tm.TimeOfDay)
        If FillTable("select CARDNO from MachineRawPunch where CARDNO = @p0 and OFFICEPUNCH = @p1", card, t).Rows.Count > 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Punch already exists at " & t.ToString("dd/MM/yyyy HH:mm") & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim inOut As Object = If(Convert.ToString(ComboBoxEditInOut.EditValue) = "", Nothing, ComboBoxEditInOut.EditValue)
        ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, P_DAY, ISMANUAL, PAYCODE, INOUT) values (@p0, @p1, 'N', 'Y', @p2, @p3)", card, t, pay, inOut)
        Try
            ExecSql("insert into MachineRawPunchAll (CARDNO, OFFICEPUNCH, P_DAY, ISMANUAL, PAYCODE, INOUT) values (@p0, @p1, 'N', 'Y', @p2, @p3)", card, t, pay, inOut)
        Catch ex As Exception
        End Try
        If IsParallel = "Y" Then parallelInsert(If(IsNumeric(card), Convert.ToDouble(card).ToString, card), pay, t, If(inOut, "N"), "Y", emp.Rows(0)("EMPNAME").ToString.Trim, "0", "0")
        LogPost("Manual Punch Add; Paycode: " & pay & " Punch: " & t.ToString("yyyy-MM-dd HH:mm"))
        Call New Common().Remove_Duplicate_Punches(t, pay, 0)
        ReprocessEmp(pay, t.Date.AddDays(-1), If(t.Date > Now.Date, t.Date, Now.Date))
        LoadGrid()
    End Sub

    Private Sub SimpleButtonDelete_Click(sender As Object, e As EventArgs) Handles SimpleButtonDelete.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        If row("ISMANUAL").ToString.Trim <> "Y" Then
            XtraMessageBox.Show(ulf, "<size=10>Only manual punches can be deleted here</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        If XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Dim pay As String = row("PAYCODE").ToString.Trim, t As DateTime = CDate(row("OFFICEPUNCH"))
        ExecSql("delete from MachineRawPunch where CARDNO = @p0 and OFFICEPUNCH = @p1", row("CARDNO").ToString.Trim, t)
        ExecSql("delete from MachineRawPunchAll where CARDNO = @p0 and OFFICEPUNCH = @p1", row("CARDNO").ToString.Trim, t)
        LogPost("Manual Punch Delete; Paycode: " & pay & " Punch: " & t.ToString("yyyy-MM-dd HH:mm"))
        ReprocessEmp(pay, t.Date.AddDays(-1), If(t.Date > Now.Date, t.Date, Now.Date))
        LoadGrid()
    End Sub

    Private Sub SimpleButtonUpload_Click(sender As Object, e As EventArgs) Handles SimpleButtonUpload.Click
        XtraManualPunchUpload.ShowDialog()
        LoadGrid()
    End Sub
End Class
