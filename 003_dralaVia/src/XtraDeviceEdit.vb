Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Adds a device to tblMachine when XtraDevice.DeviceID is empty, and otherwise edits that device.
''' </summary>
Public Class XtraDeviceEdit
    Private ulf As UserLookAndFeel
    Private DeviceId As String
    Private ReadOnly protocols As String() = {"T", "S"}, directions As String() = {"I", "O", "B", "D"}, purposes As String() = {"A", "C"}

    Private Sub XtraDeviceEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
        DeviceId = If(XtraDevice.DeviceID, "").Trim
        ComboBoxEditBranch.Properties.Items.Clear()
        For Each r As DataRow In FillTable("select BRANCHNAME from tblbranch order by BRANCHNAME").Rows
            ComboBoxEditBranch.Properties.Items.Add(r(0).ToString.Trim)
        Next
        Dim row As DataRow = If(DeviceId = "", Nothing, FillTable("select * from tblMachine where ID_NO = @p0", DeviceId).Rows.Cast(Of DataRow).FirstOrDefault())
        If row Is Nothing Then DeviceId = ""
        TextEditID.Enabled = DeviceId = ""
        TextEditID.Text = If(row Is Nothing, "", row("ID_NO").ToString.Trim)
        TextEditIP.Text = V(row, "LOCATION")
        ComboBoxEditType.EditValue = If(row Is Nothing, "ZK(TFT)", V(row, "DeviceType"))
        ComboBoxEditProtocol.EditValue = ComboBoxEditProtocol.Properties.Items(Math.Max(0, Array.IndexOf(protocols, V(row, "A_R"))))
        ComboBoxEditInOut.EditValue = ComboBoxEditInOut.Properties.Items(Math.Max(0, Array.IndexOf(directions, V(row, "IN_OUT"))))
        ComboBoxEditPurpose.EditValue = ComboBoxEditPurpose.Properties.Items(Math.Max(0, Array.IndexOf(purposes, V(row, "Purpose"))))
        ComboBoxEditBranch.EditValue = V(row, "branch")
        TextEditCommKey.Text = If(row Is Nothing, "0", V(row, "commkey"))
        TextEditSerial.Text = V(row, "MAC_ADDRESS")
        TextEditLogin.Text = V(row, "HLogin")
        TextEditPassword.Text = V(row, "HPassword")
        TextEditTimeZone.Text = V(row, "TimeZone")
    End Sub

    Private Sub SimpleButtonSave_Click(sender As Object, e As EventArgs) Handles SimpleButtonSave.Click
        Dim id As String = TextEditID.Text.Trim, ip As String = TextEditIP.Text.Trim, model As String = Convert.ToString(ComboBoxEditType.EditValue).Trim
        Dim key As Decimal
        If id = "" OrElse Not IsNumeric(id) Then
            XtraMessageBox.Show(ulf, "<size=10>Device ID must be a number</size>", "<size=9>Error</size>")
            TextEditID.Select()
            Exit Sub
        End If
        If ip = "" OrElse model = "" Then
            XtraMessageBox.Show(ulf, "<size=10>IP Address and Device Model cannot be empty</size>", "<size=9>Error</size>")
            TextEditIP.Select()
            Exit Sub
        End If
        If Not Decimal.TryParse(If(TextEditCommKey.Text.Trim = "", "0", TextEditCommKey.Text.Trim), key) Then
            XtraMessageBox.Show(ulf, "<size=10>Comm Key must be a number</size>", "<size=9>Error</size>")
            TextEditCommKey.Select()
            Exit Sub
        End If
        If DeviceId = "" AndAlso FillTable("select ID_NO from tblMachine where ID_NO = @p0", id).Rows.Count > 0 Then
            XtraMessageBox.Show(ulf, "<size=10>Duplicate Device ID</size>", "<size=9>Error</size>")
            TextEditID.Select()
            Exit Sub
        End If
        Dim values As Object() = {ip, model, protocols(Math.Max(0, ComboBoxEditProtocol.SelectedIndex)), directions(Math.Max(0, ComboBoxEditInOut.SelectedIndex)),
            purposes(Math.Max(0, ComboBoxEditPurpose.SelectedIndex)), Convert.ToString(ComboBoxEditBranch.EditValue).Trim, key, TextEditSerial.Text.Trim,
            TextEditLogin.Text.Trim, TextEditPassword.Text.Trim, TextEditTimeZone.Text.Trim, Now.ToString("yyyy-MM-dd HH:mm:ss"), USER_R, id}
        If DeviceId = "" Then
            ExecSql("insert into tblMachine (LOCATION, DeviceType, A_R, IN_OUT, Purpose, branch, commkey, MAC_ADDRESS, HLogin, HPassword, TimeZone, LastModifiedDate, LastModifiedBy, ID_NO) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", values)
            LogPost("Device Add; Device ID: " & id)
        Else
            ExecSql("update tblMachine set LOCATION=@p0, DeviceType=@p1, A_R=@p2, IN_OUT=@p3, Purpose=@p4, branch=@p5, commkey=@p6, MAC_ADDRESS=@p7, HLogin=@p8, HPassword=@p9, TimeZone=@p10, LastModifiedDate=@p11, LastModifiedBy=@p12 where ID_NO=@p13", values)
            LogPost("Device Update; Device ID: " & id)
        End If
        Me.Close()
    End Sub

    Private Shared Function V(ByVal r As DataRow, ByVal name As String) As String
        Return If(r Is Nothing, "", r(name).ToString.Trim)
    End Function

    Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub
End Class
