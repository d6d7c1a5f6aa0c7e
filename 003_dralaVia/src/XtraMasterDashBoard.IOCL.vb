Partial Public Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Posts the punches not yet sent to the IOCL service, as XtraMasterTest does, and flags the ones
    ''' the service took. The timer is off while a pass runs and on again after it, even on an error.
    ''' </summary>
    Private Sub TimerIOCL_Tick(sender As Object, e As EventArgs) Handles TimerIOCL.Tick
        TimerIOCL.Enabled = False
        Try
        If IsIOCL = "Y" And IOCLInterval > 0 Then
            Dim rows As DataTable = FillTable("SELECT m.*, c.companycode, c.companyname, mc.branch from MachineRawPunch m, TblEmployee e, tblCompany c, tblMachine mc  where(m.PAYCODE = e.PAYCODE And e.COMPANYCODE = c.COMPANYCODE And m.MC_NO = mc.ID_NO) and (m.IsIOCLCheck <> 'Y' or IsIOCLCheck IS NULL) order by OFFICEPUNCH")
            Dim list As New List(Of IOCLDATA)
            For Each r As DataRow In rows.Rows
                Dim d As New IOCLDATA With {.RdrNum = r("MC_NO").ToString.Trim, .EMP = r("PAYCODE").ToString.Trim, .Site = r("companycode").ToString.Trim, .RdrName = r("branch").ToString.Trim,
                    .Date = Convert.ToDateTime(r("OFFICEPUNCH").ToString.Trim).ToString("yyyy-MM-dd HH:mm:ss")}
                If r("INOUT").ToString.Trim = "I" Then d.IO = "1" Else If r("INOUT").ToString.Trim = "O" Then d.IO = "2"
                list.Add(d)
            Next
            If list.Count > 0 AndAlso JSONCallIOCLStuct(list.ToArray()) Then
                For Each d As IOCLDATA In list
                    ExecSql("update MachineRawPunch SET isioclcheck = 'Y' where Paycode = @p0 and OFFICEPUNCH = @p1", d.EMP, Convert.ToDateTime(d.Date))
                Next
            End If
        End If
        Finally
        TimerIOCL.Enabled = True
        End Try
    End Sub
End Class
