Public Class XtraDeviceUltra
    ' Device > Device Management > Ultra/TrueFace: the Ultra and TrueFace terminals of tblMachine.
    Private Sub XtraDeviceUltra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Common.loadDevice()
        GridControl1.DataSource = Common.MachineNonAdminUltra
    End Sub
End Class
