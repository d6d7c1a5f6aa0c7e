''' <summary>
''' Export images to device: as Export to Device, with each employee's photo (EmpImages\PAYCODE.jpg, or the file EMPPHOTO names)
''' sent as the user's face; employees without a photo are left out.
''' </summary>
Public Class XtraEmployeeExcelToDevice
    Inherits XtraEmployeeCopyToDevice

    Protected Overrides Function Photo(ByVal employee As DataRow) As Byte()
        For Each f As String In {IO.Path.Combine("EmpImages", employee("PAYCODE").ToString.Trim & ".jpg"), employee("EMPPHOTO").ToString.Trim}
            If f <> "" AndAlso IO.File.Exists(f) Then Return IO.File.ReadAllBytes(f)
        Next
        Return Nothing
    End Function
End Class
