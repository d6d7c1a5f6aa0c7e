Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Backup setting: automatic backup of the punches, kept in BackUpData and read at login by GetNextBckTime.
''' </summary>
Public Class XtraDBBackUpSetting
    Private ulf As UserLookAndFeel

    Private Sub XtraDBBackUpSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = NavWidth
        Me.Height = NavHeight
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        GetNextBckTime()
        CheckEditAuto.Checked = IsAutoBackUp
        CheckEditDelete.Checked = DeleteAfterAutoBackUp
        TextEditPath.Text = BackUpPath
        ComboBoxEditBackUpType.EditValue = If(BackUpType = "", "T", BackUpType)
        TextEditDays.Text = AutoBackUpForDays.ToString
        TextEditTime.Text = If(NextAutoBackUpDateTime.Length >= 16, NextAutoBackUpDateTime.Substring(11, 5), "00:00")
        TextEditAccessPath.Text = AccessAutoBackUpPath
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim t As DateTime
        If Not DateTime.TryParse("2000-01-01 " & TextEditTime.Text.Trim, t) Then
            XtraMessageBox.Show(ulf, "<size=10>BackUp Time " & res_man.GetString("is_invalid", cul) & "</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim last As Object = DBNull.Value
        Dim dt As DataTable = FillTable("select * from BackUpData")
        If dt.Rows.Count > 0 Then last = dt.Rows(0)("LastBackUpDate")
        ExecSql("delete from BackUpData")
        ExecSql("insert into BackUpData (LastBackUpDate, IsAutoBackUp, BackUpPath, BackUpType, AutoBackUpForDays, DeleteAfterAutoBackUp, BackUpTime, AccessBackUpPath) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
            last, If(CheckEditAuto.Checked, "Y", "N"), TextEditPath.Text.Trim, Convert.ToString(ComboBoxEditBackUpType.EditValue), GetInt(TextEditDays.Text),
            If(CheckEditDelete.Checked, "Y", "N"), t.ToString("HH:mm"), TextEditAccessPath.Text.Trim)
        GetNextBckTime()
        LogPost("BackUp Setting Save")
        XtraMessageBox.Show(ulf, "<size=10>" & res_man.GetString("msgsuccess", cul) & "</size>", "<size=9>dralaVia</size>")
    End Sub

    Private Sub SimpleButtonBackUp_Click(sender As Object, e As EventArgs) Handles SimpleButtonBackUp.Click
        backUpTxtDat(Now.AddDays(-GetInt(TextEditDays.Text)), Now, Convert.ToString(ComboBoxEditBackUpType.EditValue), TextEditPath.Text.Trim, CheckEditDelete.Checked)
        LogPost("BackUp Now")
        XtraMessageBox.Show(ulf, "<size=10>BackUp Success</size>", "<size=9>dralaVia</size>")
    End Sub
End Class
