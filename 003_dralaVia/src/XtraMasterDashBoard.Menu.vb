' Routes each ribbon or menu click on the dashboard form to a view. Most handlers show the title
' strip, set its caption, pass the main panel to ClearAndDispose and dock a new user control of
' the matching type into it; a few open modal dialogs instead. The same partial class runs a
' timer-driven job that reads punch rows not yet flagged in MachineRawPunch, joined to the
' employee, company and machine tables. It passes them as an IOCLDATA array to
' JSONCallFENRIVOStuct and, when that call returns True, flags each row so later ticks skip it.
' Module state such as servername, ConnectionString, IsFENRIVO and FENRIVOInterval decides whether
' the job runs and which database provider it uses.
Imports DevExpress.XtraBars
Imports System
Imports System.Data
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports AlraTo.UMXClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.Security.Cryptography
Imports DevExpress.XtraCharts
Imports System.Web.Security.AntiXss
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on TimerFENRIVO_Tick can attach to it. The tick
    ''' handler switches it off at the start of each pass and back on in its Finally block. The next
    ''' interval is therefore counted from the end of a pass, however long the query and the updates
    ''' take.
    ''' </summary>
    Friend WithEvents TimerFENRIVO As System.Windows.Forms.Timer

    ''Master menu 
    ' Shift
    Private Sub BarButtonItemShift_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemShift.ItemClick
        ' The title strip is made visible first so the caption set next can be seen; the Home
        ' handler and the full payroll submenu hide it instead.
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Shift"
        ' Every handler that swaps views calls ClearAndDispose on the panel before adding its
        ' control, so the new view is never in the panel when that call runs; reversing the order
        ' would expose the new control to it.
        ClearAndDispose(SidePanelMainFormShow)
        ' A new instance is built on each click, so a view keeps none of its field values between
        ' visits to the same menu item.
        Dim uc As New XtraShift
        ' Dock Fill makes the control take the panel's whole client area and resize with it when
        ' the form is resized.
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        ' Show only makes the control visible; it is already parented and docked by this point, so
        ' it appears at full size at once.
        uc.Show()
    End Sub
    'Grade
    Private Sub BarButtonItemGrade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGrade.ItemClick
        ' Same sequence as the Shift handler; only the caption text and the control type differ,
        ' and every view handler below follows this pattern unless noted.
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Grade"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraGrade
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    ' Employee Group
    Private Sub BarButtonItemEmpGrp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmpGrp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee Group"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraEmployeeGroup
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Bank 
    Private Sub BarButtonItemBank_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBank.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Bank"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraBankMaster
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'dispensory
    Private Sub BarButtonItemDisp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDisp.ItemClick
        SidePanelTitle.Visible = True
        ' The caption is a literal set here, independent of the control type, so changing which
        ' control opens does not change the title shown.
        LabelTitle.Text = " Dispensary"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraDespansary
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'category
    Private Sub BarButtonItemCat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCat.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Catrgory"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraCategory
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'employee
    Private Sub BarButtonItemEmp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraEmployee
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ''left Side 
    'Manual Entry
    Private Sub BarButtonItemManual_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemManual.ItemClick
        ' Views from here on are reached from the left-side menu but use the same panel and title
        ' strip as the master menu views above.
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Manual Entry"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraManualEntry
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Data Maintenance
    Private Sub BarButtonItemDataMaint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDataMaint.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Data Maintenance"
        ClearAndDispose(SidePanelMainFormShow)
        ' The data maintenance view is created new each time, so any filter or selection made in
        ' it is lost when another menu item is clicked.
        Dim uc As New XtraDataMaintenance
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()


    End Sub
    'Holiday Master 
    Private Sub BarButtonItemHoliday_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHoliday.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Holiday Entry"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraHolidayEntry
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    'Leave Master
    Private Sub BarButtonItemLMaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLMaster.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Master"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraLeaveMaster
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' leave Accrual
    Private Sub BarButtonItemlAcc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemlAcc.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Accrual"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraLeaveAccrual
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Leave appliaction
    Private Sub BarButtonItemLApp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLApp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Application"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraLeaveApplication
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub


    ' Setting 
    'common setting
    Private Sub BarButtonItemCSettings_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCSettings.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Common Setting"
        ClearAndDispose(SidePanelMainFormShow)
        ' The Common Setting item opens XtraTimeOfficePolicyNew, so the caption and the control
        ' name do not match; changing either needs this handler edited.
        Dim uc As New XtraTimeOfficePolicyNew
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' Data process 
    Private Sub BarButtonItemDPro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDPro.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Data Process"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraDataProcess
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' Database setting 
    Private Sub BarButtonItemDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDB.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Database Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraDBSetting
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' SMS Setting 
    Private Sub BarButtonItemSMS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSMS.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " SMS Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraSMSSetting
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' Bulk sms setting 
    Private Sub BarButtonItemBSMS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBSMS.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Bulk SMS"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraBulkSMS
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' Email Setting 
    Private Sub BarButtonItemEmail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEmail.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Email Setting"
        ClearAndDispose(SidePanelMainFormShow)
        ' The Email Setting item opens XtraReportEmailSetting; the caption is set here and is not
        ' taken from the control.
        Dim uc As New XtraReportEmailSetting
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'User Manage
    Private Sub BarButtonItemUManage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUManage.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " User Manage"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraUserMgmt
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ''' <summary>
    ''' Backup settings open XtraDBBackUpSetting through the same clear, dock and show steps.
    ''' </summary>
    Private Sub BarButtonItemBackUp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBackUp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " BackUp Setting"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraDBBackUpSetting
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Parallel Database
    Private Sub BarButtonItemPDB_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPDB.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Parallel Database"
        ClearAndDispose(SidePanelMainFormShow)
        ' Parallel Database opens XtraParallelSetting; as with the other settings views, nothing
        ' here passes it the current connection details.
        Dim uc As New XtraParallelSetting
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    'device management
    Private Sub BarButtonItemDMgmt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDMgmt.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Device Management"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraDevice
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ' Daily Reports 
    Private Sub BarButtonItemDReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Daily Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraReportsDaily
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ''' <summary>
    ''' Monthly reports load XtraReportsMonthly; the daily, monthly and leave report items each
    ''' build their own control rather than sharing one.
    ''' </summary>
    Private Sub BarButtonItemMReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Monthly Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraReportsMonthly
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ''' <summary>
    ''' Leave reports open XtraLeaveReport in the same panel, replacing whichever report view was
    ''' there.
    ''' </summary>
    Private Sub BarButtonItemLReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Leave Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraLeaveReport
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    ''' <summary>
    ''' Customised Report opens XtraCustomisedReportEdit with the caption " Customised Report".
    ''' </summary>
    Private Sub BarButtonItemCreports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCreports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Customised Report"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraCustomisedReportEdit
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Employee Setup
    Private Sub BarButtonItemPEmp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPEmp.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Employee Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraEmployeePayroll
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub

    ''' <summary>
    ''' Payroll Setup opens XtraPayrollSetup; it sits beside the employee setup view but neither
    ''' handler passes data to the other.
    ''' </summary>
    Private Sub BarButtonItemPSetup_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPSetup.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraPayrollSetup
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    ' Formula Setup
    Private Sub BarButtonItemFormula_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFormula.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Formula Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraFormulaSetup
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    ' Payroll Processing
    Private Sub BarButtonItemPayPro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPayPro.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Payroll Processing"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraPayrollProcess
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub

    ' Performance Maintain
    Private Sub BarButtonItemPerMain_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPerMain.ItemClick
        ' The Performance Maintain caption opens XtraPayMaintenance, so the caption and the
        ' control name differ here too.
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Performance Maintain"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraPayMaintenance
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    ' Loan Application
    Private Sub BarButtonItemLoan_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLoan.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Loan/Advance Setup"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraLoanAdvance
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    ''' <summary>
    ''' The payroll reports item uses the generic caption " Reports", unlike the Daily, Monthly and
    ''' Leave captions above.
    ''' </summary>
    Private Sub BarButtonItemPayReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPayReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraReportsPay
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    Private Sub BarButtonItemLeaveIncr_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLeaveIncr.ItemClick
        ' ShowDialog is called on the form's type name, which in VB uses the default instance. It
        ' opens modally and leaves the main panel untouched. A form closed after ShowDialog is
        ' hidden rather than disposed, so the same instance, with its field values, comes back on
        ' the next click.
        XtraLeaveIncrement.ShowDialog()
    End Sub

    Private Sub BarSubItemPayRoll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItemPayRoll.ItemClick
        ' The payroll submenu loads its menu view only when IsFullPayroll is True. When it is
        ' False the click does nothing and the current view stays in the panel.
        If IsFullPayroll = True Then
            SidePanelTitle.Visible = False
            ' The caption is reset to a single space and the title strip hidden, since the payroll
            ' menu view fills the panel without a heading.
            LabelTitle.Text = " "
            ClearAndDispose(SidePanelMainFormShow)
            Dim uc As New XtraFullPayrollMenuMaster
            uc.Dock = DockStyle.Fill
            SidePanelMainFormShow.Controls.Add(uc)
            uc.Show()
        End If
    End Sub
    'Home
    Private Sub BarButtonItemHome_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemHome.ItemClick

        ' Home hides the title strip but leaves LabelTitle's text unchanged; the old caption is
        ' only hidden, and the next view handler overwrites it.
        SidePanelTitle.Visible = False
        ClearAndDispose(SidePanelMainFormShow)
        ' XtraHomeNew is built new on each click, like the other views, so the home screen's
        ' contents are rebuilt each time it is shown.
        Dim uc As New XtraHomeNew
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Company information opens as a modal default-instance dialog, so the dashboard stays
        ' blocked until it is closed.
        XtraCompanyInfo.ShowDialog()
    End Sub
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Application information opens the same way, modally on XtraAppInfo's default instance.
        XtraAppInfo.ShowDialog()
    End Sub

    Private Sub BarButtonItemSlab_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSlab.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Meal Time Slab"
        ClearAndDispose(SidePanelMainFormShow)
        ' The canteen views (time slab, meal menu, reports) share the main panel with the
        ' attendance and payroll views; opening one replaces whatever was shown.
        Dim uc As New XtraCanteenTimeSlab
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    Private Sub BarButtonItemMealMenu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemMealMenu.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Meal Menu"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraCanteenMealMenu
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    Private Sub BarButtonItemCanReports_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCanReports.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Canteen Reports"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraCanteenReport
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub
    'Visitor Management
    Private Sub BarButtonItemVEntry_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVEntry.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Visitor Entry"
        ClearAndDispose(SidePanelMainFormShow)
        ' Visitor entry and visitor history are separate controls, each created new on every
        ' click.
        Dim uc As New XtraVisitorEntry
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()
    End Sub

    Private Sub BarButtonItemVHistory_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVHistory.ItemClick
        SidePanelTitle.Visible = True
        LabelTitle.Text = " Visitor History"
        ClearAndDispose(SidePanelMainFormShow)
        Dim uc As New XtraVisitorGrid
        uc.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(uc)
        uc.Show()

    End Sub
    Private Sub TimerFENRIVO_Tick(sender As Object, e As EventArgs) Handles TimerFENRIVO.Tick
        ' Disabling first means that if anything below takes longer than the interval, no tick is
        ' queued against a pass that is still running.
        TimerFENRIVO.Enabled = False
        Try
        ' The upload runs only when IsFENRIVO is "Y" and FENRIVOInterval is above zero.
        ' Otherwise the tick does nothing but re-arm the timer.
        If IsFENRIVO = "Y" And FENRIVOInterval > 0 Then
            Dim SSQL As String
            Dim oRs1 As SqlConnection
            Dim cmd As SqlCommand
            Dim adapA As SqlDataAdapter
            Dim oRs1A As OleDbConnection
            Dim adap As OleDbDataAdapter
            Dim cmd1 As OleDbCommand
            Dim Rs1 As DataSet = New DataSet
            ' servername equal to "Access" selects the OleDb provider; any other value selects
            ' SqlClient. Only one of oRs1A or oRs1 is assigned. Every later branch repeats the
            ' same test, so the one used is always the one created.
            If servername = "Access" Then
                oRs1A = New OleDbConnection(ConnectionString)
            Else
                oRs1 = New SqlConnection(ConnectionString)
            End If
            ' Plain inner joins are used, so a punch whose paycode has no employee row, whose
            ' employee has no company row, or whose MC_NO matches no machine ID_NO is never read
            ' and never flagged. The IS NULL test is needed because a NULL flag does not satisfy
            ' <> 'Y'. Ordering by OFFICEPUNCH sends the oldest punches first.
            SSQL = "SELECT m.*, c.companycode, c.companyname, mc.branch from MachineRawPunch m, TblEmployee e, tblCompany c, tblMachine mc " & _
                 " where(m.PAYCODE = e.PAYCODE And e.COMPANYCODE = c.COMPANYCODE And m.MC_NO = mc.ID_NO) and (m.IsFENRIVOCheck <> 'Y' or IsFENRIVOCheck IS NULL) order by OFFICEPUNCH"
            If servername = "Access" Then
                adap = New OleDbDataAdapter(SSQL, oRs1A)
                ' Fill opens a closed connection itself and closes it again afterwards, so the
                ' connection is closed when the upload call runs below.
                adap.Fill(Rs1)
            Else
                adapA = New SqlDataAdapter(SSQL, oRs1)
                adapA.Fill(Rs1)
            End If

            ' When no rows qualify, nothing is sent and no update runs; the pass ends and the
            ' timer is re-armed in Finally.
            If Rs1.Tables(0).Rows.Count > 0 Then
                ' This first instance is replaced at the top of each iteration, so each list entry
                ' is a distinct object.
                Dim fenrivoItem As New IOCLDATA
                Dim lstFenriVo As New List(Of IOCLDATA)
                Dim lstPunch As New List(Of DateTime)
                For i As Integer = 0 To Rs1.Tables(0).Rows.Count - 1
                    fenrivoItem = New IOCLDATA
                    fenrivoItem.RdrNum = Rs1.Tables(0).Rows(i).Item("MC_NO").ToString().Trim()
                    fenrivoItem.EMP = Rs1.Tables(0).Rows(i).Item("PAYCODE").ToString().Trim()
                    ' INOUT "I" maps to 1 and "O" to 2. Any other value, including an empty one,
                    ' leaves IO as it was on the new IOCLDATA.
                    If (Rs1.Tables(0).Rows(i).Item("INOUT").ToString().Trim() = "I") Then
                        fenrivoItem.IO = 1
                    ElseIf (Rs1.Tables(0).Rows(i).Item("INOUT").ToString().Trim() = "O") Then
                        fenrivoItem.IO = 2
                    End If
                    fenrivoItem.Site = Rs1.Tables(0).Rows(i).Item("companycode").ToString().Trim()
                    fenrivoItem.RdrName = Rs1.Tables(0).Rows(i).Item("branch").ToString().Trim()
                    ' The punch is read as text, parsed back with Convert.ToDateTime under the
                    ' current culture, and then formatted as four-digit year, month and day with a
                    ' 24-hour time to whole seconds. A 2:05 PM punch therefore gives "14:05:00" as
                    ' its time part.
                    fenrivoItem.Date = Convert.ToDateTime(Rs1.Tables(0).Rows(i).Item("OFFICEPUNCH").ToString().Trim()).ToString("yyyy-MM-dd HH:mm:ss")
                    lstFenriVo.Add(fenrivoItem)
                    ' lstPunch keeps the punch value converted straight from the column rather
                    ' than through the formatted text, so fractions of a second survive for the
                    ' update match. Its i-th entry belongs to the same row as lstFenriVo's i-th
                    ' entry, and the update loop depends on that pairing.
                    lstPunch.Add(Convert.ToDateTime(Rs1.Tables(0).Rows(i).Item("OFFICEPUNCH")))
                Next
                Dim objFENRIVO() As IOCLDATA = lstFenriVo.ToArray()
                ' Rows are flagged only when JSONCallFENRIVOStuct returns True. On False, or if it
                ' throws, nothing is flagged and the same rows are read and passed again on the
                ' next tick.
                If JSONCallFENRIVOStuct(objFENRIVO) Then
                    If servername = "Access" Then
                        ' The connection was closed again by Fill, so it has to be opened
                        ' explicitly before the update commands run.
                        If oRs1A.State <> ConnectionState.Open Then
                            oRs1A.Open()
                        End If
                    Else
                        If oRs1.State <> ConnectionState.Open Then
                            oRs1.Open()
                        End If
                    End If
                    ' The inner Finally closes the connection even if an update throws. The
                    ' exception then reaches the outer Catch, and rows already updated in this
                    ' pass stay flagged while the rest are read again next tick.
                    Try
                    ' One update runs per item sent. Each row is matched on paycode plus the punch
                    ' time exactly as it was read from the row. Every row with that paycode and time is
                    ' updated, so duplicate punches are all covered by one item.
                    For i As Integer = 0 To objFENRIVO.Length - 1
                        SSQL = "update MachineRawPunch SET IsFENRIVOCheck = 'Y' where Paycode = @Paycode and OFFICEPUNCH = @OfficePunch"
                        If servername = "Access" Then
                            cmd1 = New OleDbCommand(SSQL, oRs1A)
                            ' OleDb binds parameters by position, not by name, so these two must
                            ' be added in the same order as @Paycode and @OfficePunch appear in
                            ' the SQL text.
                            cmd1.Parameters.AddWithValue("@Paycode", objFENRIVO(i).EMP)
                            cmd1.Parameters.AddWithValue("@OfficePunch", lstPunch(i))
                            cmd1.ExecuteNonQuery()
                        Else
                            cmd = New SqlCommand(SSQL, oRs1)
                            ' SqlClient binds by name, so the same text and values work for both
                            ' providers only because the names and order agree.
                            cmd.Parameters.AddWithValue("@Paycode", objFENRIVO(i).EMP)
                            cmd.Parameters.AddWithValue("@OfficePunch", lstPunch(i))
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                    Finally
                    If servername = "Access" Then
                        If oRs1A.State <> ConnectionState.Closed Then
                            oRs1A.Close()
                        End If
                    Else
                        If oRs1.State <> ConnectionState.Closed Then
                            oRs1.Close()
                        End If
                    End If
                    End Try
                End If
            End If
        End If
        Catch ex As Exception
        Finally
        ' Re-enabling in the outer Finally restarts the interval whether the pass sent rows, found
        ' none, or failed with an exception that the Catch above swallowed.
        TimerFENRIVO.Enabled = True
        End Try
    End Sub
End Class
