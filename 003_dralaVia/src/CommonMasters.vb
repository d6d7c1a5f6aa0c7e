Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class Common
    ' The check a code/name master grid makes before saving a row (XtraGrade/XtraBranch): both filled, and a new code not yet in the table.
    ' Returns the message, or "" when the row may be saved; stamps LastModifiedBy/LastModifiedDate as the siblings do.
    Public Shared Function MasterRowError(ByVal view As GridView, ByVal table As String, ByVal codeField As String, ByVal nameField As String, ByVal label As String) As String
        Dim row As DataRow = view.GetDataRow(view.FocusedRowHandle)
        Dim msg As String = ""
        If row(codeField).ToString.Trim = "" Then
            msg = label & " Code " & res_man.GetString("cannot_be_empty", cul)
        ElseIf row(nameField).ToString.Trim = "" Then
            msg = label & " Name " & res_man.GetString("cannot_be_empty", cul)
        ElseIf view.IsNewItemRow(view.FocusedRowHandle) AndAlso FillTable("select " & codeField & " from " & table & " where " & codeField & " = @p0", row(codeField).ToString.Trim).Rows.Count > 0 Then
            msg = "Duplicate " & label & " Code"
        End If
        view.SetRowCellValue(view.FocusedRowHandle, "LastModifiedDate", Now.ToString("yyyy-MM-dd HH:mm:ss"))
        view.SetRowCellValue(view.FocusedRowHandle, "LastModifiedBy", USER_R)
        Return msg
    End Function

    ' Asks before a master row is removed and refuses while employees hold its code; True lets the grid remove it.
    Public Shared Function MasterMayDelete(ByVal ulf As DevExpress.LookAndFeel.UserLookAndFeel, ByVal view As GridView, ByVal codeField As String, ByVal label As String) As Boolean
        If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("askdelete", cul) & "</size>", res_man.GetString("confirmdeleteion", cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return False
        Dim code As String = view.GetDataRow(view.FocusedRowHandle)(codeField).ToString.Trim
        If CDbl(FillTable("select count(*) from TblEmployee where " & codeField & " = @p0", code).Rows(0)(0)) > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & label & " already assigned to Employee. Cannot delete.</size>", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        LogPost(label & " Delete; " & label & " Code: " & code)
        Return True
    End Function

    ' Processes one employee's days again as the punch upload and holiday screens do (XtraManualPunchUpload): round-the-clock
    ' work from the day before, machine In/Out mode, and the multi-shift pass for SHIFTTYPE "M".
    Public Shared Sub ReprocessEmp(ByVal paycode As String, ByVal fromDate As Date, ByVal toDate As Date)
        Dim dt As DataTable = FillTable("select tblEmployeeShiftMaster.ISROUNDTHECLOCKWORK, EmployeeGroup.Id from tblEmployeeShiftMaster, TblEmployee, EmployeeGroup where TblEmployee.PAYCODE = tblEmployeeShiftMaster.PAYCODE and TblEmployee.EmployeeGroupId = EmployeeGroup.GroupId and TblEmployee.PAYCODE = @p0", paycode)
        If dt.Rows.Count = 0 Then Exit Sub
        Dim com As New Common, rtc As String = dt.Rows(0)(0).ToString.Trim, id As Integer = GetInt(dt.Rows(0)("Id").ToString)
        If rtc = "Y" Then
            If PrcessMode = "M" Then com.Process_AllnonRTCINOUT(fromDate.AddDays(-1), toDate, paycode, paycode, id, rtc) Else com.Process_AllRTC(fromDate.AddDays(-1), toDate, paycode, paycode, id)
        Else
            If PrcessMode = "M" Then com.Process_AllnonRTCINOUT(fromDate, toDate, paycode, paycode, id, rtc) Else com.Process_AllnonRTC(fromDate, toDate, paycode, paycode, id)
            If id < EmpGrpArr.Length AndAlso EmpGrpArr(id).SHIFTTYPE = "M" Then com.Process_AllnonRTCMulti(fromDate, toDate, paycode, paycode, id)
        End If
    End Sub

    ' The employees the user may see (EmpNonAdmin), for an employee lookup: PAYCODE and "PAYCODE  NAME".
    Public Shared Sub BindEmpList(ByVal edit As DevExpress.XtraEditors.LookUpEdit)
        Dim dt As New DataTable
        dt.Columns.Add("PAYCODE") : dt.Columns.Add("NAME")
        For Each r As DataRow In EmpNonAdmin.Rows
            If r.Table.Columns.Contains("PAYCODE") Then dt.Rows.Add(r("PAYCODE").ToString.Trim, r("PAYCODE").ToString.Trim & "  " & r("EMPNAME").ToString.Trim)
        Next
        edit.Properties.DataSource = dt
        edit.Properties.ValueMember = "PAYCODE"
        edit.Properties.DisplayMember = "NAME"
    End Sub

    ' A lookup's list: codes (first column) trimmed, as the edit dialogs compare and store them (char columns come back padded).
    Public Shared Sub BindCodeList(ByVal edit As DevExpress.XtraEditors.LookUpEdit, ByVal sql As String)
        Dim dt As DataTable = FillTable(sql)
        For Each r As DataRow In dt.Rows : r(0) = r(0).ToString.Trim : Next
        edit.Properties.DataSource = dt
        edit.Properties.ValueMember = dt.Columns(0).ColumnName
        edit.Properties.DisplayMember = dt.Columns(dt.Columns.Count - 1).ColumnName
    End Sub
End Class
