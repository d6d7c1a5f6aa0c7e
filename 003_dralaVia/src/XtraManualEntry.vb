Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Manual entry: the punches of the chosen days, with a punch added for a paycode.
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
        DateEditFrom.DateTime = Now.Date
        DateEditTo.DateTime = Now.Date
        SetGridFont(GridView1, New Font("Tahoma", 10))
        LoadGrid()
    End Sub

    Private Sub LoadGrid()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select PAYCODE, CARDNO, OFFICEPUNCH, MC_NO, INOUT, ISMANUAL from MachineRawPunch where OFFICEPUNCH >= @p0 and OFFICEPUNCH < @p1 order by PAYCODE, OFFICEPUNCH", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonAdd_Click(sender As Object, e As EventArgs) Handles SimpleButtonAdd.Click
        Dim emp As DataTable = FillTable("select PAYCODE, PRESENTCARDNO, EmployeeGroupId from TblEmployee where PAYCODE = @p0", TextEditPaycode.Text.Trim)
        Dim t As DateTime
        If emp.Rows.Count = 0 Or Not DateTime.TryParse(DateEditFrom.DateTime.ToString("yyyy-MM-dd") & " " & TextEditTime.Text.Trim, t) Then
            XtraMessageBox.Show(ulf, "<size=10>Paycode or time " & res_man.GetString("is_invalid", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ExecSql("insert into MachineRawPunch (CARDNO, OFFICEPUNCH, P_DAY, ISMANUAL, PAYCODE, MC_NO) values (@p0, @p1, 'N', 'Y', @p2, '0')", emp.Rows(0)("PRESENTCARDNO").ToString.Trim, t, emp.Rows(0)("PAYCODE").ToString.Trim)
        LogPost("Manual Punch Add; Paycode: " & TextEditPaycode.Text.Trim)
        LoadGrid()
    End Sub
End Class
