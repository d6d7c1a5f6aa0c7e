Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds a holiday for a company.
''' </summary>
Public Class XtraHolidayEntryEdit
    Private ulf As UserLookAndFeel

    Private Sub XtraHolidayEntryEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        DateEditHDate.DateTime = Now.Date
        TextEditOT.Text = "1"
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        If TextEditHoliday.Text.Trim = "" Or TextEditComp.Text.Trim = "" Then
            XtraMessageBox.Show(ulf, "<size=10>Holiday, Company " & res_man.GetString("cannot_be_empty", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        ExecSql("insert into Holiday (HDate, HOLIDAY, COMPANYCODE, OT_FACTOR, LastModifiedBy, LastModifiedDate) values (@p0, @p1, @p2, @p3, @p4, @p5)",
            DateEditHDate.DateTime.Date, TextEditHoliday.Text.Trim, TextEditComp.Text.Trim, Val(TextEditOT.Text), USER_R, Now)
        LogPost("Holiday Add; " & DateEditHDate.DateTime.ToString("yyyy-MM-dd"))
        Me.Close()
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
