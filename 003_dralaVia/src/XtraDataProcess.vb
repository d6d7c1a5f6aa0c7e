Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Data process: processes the attendance of the ticked employees (all when none is ticked) over the chosen days and shows
''' the days' rows of tblTimeRegister.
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
        SetGridFont(GridViewEmp, New Font("Tahoma", 10))
        GridControlEmp.DataSource = FillTable("select TblEmployee.PAYCODE, TblEmployee.EMPNAME from TblEmployee, EmployeeGroup where TblEmployee.ACTIVE = 'Y' and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId order by TblEmployee.PAYCODE")
        GridViewEmp.ClearSelection()
        LoadGrid()
    End Sub

    Private Function Chosen() As List(Of String)
        Dim l As New List(Of String)
        Dim rows() As Integer = GridViewEmp.GetSelectedRows()
        If rows.Length = 0 Then rows = Enumerable.Range(0, GridViewEmp.DataRowCount).ToArray
        For Each h As Integer In rows : l.Add(GridViewEmp.GetRowCellValue(h, "PAYCODE").ToString.Trim) : Next
        Return l
    End Function

    Private Sub LoadGrid()
        Dim v As New List(Of Object) From {DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date}
        v.AddRange(Chosen())
        If v.Count = 2 Then v.Add("")
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select tblTimeRegister.PAYCODE, TblEmployee.EMPNAME, tblTimeRegister.DateOFFICE, tblTimeRegister.SHIFTATTENDED, tblTimeRegister.IN1, tblTimeRegister.OUT1, tblTimeRegister.IN2, tblTimeRegister.OUT2, " &
            "tblTimeRegister.HOURSWORKED, tblTimeRegister.LATEARRIVAL, tblTimeRegister.EARLYDEPARTURE, tblTimeRegister.OTDURATION, tblTimeRegister.STATUS from tblTimeRegister, TblEmployee " &
            "where tblTimeRegister.PAYCODE = TblEmployee.PAYCODE and tblTimeRegister.DateOFFICE >= @p0 and tblTimeRegister.DateOFFICE <= @p1 and tblTimeRegister.PAYCODE in (" &
            String.Join(", ", Enumerable.Range(2, v.Count - 2).Select(Function(i) "@p" & i)) & ") order by tblTimeRegister.PAYCODE, tblTimeRegister.DateOFFICE", v.ToArray)
        For Each c In {"IN1", "OUT1", "IN2", "OUT2"}
            GridView1.Columns(c).DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            GridView1.Columns(c).DisplayFormat.FormatString = "dd/MM HH:mm"
        Next
        GridView1.Columns("DateOFFICE").DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridView1.Columns("DateOFFICE").DisplayFormat.FormatString = "dd/MM/yyyy"
    End Sub

    Private Sub SimpleButtonShow_Click(sender As Object, e As EventArgs) Handles SimpleButtonShow.Click
        LoadGrid()
    End Sub

    Private Sub SimpleButtonProcess_Click(sender As Object, e As EventArgs) Handles SimpleButtonProcess.Click
        If DateEditFrom.DateTime.Date > DateEditTo.DateTime.Date Then
            XtraMessageBox.Show(ulf, "<size=10>From Date cannot be greater than To Date</size>", "<size=9>Error</size>")
            DateEditFrom.Select()
            Exit Sub
        End If
        Dim cn As New Common
        Me.Cursor = Cursors.WaitCursor
        For Each pay As String In Chosen()
            cn.ProcessEmployee(pay, DateEditFrom.DateTime.Date, DateEditTo.DateTime.Date)
        Next
        LoadGrid()
        Me.Cursor = Cursors.Default
        LogPost("Data Process; " & DateEditFrom.DateTime.ToString("yyyy-MM-dd") & " to " & DateEditTo.DateTime.ToString("yyyy-MM-dd"))
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub
End Class
