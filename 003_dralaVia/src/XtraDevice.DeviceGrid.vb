Partial Public Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private attlogFrom As DateTime = DateTime.MaxValue
    ' Set by XtraDeviceUltra: the grid shows only the Ultra, TrueFace and HKSeries terminals.
    Friend UltraOnly As Boolean

    ''' <summary>Downloads the logs of these tblMachine rows, as New Logs / All Logs do for the selected rows.</summary>
    Friend Sub DownloadRows(ByVal type As Char, ByVal rows As List(Of DataRow))
        If rows.Count = 0 Then Return
        GridControl1.DataSource = rows.CopyToDataTable()
        GridView1.SelectAll()
        downloadLogs(type)
    End Sub

    ''' <summary>Reloads the device lists, so a punch's device is found in MachineNonAdminUltra.</summary>
    Private Sub AddControl()
        Common.loadDevice()
    End Sub

    Private Sub AddAcsEventToListTrueFace(ByVal operationType As String, ByVal location As Object, ByVal fileName As String, ByVal deviceIP As String, ByVal userId As String, ByVal punchTime As String, ByVal status As String)
        Dim purpose As Object = ""
        For Each r As DataRow In Common.MachineNonAdminUltra.Rows
            If r("LOCATION").ToString.Trim = deviceIP.Trim Then purpose = r("Purpose") : Exit For
        Next
        AddPunch(Common.SaveDevicePunch(userId, punchTime, purpose, operationType, location, fileName), Convert.ToDateTime(punchTime))
    End Sub

    Private Sub AddPunch(ByVal p As AttProcessDataClass?, ByVal t As DateTime)
        If Not p.HasValue Then Return
        If AttlogList Is Nothing Then AttlogList = New List(Of AttProcessDataClass)
        AttlogList.Add(p.Value)
        If t < attlogFrom Then attlogFrom = t
    End Sub

    ''' <summary>Reprocesses attendance for the employees whose punches were just downloaded.</summary>
    Private Sub processAttData()
        If AttlogList Is Nothing OrElse AttlogList.Count = 0 Then Return
        Common.ProcessDevicePunches(AttlogList, attlogFrom)
        AttlogList.Clear()
        attlogFrom = DateTime.MaxValue
    End Sub

    Private Sub SaveRecordInfo_AI(ByVal records As List(Of _ResultInfo(Of RecordInfo(Of Logs))), ByVal pur As Object, ByVal operationType As String, ByVal location As Object, ByVal fileName As String)
        For Each r In records
            For Each l As Logs In If(r.result_data.logs, New Logs() {})
                Dim t As DateTime
                If Not DateTime.TryParseExact(l.time, "yyyyMMddHHmmss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then t = Convert.ToDateTime(l.time)
                AddPunch(Common.SaveDevicePunch(l.userId, t.ToString("yyyy-MM-dd HH:mm:ss"), pur, operationType, location, fileName), t)
            Next
        Next
        Common.ExecSql("UPDATE tblMachine set [LastDownloaded] ='" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', Status ='Online' where ID_NO=@p0", Convert.ToString(location))
        processAttData()
    End Sub

    Private Sub GridControl1_Load(sender As Object, e As EventArgs) Handles GridControl1.Load
        ulf = New DevExpress.LookAndFeel.UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Common.loadDevice()
        GridControl1.DataSource = If(UltraOnly, Common.MachineNonAdminUltra, Common.MachineNonAdmin)
        GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = Allowed("DeviceDelete")
    End Sub

    ''' <summary>The user's right (tblUser column DeviceAdd, DeviceModi or DeviceDelete) to change devices.</summary>
    Private Shared Function Allowed(ByVal right As String) As Boolean
        If Common.IsSuperAdmin Then Return True
        Dim dt As DataTable = Common.FillTable("select " & right & " from tblUser where USER_R = @p0", Common.USER_R)
        Return dt.Rows.Count > 0 AndAlso dt.Rows(0)(0).ToString.Trim = "Y"
    End Function

    Private Sub GridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles GridControl1.EmbeddedNavigator.ButtonClick
        If e.Button.ButtonType <> DevExpress.XtraEditors.NavigatorButtonType.Remove Then Return
        If DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("askdelete", Common.cul) & "</size>", Common.res_man.GetString("confirmdeleteion", Common.cul), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            e.Handled = True
            Return
        End If
        Dim id As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID_NO")).Trim
        Common.ExecSql("delete from tblMachine where ID_NO = @p0", id)
        Common.LogPost("Device Delete; Device ID: " & id)
    End Sub

    Private Sub GridView1_RowDeleted(ByVal sender As Object, ByVal e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        Me.TblMachineTableAdapter.Update(Me.CYNOTRADataSet.tblMachine)
        Common.loadDevice()
        GridControl1.DataSource = If(UltraOnly, Common.MachineNonAdminUltra, Common.MachineNonAdmin)
        DevExpress.XtraEditors.XtraMessageBox.Show(ulf, "<size=10>" & Common.res_man.GetString("deletesuccess", Common.cul) & "</size>", Common.res_man.GetString("msgsuccess", Common.cul))
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Me.TblMachineTableAdapter.Update(Me.CYNOTRADataSet.tblMachine)
    End Sub

    ''' <summary>Adding and editing go through XtraDeviceEdit, which is given the device through the shared DeviceID.</summary>
    Private Sub GridView1_EditFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormShowingEventArgs) Handles GridView1.EditFormShowing
        e.Allow = False
        Dim isNew As Boolean = GridView1.IsNewItemRow(GridView1.FocusedRowHandle)
        If Not Allowed(If(isNew, "DeviceAdd", "DeviceModi")) Then Exit Sub
        DeviceID = If(isNew, "", Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID_NO")).Trim)
        XtraDeviceEdit.ShowDialog()
        Common.loadDevice()
        GridControl1.DataSource = If(UltraOnly, Common.MachineNonAdminUltra, Common.MachineNonAdmin)
    End Sub

    Private Sub GridView1_EditFormPrepared(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.EditFormPreparedEventArgs) Handles GridView1.EditFormPrepared
        For Each ctrl As Control In e.Panel.Controls
            For Each butt As Control In ctrl.Controls
                If butt.Text = "Update" Then butt.Text = Common.res_man.GetString("save", Common.cul)
                If butt.Text = "Cancel" Then butt.Text = Common.res_man.GetString("cancel", Common.cul)
            Next
        Next
        If e.BindableControls.ContainsKey(colID_NO) Then e.BindableControls.Item(colID_NO).Enabled = GridView1.IsNewItemRow(GridView1.FocusedRowHandle)
    End Sub

    Private Sub GridView1_ShowingPopupEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView1.ShowingPopupEditForm
        For Each ctrl As Control In e.EditForm.Controls
            Common.SetFont(ctrl, 9)
        Next
        e.EditForm.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Dim v As String = Convert.ToString(e.Value).Trim
        Dim names As String() = Nothing
        Select Case e.Column.FieldName
            Case "A_R" : names = {"T", "TCP/IP", "S", "USB"}
            Case "IN_OUT" : names = {"I", "IN", "O", "OUT", "B", "Both"}
            Case "Purpose" : names = {"A", "Attendance", "C", "Canteen"}
            Case "DeviceType" : names = {"Bio-1/3/4/5/6/7/ATF-203/ATF-395/ACR-872", "Bio", "ZK(TFT)", "ZK", "Bio-1Pro/ATF305Pro/ATF686Pro", "ZK"}
        End Select
        If names Is Nothing Then Return
        For i As Integer = 0 To names.Length - 2 Step 2
            If v = names(i) Then e.DisplayText = names(i + 1)
        Next
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        XtraCommunicationForm.ShowDialog()
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        XtraFringerDataMgmt.ShowDialog()
    End Sub

    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        XtraRealTimePunches.Show()
    End Sub

    Private Sub BarButtonNewLogs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNewLogs.ItemClick
        XtraDownloadLogs.ShowDialog()
        downloadLogs("N"c)
    End Sub

    Private Sub BarButtonOldLogs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOldLogs.ItemClick
        XtraDownloadLogs.ShowDialog()
        downloadLogs("A"c)
    End Sub
End Class
