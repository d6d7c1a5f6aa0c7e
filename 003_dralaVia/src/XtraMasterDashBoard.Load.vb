' Main shell form: on load it applies a skin, fills the screen's working area, saves the
' navigation panel size into shared Common state and hosts a home form in the main panel. It then
' shows or hides each menu entry from "Y" flags held in Common. The newest row of tblSetUp adds a
' second gate for the visitor and canteen menus. The processing timer starts only after all of
' this is done, and a close started by the user must be confirmed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Partial Public Class XtraMasterDashBoard
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControlStatus As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' InitializeComponent must run here, before Load, because the Load handler reads and changes
    ''' the designer-created panels and bar items.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the form first loads; every step below assumes the designer controls and the
    ''' Common flags are already set.
    ''' </summary>
    Private Sub XtraMasterDashBoard_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The look-and-feel object is kept in ulf so the closing confirmation below is drawn with
        ' the same skin.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")

        ' Stores the skin name that was actually applied, not the requested string, in shared
        ' state.
        Common.Skin = ulf.SkinName
        ' HTML text must be allowed for the <size=10> markup in the close prompt to render instead
        ' of showing as literal text.
        DevExpress.XtraEditors.XtraMessageBox.AllowHtmlText = True
        DevExpress.XtraEditors.XtraMessageBox.AllowCustomLookAndFeel = True
        Me.WindowState = FormWindowState.Maximized
        ' The maximized bounds are limited to the screen's working area, so the maximized window
        ' leaves the taskbar uncovered.
        Me.MaximizedBounds = Screen.GetWorkingArea(Me)
        Common.NavHeight = PanelControl1.Height
        Common.NavWidth = PanelControl1.Width
        ' Splitter sits at 85% of the navigation width; a 250-pixel panel gives 250 * 85 / 100 =
        ' 212.5 before conversion to the field's type.
        Common.SplitterPosition = Common.NavWidth * 85 / 100

        SidePanelMenu.Height = StandaloneBarDockControl1.Height

        ' Shows the login time as a two-digit day, abbreviated month name, four-digit year and
        ' 24-hour hours:minutes.
        LabelControl2.Text = " Application Login Time " & Now.ToString("dd MMM yyyy HH:mm")
        LabelControlUser.Text = Common.USER_R
        ' Processes pending window messages so the labels paint before the home form is built.
        Application.DoEvents()
        ' The panel is cleared before the home form is added, so only one child fills it.
        SidePanelMainFormShow.Controls.Clear()
        Dim frm As New XtraHomeNew()
        frm.Dock = DockStyle.Fill
        SidePanelMainFormShow.Controls.Add(frm)

        SidePanelTitle.Visible = False
        ' IsFullPayroll is set to False just before the test, so the Else branch runs and every
        ' payroll button is shown.
        Common.IsFullPayroll = False

        If Common.IsFullPayroll = True Then
            BarButtonItemPEmp.Visibility = BarItemVisibility.Never
            BarButtonItemPSetup.Visibility = BarItemVisibility.Never
            BarButtonItemFormula.Visibility = BarItemVisibility.Never
            BarButtonItemPayPro.Visibility = BarItemVisibility.Never
            BarButtonItemPerMain.Visibility = BarItemVisibility.Never
            BarButtonItemLoan.Visibility = BarItemVisibility.Never
            BarButtonItemPayReports.Visibility = BarItemVisibility.Never
        Else
            BarButtonItemPEmp.Visibility = BarItemVisibility.Always
            BarButtonItemPSetup.Visibility = BarItemVisibility.Always
            BarButtonItemFormula.Visibility = BarItemVisibility.Always
            BarButtonItemPayPro.Visibility = BarItemVisibility.Always
            BarButtonItemPerMain.Visibility = BarItemVisibility.Always
            BarButtonItemLoan.Visibility = BarItemVisibility.Always
            BarButtonItemPayReports.Visibility = BarItemVisibility.Always
        End If

        ' The Master submenu and its child buttons depend on Main; when Main is not "Y" the whole
        ' submenu is hidden and the child flags are not checked.
        If Common.Main = "Y" Then
            BarSubItemMaster.Visibility = BarItemVisibility.Always
            If Common.Company = "Y" Then
                BarButtonItemComp.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemComp.Visibility = BarItemVisibility.Never
            End If
            If Common.Department = "Y" Then
                BarButtonItemDept.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemDept.Visibility = BarItemVisibility.Never
            End If
            If Common.Section = "Y" Then
                BarButtonItemEmpGrp.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemEmpGrp.Visibility = BarItemVisibility.Never
            End If
            If Common.Grade = "Y" Then
                BarButtonItemGrade.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemGrade.Visibility = BarItemVisibility.Never
            End If
            If Common.Category = "Y" Then
                BarButtonItemCat.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemCat.Visibility = BarItemVisibility.Never
            End If
            If Common.Shift = "Y" Then
                BarButtonItemShift.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemShift.Visibility = BarItemVisibility.Never
            End If
            If Common.Employee = "Y" Then
                BarButtonItemEmp.Visibility = BarItemVisibility.Always
            Else
                BarButtonItemEmp.Visibility = BarItemVisibility.Never
            End If

        Else
            BarSubItemMaster.Visibility = BarItemVisibility.Never
        End If
        ' Each block from here sets one menu item from one Common flag, independent of Main; any
        ' value other than "Y", including an empty one, hides the item.
        If Common.Admin = "Y" Then
            BarSubItemAdmin.Visibility = BarItemVisibility.Always
        Else
            BarSubItemAdmin.Visibility = BarItemVisibility.Never
        End If
        If Common.Reports = "Y" Then
            BarSubItemReports.Visibility = BarItemVisibility.Always
        Else
            BarSubItemReports.Visibility = BarItemVisibility.Never
        End If

        If Common.Leave = "Y" Then
            BarSubItemLeaveMgmt.Visibility = BarItemVisibility.Always
        Else
            BarSubItemLeaveMgmt.Visibility = BarItemVisibility.Never
        End If

        If Common.V_Transaction = "Y" Then
            BarSubItemTrans.Visibility = BarItemVisibility.Always
        Else
            BarSubItemTrans.Visibility = BarItemVisibility.Never
        End If
        If Common.Payroll = "Y" Then
            BarSubItemPayRoll.Visibility = BarItemVisibility.Always
        Else
            BarSubItemPayRoll.Visibility = BarItemVisibility.Never
        End If
        If Common.UserPrevilege = "Y" Then
            BarButtonItemUManage.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemUManage.Visibility = BarItemVisibility.Never
        End If
        If Common.DeviceMgmt = "Y" Then
            BarSubItemDevice.Visibility = BarItemVisibility.Always
        Else
            BarSubItemDevice.Visibility = BarItemVisibility.Never
        End If
        If Common.LogMgmt = "Y" Then
            BarButtonItemLogs.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemLogs.Visibility = BarItemVisibility.Never
        End If
        If Common.UserSetupTemplate = "Y" Then
            BarButtonItemUser.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemUser.Visibility = BarItemVisibility.Never
        End If
        If Common.DBSetting = "Y" Then
            BarButtonItemDB.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemDB.Visibility = BarItemVisibility.Never
        End If
        If Common.SMSSetting = "Y" Then
            BarButtonItemSMS.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemSMS.Visibility = BarItemVisibility.Never
        End If
        If Common.BulkSMS = "Y" Then
            BarButtonItemBSMS.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemBSMS.Visibility = BarItemVisibility.Never
        End If
        If Common.EmailSetting = "Y" Then
            BarButtonItemEmail.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemEmail.Visibility = BarItemVisibility.Never
        End If
        If Common.BackUpSetting = "Y" Then
            BarButtonItemBackUp.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemBackUp.Visibility = BarItemVisibility.Never
        End If
        If Common.ParallelSetting = "Y" Then
            BarButtonItemPDB.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemPDB.Visibility = BarItemVisibility.Never
        End If
        If Common.Branch = "Y" Then
            BarButtonItemLocation.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemLocation.Visibility = BarItemVisibility.Never
        End If
        If Common.MonthlyReport = "Y" Then
            BarButtonItemMReports.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemMReports.Visibility = BarItemVisibility.Never
        End If
        If Common.DalyReport = "Y" Then
            BarButtonItemDReports.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemDReports.Visibility = BarItemVisibility.Never
        End If
        If Common.LeaveReport = "Y" Then
            BarButtonItemLReports.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemLReports.Visibility = BarItemVisibility.Never
        End If
        If Common.Manual_Attendance = "Y" Then
            BarButtonItemManual.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemManual.Visibility = BarItemVisibility.Never
        End If
        If Common.HoliDay = "Y" Then
            BarButtonItemHoliday.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemHoliday.Visibility = BarItemVisibility.Never
        End If
        If Common.DataMaintenance = "Y" Then
            BarButtonItemDataMaint.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemDataMaint.Visibility = BarItemVisibility.Never
        End If
        If Common.LeaveAccuralAuto = "Y" Then
            BarButtonItemLeaveIncr.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemLeaveIncr.Visibility = BarItemVisibility.Never
        End If

        ' Picks the setup row with the highest setupid compared as a number, not as text: with ids
        ' "9" and "10" a text max would return "9", but the numeric max returns 10, which is
        ' converted back to text to match the column.
        Dim TSQL As New DataSet
        Dim ST As String = " Select * from tblSetUp where setupid =(Select Convert(varchar(10),Max(Convert(int,Setupid))) from tblsetup )"
        ' An "Access" server name uses the OleDb connection and Access functions (CVar/CInt); any
        ' other value uses the SQL Server connection and Convert.
        If Common.servername = "Access" Then
            ST = " Select * from tblSetUp where setupid =(Select CVar(Max(CInt(Setupid))) from tblsetup )"
            Dim da1 As New OleDb.OleDbDataAdapter(ST, Common.con1)
            da1.Fill(TSQL)
        Else
            Dim da As New SqlClient.SqlDataAdapter(ST, Common.con)
            da.Fill(TSQL)
        End If

        ' The visitor menu appears only when both the site setting and the user's own flag are
        ' "Y"; Trim removes padding from fixed-width columns, and an empty tblSetUp makes Rows(0)
        ' throw.
        If TSQL.Tables(0).Rows(0).Item("Visitor").ToString.Trim = "Y" Then
            If Common.Visitor = "Y" Then
                BarSubItemVisitor.Visibility = BarItemVisibility.Always
            Else
                BarSubItemVisitor.Visibility = BarItemVisibility.Never
            End If
        Else
            BarSubItemVisitor.Visibility = BarItemVisibility.Never
        End If
        ' The canteen menu uses the same two-level gate, reading the same setup row.
        If TSQL.Tables(0).Rows(0).Item("canteen").ToString.Trim = "Y" Then
            If Common.canteen = "Y" Then
                BarSubItemCanteen.Visibility = BarItemVisibility.Always
            Else
                BarSubItemCanteen.Visibility = BarItemVisibility.Never
            End If
        Else
            BarSubItemCanteen.Visibility = BarItemVisibility.Never
        End If

        ' The timer is enabled only after the menus and the home form are in place.
        TimerDataProcess.Enabled = True
    End Sub

    ''' <summary>
    ''' Only closes started by the user ask for confirmation; other close reasons, such as Windows
    ''' shutdown or a programmatic exit, close without a prompt.
    ''' </summary>
    Private Sub XtraMasterDashBoard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim MSGG As New DialogResult
            ' Passing ulf draws the dialog with the form's skin; any answer other than Yes cancels
            ' the close and keeps the application running.
            MSGG = XtraMessageBox.Show(ulf, "<size=10>Are you sure to close the application?</size>", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If MSGG <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        End If

    End Sub

End Class
