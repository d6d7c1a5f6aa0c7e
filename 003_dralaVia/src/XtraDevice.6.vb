Partial Public Class XtraDevice
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private attlogFrom As DateTime = DateTime.MaxValue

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
End Class
