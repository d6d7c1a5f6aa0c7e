Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Export to device: the ticked employees go as users (enroll number, name, card) to the ticked devices.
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
        GridView2.Columns.Clear()
        For Each v In {GridView1, GridView2}
            v.OptionsSelection.MultiSelect = True
            v.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            v.OptionsBehavior.Editable = False
        Next
        GridControl1.DataSource = FillTable("select ID_NO, LOCATION, DeviceType, branch, commkey from tblMachine order by ID_NO")
        GridControl2.DataSource = FillTable("select PAYCODE, EMPNAME, PRESENTCARDNO, MachineCard, EMPPHOTO from TblEmployee where ACTIVE = @p0 order by PAYCODE", "Y")
    End Sub

    ''' <summary>The photo that goes with an employee; this screen sends none.</summary>
    Protected Overridable Function Photo(ByVal employee As DataRow) As Byte()
        Return Nothing
    End Function

    Private Sub SimpleButtonExport_Click(sender As Object, e As EventArgs) Handles SimpleButtonExport.Click
        If GridView1.SelectedRowsCount = 0 OrElse GridView2.SelectedRowsCount = 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Please select Employee and Device</size>", "<size=9>Error</size>")
            Exit Sub
        End If
        Dim sent As Integer = 0, failed As New List(Of String)
        Me.Cursor = Cursors.WaitCursor
        For Each d As Integer In GridView1.GetSelectedRows()
            Dim device As DataRow = GridView1.GetDataRow(d)
            For Each r As Integer In GridView2.GetSelectedRows()
                Dim emp As DataRow = GridView2.GetDataRow(r)
                XtraMasterTest.LabelControlStatus.Text = "Uploading " & emp("PAYCODE").ToString.Trim & " to " & device("LOCATION").ToString.Trim
                Application.DoEvents()
                If Common.ExportUserToDevice(device, emp("PRESENTCARDNO").ToString.Trim, emp("EMPNAME").ToString.Trim, emp("MachineCard").ToString.Trim, Photo(emp)) Then
                    sent += 1
                ElseIf Not failed.Contains(device("LOCATION").ToString.Trim) Then
                    failed.Add(device("LOCATION").ToString.Trim)
                End If
            Next
            LogPost("Employee Export To Device; Device ID: " & device("ID_NO").ToString.Trim)
        Next
        Me.Cursor = Cursors.Default
        XtraMasterTest.LabelControlStatus.Text = ""
        XtraMessageBox.Show(ulf, "<size=10>" & sent & " uploaded" & If(failed.Count > 0, ", failed: " & String.Join(", ", failed), "") & "</size>", "<size=9>Export to Device</size>")
    End Sub

    Private Sub SimpleButtonClose_Click(sender As Object, e As EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub
End Class
