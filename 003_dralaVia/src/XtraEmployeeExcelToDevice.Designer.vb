Partial Class XtraEmployeeExcelToDevice
    Public Sub New()
        MyBase.New()
        Me.Name = "XtraEmployeeExcelToDevice"
        Me.Text = "Export Image To Device"
    End Sub
End Class
