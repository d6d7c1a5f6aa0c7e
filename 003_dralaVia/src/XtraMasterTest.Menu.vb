' Turns bar item clicks on the main form into screen changes. Most handlers follow the same steps:
' set the title label, empty the host panel SidePanelMainFormShow through ClearAndDispose, then
' create a new user control, dock it to fill the panel and show it. Each click therefore builds a
' new instance, and no earlier screen is reused. A few items open a modal dialog instead and leave
' the panel alone, while the home and full-payroll items hide the title strip. TimerIOCL_Tick
' works on its own: it collects raw punches not yet flagged, sends them as one batch through
' Common.JSONCallIOCLStuct, and marks them sent only when that call returns True.
Partial Public Class XtraMasterTest
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This is the pattern every panel screen below repeats. The title strip is made visible first
    ''' and given its text, which starts with a space. The panel is cleared before the new control
    ''' is added, and Dock = Fill makes the control take the panel's whole client area. To add a
    ''' screen, copy these steps and change only the title text and the control type.
    ''' </summary>
    Private Sub BarButtonItemShift_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemShift.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Shift"
        ' Clearing comes before adding, so the new control is never removed by its own handler's
        ' ClearAndDispose call.
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraShift
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemGrade_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGrade.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Grade"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraGrade
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemEmpGrp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmpGrp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee Group"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraEmployeeGroup
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemBank_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBank.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Bank"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraBankMaster
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemDisp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDisp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Dispensary"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDespansary
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemCat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCat.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Category"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraCategory
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemEmp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraEmployee
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemManual_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemManual.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Manual Entry"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraManualEntry
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemDataMaint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDataMaint.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Data Maintenance"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDataMaintenance
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemHoliday_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHoliday.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Holiday Entry"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraHolidayEntry
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub


    Private Sub BarButtonItemLMaster_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLMaster.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Master"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraLeaveMaster
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemlAcc_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemlAcc.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Accrual"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraLeaveAccrual
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemLApp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLApp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Application"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraLeaveApplication
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemCSettings_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCSettings.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Common Setting"
        ClearAndDispose(SidePanelMainFormShow)
        ' The "Common Setting" title opens XtraTimeOfficePolicyNew. For several items here the
        ' title text and the control type name differ, so look up screens by the control type, not
        ' by the title.
        Dim ObjMain As UserControl = New XtraTimeOfficePolicyNew
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemDPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDPro.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Data Process"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDataProcess
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemDB_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDB.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Database Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDBSetting
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemSMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSMS.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " SMS Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraSMSSetting
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemBSMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBSMS.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Bulk SMS"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraBulkSMS
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmail.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Email Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraReportEmailSetting
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemUManage_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUManage.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " User Manage"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraUserMgmt
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemBackUp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBackUp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " BackUp Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDBBackUpSetting
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemPDB_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPDB.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Parallel Database"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraParallelSetting
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    ''' <summary>
    ''' The device screen for this item is XtraDevice. The Ultra item below uses a different
    ''' control, XtraDeviceUltra, in the same panel.
    ''' </summary>
    Private Sub BarButtoniAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtoniAS.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Device Management dralaVia"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDevice
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    ''' <summary>
    ''' Unlike the other panel handlers, this one never sets SidePanelTitle.Visible. After Home or
    ''' the full payroll menu has hidden the strip, the new title text stays hidden until some other
    ''' item shows the strip again.
    ''' </summary>
    Private Sub BarButtonUltra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonUltra.ItemClick
        LabelTitle.Text = " Device Management Ultra"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraDeviceUltra
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemDReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Daily Reports"
        ' The three report menus (daily, monthly, leave) each get their own control type, so each
        ' one starts fresh every time it is opened.
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraReportsDaily
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemMReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Monthly Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraReportsMonthly
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemLReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraLeaveReport
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemCreports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCreports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Customised Report"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraCustomisedReportEdit
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemPEmp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPEmp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee Setup"
        ClearAndDispose(SidePanelMainFormShow)
        ' The payroll items from here down to the reports item use the same panel swap as the
        ' attendance screens. Only the title and control type change.
        Dim ObjMain As UserControl = New XtraEmployeePayroll
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemPSetup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPSetup.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraPayrollSetup
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemFormula_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFormula.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Formula Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraFormulaSetup
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemPayPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPayPro.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Processing"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraPayrollProcess
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub


    Private Sub BarButtonItemPerMain_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPerMain.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Performance Maintain"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraPayMaintenance
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemLoan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLoan.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Loan/Advance Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraLoanAdvance
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemPayReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPayReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Reports"
        ClearAndDispose(SidePanelMainFormShow)
        ' The payroll reports title is just " Reports", so it cannot be told apart from other
        ' report screens by the label alone.
        Dim ObjMain As UserControl = New XtraReportsPay
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemLeaveIncr_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLeaveIncr.ItemClick
        ' Opens a modal dialog rather than swapping the panel. The current screen and title stay
        ' as they were, and the click handler returns only after the dialog closes.
        XtraLeaveIncrement.ShowDialog()
    End Sub


    ''' <summary>
    ''' The full payroll menu is shown only when IsFullPayroll is True. Otherwise the click does
    ''' nothing, and the current screen and title stay in place. When it is shown, the title strip
    ''' is hidden and the label text is set to a single space.
    ''' </summary>
    Private Sub BarSubItemPayRoll_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemPayRoll.ItemClick
        If IsFullPayroll = True Then
            SidePanelTitle.Visible = False
            LabelTitle.Text = " "
            ClearAndDispose(SidePanelMainFormShow)
            Dim ObjMain As UserControl = New XtraFullPayrollMenuMaster
            ObjMain.Dock = DockStyle.Fill
            SidePanelMainFormShow.Controls.Add(ObjMain)
            ObjMain.Show()
        End If

    End Sub

    ''' <summary>
    ''' Home hides the title strip but does not reset LabelTitle.Text. The label keeps the last
    ''' screen's title until another item sets it.
    ''' </summary>
    Private Sub BarButtonItemHome_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHome.ItemClick
        SidePanelTitle.Visible = False
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraHomeDashBoard
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' The company details and app information items (this one and the next) open modal dialogs
        ' and leave the panel content as it was.
        XtraCompanyInfo.ShowDialog()
    End Sub


    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        XtraAppInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' The canteen screens (time slab, meal menu, reports) and the visitor screens after them all
    ''' use the same panel swap.
    ''' </summary>
    Private Sub BarButtonItemSlab_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSlab.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Meal Time Slab"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraCanteenTimeSlab
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemMealMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMealMenu.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Meal Menu"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraCanteenMealMenu
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemCanReports_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCanReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Canteen Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraCanteenReport
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemVEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVEntry.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Visitor Entry"
        ClearAndDispose(SidePanelMainFormShow)
        Dim ObjMain As UserControl = New XtraVisitorEntry
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub BarButtonItemVHistory_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVHistory.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Visitor History"
        ClearAndDispose(SidePanelMainFormShow)
        ' The "Visitor History" title opens XtraVisitorGrid, which is the same kind of mismatch
        ' between title text and control name seen above.
        Dim ObjMain As UserControl = New XtraVisitorGrid
        ObjMain.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(ObjMain)
        ObjMain.Show()
    End Sub

    Private Sub TimerIOCL_Tick(sender As Object, e As EventArgs) Handles TimerIOCL.Tick
        ' The timer is stopped for the whole run so a slow send or update cannot be re-entered by
        ' the next tick. It is started again when the run leaves this method, even on an error.
        TimerIOCL.Enabled = False
        ' The outer Finally re-enables the timer. Because counting restarts there, the next tick
        ' comes a full interval after this run ends, not after it started.
        Try
        Dim con As Data.SqlClient.SqlConnection
        Dim conoledb As OleDb.OleDbConnection
        ' The upload only runs when IsIOCL is exactly "Y" and IOCLInterval is above zero. In any
        ' other case the tick does nothing except restart the timer.
        If IsIOCL = "Y" And IOCLInterval > 0 Then
            ' When servername is "Access", the OleDb classes are used; any other value uses
            ' SqlClient. Only one of con and conoledb is assigned, and every later branch repeats
            ' the same test, so each path touches only the connection it created.
            If servername = "Access" Then
                conoledb = New OleDb.OleDbConnection(ConnectionString)
            Else
                con = New SqlClient.SqlConnection(ConnectionString)
            End If
            Dim adpt As Data.SqlClient.SqlDataAdapter
            Dim adptOledb As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            ' Inner joins link each punch to its employee, company and machine. A punch with no
            ' match in any of those tables is never read, so it is never sent or flagged. Rows
            ' already marked 'Y' are skipped, NULL counts as not sent, and ORDER BY OFFICEPUNCH
            ' sends the batch in time order.
            Dim sSql As String = "SELECT m.*, c.companycode, c.companyname, mc.branch from MachineRawPunch m, TblEmployee e, tblCompany c, tblMachine mc  where(m.PAYCODE = e.PAYCODE And e.COMPANYCODE = c.COMPANYCODE And m.MC_NO = mc.ID_NO) and (m.IsIOCLCheck <> 'Y' or IsIOCLCheck IS NULL) order by OFFICEPUNCH"
            If servername = "Access" Then
                adptOledb = New OleDb.OleDbDataAdapter(sSql, conoledb)
                ' Fill opens the closed connection itself and closes it again afterwards, so the
                ' connection is still closed when the update step below runs.
                adptOledb.Fill(ds)
            Else
                adpt = New Data.SqlClient.SqlDataAdapter(sSql, con)
                adpt.Fill(ds)
            End If
            ' An empty result sends nothing and updates nothing.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim iAslist As Common.IOCLDATA()
                Dim cstmjson As New Common.IOCLDATA
                Dim GSON As New List(Of Common.IOCLDATA)
                ' Builds one IOCLDATA record per selected row, each taking its reader, employee,
                ' site, reader name and time from that row.
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    cstmjson = New Common.IOCLDATA()
                    cstmjson.RdrNum = ds.Tables(0).Rows(i)("MC_NO").ToString.Trim
                    cstmjson.EMP = ds.Tables(0).Rows(i)("PAYCODE").ToString.Trim
                    ' An INOUT value of "I" becomes "1" and "O" becomes "2", with spaces trimmed
                    ' first. Any other value leaves IO as the new IOCLDATA object set it.
                    If ds.Tables(0).Rows(i)("INOUT").ToString.Trim = "I" Then
                        cstmjson.IO = "1"
                    ElseIf ds.Tables(0).Rows(i)("INOUT").ToString.Trim = "O" Then
                        cstmjson.IO = "2"
                    End If
                    cstmjson.Site = ds.Tables(0).Rows(i)("companycode").ToString.Trim
                    cstmjson.RdrName = ds.Tables(0).Rows(i)("branch").ToString.Trim
                    ' The punch value is turned into text, parsed back with Convert.ToDateTime
                    ' using the current culture, and then formatted with a 24-hour clock. For
                    ' example, a punch at 2:30:15 PM becomes "... 14:30:15", and any fractional
                    ' seconds are dropped.
                    cstmjson.Date = Convert.ToDateTime(ds.Tables(0).Rows(i)("OFFICEPUNCH").ToString.Trim).ToString("yyyy-MM-dd HH:mm:ss")
                    GSON.Add(cstmjson)
                Next
                iAslist = GSON.ToArray()
                ' Rows are flagged only when the send call returns True. If it returns False,
                ' nothing is updated, and the same punches are selected and sent again on the next
                ' tick.
                If Common.JSONCallIOCLStuct(iAslist) Then
                    ' The connection is opened only if it is not already open.
                    If servername = "Access" Then
                        If conoledb.State = ConnectionState.Open Then
                        Else
                            conoledb.Open()
                        End If
                    Else
                        If con.State = ConnectionState.Open Then
                        Else
                            con.Open()
                        End If
                    End If
                    ' The inner Finally closes the connection even when an update throws. Rows
                    ' updated before the failure stay flagged, and the rest are sent again on a
                    ' later tick.
                    Try
                    For i As Integer = 0 To iAslist.Length - 1
                        sSql = "update MachineRawPunch SET isioclcheck = 'Y' where Paycode = @Paycode and OFFICEPUNCH='" & iAslist(i).Date & "'"
                        If servername = "Access" Then
                            Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(sSql, conoledb)
                            ' OleDb binds parameters by position, not by name. This statement has
                            ' only one parameter, so @Paycode is bound to the only placeholder.
                            cmd.Parameters.AddWithValue("@Paycode", iAslist(i).EMP)
                            cmd.ExecuteNonQuery()
                        Else
                            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSql, con)
                            cmd.Parameters.AddWithValue("@Paycode", iAslist(i).EMP)
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                    Finally
                    ' Closes the connection only if it is not already closed, using the same
                    ' servername test that chose it.
                    If servername = "Access" Then
                        If conoledb.State = ConnectionState.Closed Then
                        Else
                            conoledb.Close()
                        End If
                    Else
                        If con.State = ConnectionState.Closed Then
                        Else
                            con.Close()
                        End If
                    End If
                    End Try
                End If
            End If
        End If
        Finally
        TimerIOCL.Enabled = True
        End Try
    End Sub
    Private Sub BarButtonOTComp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOTComp.ItemClick
        ' Opens the overtime compliance screen as a modal dialog, and the panel and title stay
        ' unchanged.
        XtraComplianceOT.ShowDialog()
    End Sub

End Class
