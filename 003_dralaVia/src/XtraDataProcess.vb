Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Data process: processes the attendance of every active employee over the chosen days.
''' </summary>
Public Class XtraDataProcess
    Private ulf As UserLookAndFeel

    Private Sub XtraDataProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        GridControl1.DataSource = FillTable("select TblEmployee.PAYCODE, EmployeeGroup.Id, EmployeeGroup.SHIFTTYPE, EmployeeGroup.ISROUNDTHECLOCKWORK from TblEmployee, EmployeeGroup where TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId order by PAYCODE", DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date.AddDays(1))
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonProcess_Click(sender As Object, e As EventArgs) Handles SimpleButtonProcess.Click
        Dim cn As New Common
        Dim dt As DataTable = CType(GridControl1.DataSource, DataTable)
        Me.Cursor = Cursors.WaitCursor
        For Each r As DataRow In dt.Rows
            Dim pay As String = r("PAYCODE").ToString.Trim
            If r("ISROUNDTHECLOCKWORK").ToString.Trim = "Y" Then
                cn.Process_AllRTC(DateEditFrom.DateTime.Date.AddDays(-1), DateEditTo.DateTime.Date, pay, pay, r("Id"))
            ElseIf r("SHIFTTYPE").ToString.Trim = "M" Then
                cn.Process_AllnonRTCMulti(DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date, pay, pay, r("Id"))
            Else
                cn.Process_AllnonRTC(DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date, pay, pay, r("Id"))
            End If
        Next
        Me.Cursor = Cursors.Default
        LogPost("Data Process; " & DateEditFrom.DateTime.ToString("yyyy-MM-dd") & " to " & DateEditTo.DateTime.ToString("yyyy-MM-dd"))
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub
End Class
