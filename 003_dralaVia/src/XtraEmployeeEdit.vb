Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds an employee when XtraEmployee.EmpId is empty, and otherwise edits that employee.
''' </summary>
Public Class XtraEmployeeEdit
    Public Shared UserNoForTemplate As String = "", NameForTemplate As String = ""
    Private ulf As UserLookAndFeel

    Private Sub XtraEmployeeEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        Dim id As String = If(XtraEmployee.EmpId, "")
        Dim dt As DataTable = FillTable("select * from TblEmployee where PAYCODE = @p0", id)
        TextEditPaycode.Enabled = dt.Rows.Count = 0
        DateEditJoin.DateTime = Now.Date
        CheckEditActive.Checked = True
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        TextEditPaycode.Text = r("PAYCODE").ToString.Trim : TextEditName.Text = r("EMPNAME").ToString.Trim
        TextEditCard.Text = r("PRESENTCARDNO").ToString.Trim : TextEditComp.Text = r("COMPANYCODE").ToString.Trim
        TextEditDept.Text = r("DEPARTMENTCODE").ToString.Trim : TextEditCat.Text = r("CAT").ToString.Trim
        TextEditGroup.Text = r("EmployeeGroupId").ToString.Trim
        If Not IsDBNull(r("DateOFJOIN")) Then DateEditJoin.DateTime = r("DateOFJOIN")
        CheckEditActive.Checked = r("ACTIVE").ToString.Trim = "Y"
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim pay As String = TextEditPaycode.Text.Trim
        If pay = "" Or TextEditName.Text.Trim = "" Or TextEditCard.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Paycode, Name, Card No " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim vals() As Object = {pay, TextEditName.Text.Trim, TextEditCard.Text.Trim, TextEditComp.Text.Trim, TextEditDept.Text.Trim, TextEditCat.Text.Trim,
            TextEditGroup.Text.Trim, DateEditJoin.DateTime.Date, If(CheckEditActive.Checked, "Y", "N"), USER_R, Now}
        If TextEditPaycode.Enabled Then
            If FillTable("select PAYCODE from TblEmployee where PAYCODE = @p0", pay).Rows.Count > 0 Then
                XtraMessageBox.Show(ulf, "<size=10>Duplicate Paycode</size>", "<size=9>Error</size>")
                Exit Sub
            End If
            ExecSql("insert into TblEmployee (PAYCODE, EMPNAME, PRESENTCARDNO, COMPANYCODE, DEPARTMENTCODE, CAT, EmployeeGroupId, DateOFJOIN, ACTIVE, LastModifiedBy, LastModifiedDate) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", vals)
            Dim g As DataTable = FillTable("select SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK from EmployeeGroup where GroupId = @p0", TextEditGroup.Text.Trim)
            ExecSql("insert into tblEmployeeShiftMaster (PAYCODE, CARDNO, SHIFT, SHIFTTYPE, ISROUNDTHECLOCKWORK) values (@p0, @p1, @p2, @p3, @p4)", pay, TextEditCard.Text.Trim,
                If(g.Rows.Count > 0, g.Rows(0)(0).ToString.Trim, ""), If(g.Rows.Count > 0, g.Rows(0)(1).ToString.Trim, ""), If(g.Rows.Count > 0, g.Rows(0)(2).ToString.Trim, ""))
            LogPost("Employee Add; Paycode: " & pay)
        Else
            ExecSql("update TblEmployee set EMPNAME = @p1, PRESENTCARDNO = @p2, COMPANYCODE = @p3, DEPARTMENTCODE = @p4, CAT = @p5, EmployeeGroupId = @p6, DateOFJOIN = @p7, ACTIVE = @p8, LastModifiedBy = @p9, LastModifiedDate = @p10 where PAYCODE = @p0", vals)
            LogPost("Employee Edit; Paycode: " & pay)
        End If
        UserNoForTemplate = TextEditCard.Text.Trim
        NameForTemplate = TextEditName.Text.Trim
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
