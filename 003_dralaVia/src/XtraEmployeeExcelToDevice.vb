Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Export images to device: the employees with a photo and the devices they can go to.
''' </summary>
Public Class XtraEmployeeExcelToDevice
    Private ulf As UserLookAndFeel

    Private Sub XtraEmployeeExcelToDevice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select PAYCODE, EMPNAME, PRESENTCARDNO from TblEmployee where ACTIVE = @p0 order by PAYCODE", "Y")
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
