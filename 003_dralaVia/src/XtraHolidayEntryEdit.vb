Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds a holiday: one Holiday row for each chosen company, location and department (none chosen: "" = all, as the
''' processing reads it), then reprocesses that day for the employees of those companies.
''' </summary>
Public Class XtraHolidayEntryEdit
    Private ulf As UserLookAndFeel

    Private Sub XtraHolidayEntryEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetList(CheckedComboBoxEditComp, "COMPANYCODE", "COMPANYNAME", "tblCompany")
        SetList(CheckedComboBoxEditLoc, "BRANCHCODE", "BRANCHNAME", "tblbranch")
        SetList(CheckedComboBoxEditDept, "DEPARTMENTCODE", "DEPARTMENTNAME", "tblDepartment")
        DateEditHDate.DateTime = Now.Date
        TextEditHoliday.Text = ""
        TextEditOT.Text = "1"
        Me.ActiveControl = TextEditHoliday
    End Sub

    Private Sub SetList(ByVal edit As CheckedComboBoxEdit, ByVal code As String, ByVal name As String, ByVal table As String)
        edit.Properties.DataSource = FillTable("select " & code & ", " & name & " from " & table & " order by " & code)
        edit.Properties.ValueMember = code
        edit.Properties.DisplayMember = name
        edit.EditValue = Nothing
    End Sub

    Private Shared Function Codes(ByVal edit As CheckedComboBoxEdit) As String()
        Dim list As New List(Of String)
        For Each s As String In Convert.ToString(edit.EditValue).Split(","c)
            If s.Trim <> "" Then list.Add(s.Trim)
        Next
        If list.Count = 0 Then list.Add("")
        Return list.ToArray
    End Function

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim comps() As String = Codes(CheckedComboBoxEditComp)
        If TextEditHoliday.Text.Trim = "" Or comps(0) = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Holiday, Company " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim hDate As Date = DateEditHDate.DateTime.Date
        For Each c As String In comps
            If FillTable("select HDate from Holiday where HDate = @p0 and COMPANYCODE = @p1", hDate, c).Rows.Count > 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Holiday already exists on " & hDate.ToString("dd/MM/yyyy") & " for company " & c & "</size>", "<size=9>Error</size>")
                Exit Sub
            End If
        Next
        For Each c As String In comps
            For Each b As String In Codes(CheckedComboBoxEditLoc)
                For Each d As String In Codes(CheckedComboBoxEditDept)
                    ExecSql("insert into Holiday (HDate, HOLIDAY, OT_FACTOR, COMPANYCODE, BRANCHCODE, DEPARTMENTCODE, LastModifiedBy, LastModifiedDate) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                        hDate, TextEditHoliday.Text.Trim, Val(TextEditOT.Text), c, b, d, USER_R, Now)
                Next
            Next
        Next
        LogPost("Holiday Add; HDate=" & hDate.ToString("yyyy-MM-dd 00:00:00"))
        For Each c As String In comps
            For Each r As DataRow In FillTable("select PAYCODE from TblEmployee where ACTIVE = 'Y' and COMPANYCODE = @p0", c).Rows
                ReprocessEmp(r("PAYCODE").ToString.Trim, hDate, hDate)
            Next
        Next
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
