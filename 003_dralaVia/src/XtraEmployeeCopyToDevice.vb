Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Export to device: the devices the user may use; the employees go to the checked devices through the device screens.
''' </summary>
Public Class XtraEmployeeCopyToDevice
    Private ulf As UserLookAndFeel

    Private Sub XtraEmployeeCopyToDevice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        SetDefaultValue()
    End Sub

    Private Sub SetDefaultValue()
        GridView1.Columns.Clear()
        GridControl1.DataSource = FillTable("select ID_NO, LOCATION, DeviceType, branch from tblMachine order by ID_NO")
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
