Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Shown at start in compliance mode: the active employees whose overtime (tblTimeRegister.OTDURATION, minutes) passes a limit
''' of OT Setup (OTSETUP, hours: a day, this week from Monday, this month); closes at once when none does.
''' </summary>
Public Class XtraCompliance
    Private ulf As UserLookAndFeel

    Private Sub XtraCompliance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetGridFont(GridView1, New Font("Tahoma", 10))
        Dim lim As DataTable = FillTable("select * from OTSETUP")
        Dim day, week, month As Double
        If lim.Rows.Count > 0 Then
            day = Val(lim.Rows(0)("otperDay").ToString) : week = Val(lim.Rows(0)("otperWeek").ToString) : month = Val(lim.Rows(0)("otMonthly").ToString)
        End If
        Dim m0 As Date = New Date(Now.Year, Now.Month, 1), w0 As Date = Now.Date.AddDays(-((Now.DayOfWeek + 6) Mod 7))
        Dim dt As New DataTable
        For Each c In {"PAYCODE", "EMPNAME"} : dt.Columns.Add(c) : Next
        For Each c In {"Max OT a Day (h)", "OT this Week (h)", "OT this Month (h)"} : dt.Columns.Add(c, GetType(Double)) : Next
        dt.PrimaryKey = {dt.Columns(0)}
        For Each r As DataRow In FillTable("select tblTimeRegister.PAYCODE, TblEmployee.EMPNAME, tblTimeRegister.DateOFFICE, tblTimeRegister.OTDURATION from tblTimeRegister, TblEmployee " &
                "where tblTimeRegister.PAYCODE = TblEmployee.PAYCODE and TblEmployee.ACTIVE = 'Y' and tblTimeRegister.OTDURATION > 0 and tblTimeRegister.DateOFFICE >= @p0 and tblTimeRegister.DateOFFICE <= @p1 order by tblTimeRegister.PAYCODE",
                If(w0 < m0, w0, m0), Now.Date).Rows
            Dim pay As String = r("PAYCODE").ToString.Trim, d As Date = CDate(r("DateOFFICE")), h As Double = Val(r("OTDURATION").ToString) / 60
            Dim o As DataRow = dt.Rows.Find(pay)
            If o Is Nothing Then o = dt.Rows.Add(pay, r("EMPNAME").ToString.Trim, 0, 0, 0)
            If d >= m0 Then o(2) = Math.Max(CDbl(o(2)), h) : o(4) = CDbl(o(4)) + h
            If d >= w0 Then o(3) = CDbl(o(3)) + h
        Next
        For Each o As DataRow In dt.Select()
            If Not ((day > 0 AndAlso CDbl(o(2)) > day) OrElse (week > 0 AndAlso CDbl(o(3)) > week) OrElse (month > 0 AndAlso CDbl(o(4)) > month)) Then o.Delete()
        Next
        dt.AcceptChanges()
        If dt.Rows.Count = 0 Then
            Me.Close()
            Exit Sub
        End If
        GridControl1.DataSource = dt
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : c.DisplayFormat.FormatString = "0.##"
        Next
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
