Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class XtraUserMgmtEdit
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Drives the screen for adding or editing one user's rights: on load it either clears every
    ''' control for a new user or fills them from that user's row in tblUser, then enables the
    ''' permission tabs to match the module toggles. Rights travel as short text flags, and a value
    ''' is treated as granted only when it reads "Y". The load path is always reset or read, then
    ''' tab enabling, then the compliance licence check, so that check gets the last word on the
    ''' compliance toggle. Which database is queried depends on Common.servername.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim compan As String
    Dim loca As String
    Dim dept As String
    Dim sect As String
    Dim catg As String
    Dim grad As String
    Dim shft As String
    Dim cmd1 As New OleDbCommand
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ulf = New UserLookAndFeel(Me)
        ulf.SetSkinStyle("iMaginary")
        XtraMessageBox.AllowHtmlText = True
        XtraMessageBox.AllowCustomLookAndFeel = True
    End Sub

    Private Sub XtraUserMgmtEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty user id from the list form means a new user is being added; any other value is
        ' the key of an existing tblUser row to edit.
        UsrId = XtraUserMgmt.UserID
        ' The privileges tab is opened first on every load, whichever mode the form is in.
        XtraTabControl1.SelectedTabPage = XtraTabPrevileges
        ' Both grids are bound before the form values are set, so the company and branch pickers
        ' have their lists ready when SetFormValue writes the stored choices into the popup
        ' editors.
        GridControlComp.DataSource = Common.CompanyNonAdmin
        GridControlBranch.DataSource = Common.LocationNonAdmin
        CheckEditMarlAll.Checked = False
        CheckEditMarlAll.Text = "Mark All"
        ' Example: UsrId "" gives Length 0, so SetDefaultValue runs; UsrId "ADMIN" reads that
        ' user's stored rights instead.
        If UsrId.Length = 0 Then
            SetDefaultValue()
        Else
            SetFormValue()
        End If
        ' This runs after the form is filled on purpose: without a compliance licence the toggle
        ' is hidden and forced off, even if the stored row had IsCompliance = "Y".
        If Common.IsComplianceFromLic Then
            ToggleCompl.Visible = True
            LabelControl19.Visible = True
        Else
            ToggleCompl.Visible = False
            LabelControl19.Visible = False
            ToggleCompl.IsOn = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the form for a new user: the user name box is editable, Admin starts on and every
    ''' other module toggle starts off, and every right flag is set to "N". Calling visibiltyChange
    ''' at the end leaves the Admin tab as the only toggle-driven tab that is certain to be enabled.
    ''' </summary>
    Private Sub SetDefaultValue()
        TextEditUsr.Enabled = True
        TextEditUsr.Text = ""
        TextEditPwd.Text = ""
        TextEditDes.Text = ""
        ToggleSwitchAdmin.IsOn = True
        ToggleSwitchMain.IsOn = False
        ToggleSwitchTransaction.IsOn = False
        ToggleSwitchPay.IsOn = False
        ToggleSwitchReports.IsOn = False
        ToggleSwitchAutoProcess.IsOn = False
        ToggleSwitchDataPtrocess.IsOn = False
        ToggleSwitchLeaveMgmt.IsOn = False
        ' Empty popup values mean no company or branch is chosen yet.
        PopupContainerEditLocation.EditValue = ""
        PopupContainerEditComp.EditValue = ""
        ToggleSwitchCanteen.IsOn = False
        ToggleSwitchVisitor.IsOn = False
        ToggleCompl.IsOn = False
        CheckEditComp.EditValue = "N"
        CheckEditDept.EditValue = "N"
        CheckEditSec.EditValue = "N"
        CheckEditGrade.EditValue = "N"
        CheckEditCat.EditValue = "N"
        CheckEditShift.EditValue = "N"
        CheckEditEmp.EditValue = "N"
        CheckEditPunchEntry.EditValue = "N"
        CheckEditOverStayToOT.EditValue = "N"
        CheckEditShiftShange.EditValue = "N"
        CheckEditHoliday.EditValue = "N"
        CheckEditLeaveMaster.EditValue = "N"
        CheckEditLeaveApp.EditValue = "N"
        CheckEditLeaveAcc.EditValue = "N"
        CheckEditCommonSetting.EditValue = "N"
        CheckEditUserPre.EditValue = "N"
        CheckEditVerification.EditValue = "N"
        CheckEditEmp.EditValue = "N"
        CheckEditTimeReport.EditValue = "N"
        CheckEditPayReport.EditValue = "N"
        CheckEditAttResCre.EditValue = "N"
        CheckEditAttResUpd.EditValue = "N"
        CheckEditBckDate.EditValue = "N"
        CheckEditCompAdd.EditValue = "N"
        CheckEditCompEdit.EditValue = "N"
        CheckEditCompDelete.EditValue = "N"
        CheckEditDeptAdd.EditValue = "N"
        CheckEditDeptEdit.EditValue = "N"
        CheckEditDeptDelete.EditValue = "N"
        CheckEditCatAdd.EditValue = "N"
        CheckEditCatEdit.EditValue = "N"
        CheckEditCatDelete.EditValue = "N"
        CheckEditSecAdd.EditValue = "N"
        CheckEditSecEdit.EditValue = "N"
        CheckEditSecDelete.EditValue = "N"
        CheckEditGrdAdd.EditValue = "N"
        CheckEditGrdEdit.EditValue = "N"
        CheckEditGrdDelete.EditValue = "N"
        CheckEditShiftAdd.EditValue = "N"
        CheckEditShiftEdit.EditValue = "N"
        CheckEditShiftDelete.EditValue = "N"
        CheckEditEmpAdd.EditValue = "N"
        CheckEditEmpEdit.EditValue = "N"
        CheckEditEmpDelete.EditValue = "N"
        CheckEditDataMaintenance.EditValue = "N"
        ' The device switch is written through EditValue with the same "N" text as the check
        ' editors, not through IsOn like the other module switches.
        ToggleSwitchDevice.EditValue = "N"
        CheckEditDAdd.EditValue = "N"
        CheckEditDEdit.EditValue = "N"
        CheckEditDDelete.EditValue = "N"
        CheckEditLogMgmt.EditValue = "N"
        CheckEditUserSetup.EditValue = "N"
        CheckEditDBSetting.EditValue = "N"
        CheckEditSMS.EditValue = "N"
        CheckEditBulkSMS.EditValue = "N"
        CheckEditEmail.EditValue = "N"
        CheckEditBackup.EditValue = "N"
        CheckEditParallel.EditValue = "N"
        CheckEditBranch.EditValue = "N"
        CheckEditBranchAdd.EditValue = "N"
        CheckEditBranchEdit.EditValue = "N"
        CheckEditBranchDel.EditValue = "N"
        CheckEditMonthlyR.EditValue = "N"
        CheckEditDailyR.EditValue = "N"
        CheckEditLeaveR.EditValue = "N"
        CheckEditMleaveInc.EditValue = "N"
        ' Must come after all toggles are set, because it reads their IsOn state to enable or
        ' disable the tabs.
        visibiltyChange()
    End Sub
    ''' <summary>
    ''' Loads one user's rights from tblUser into the form. The user name is locked, so editing
    ''' keeps the same key. The method reads only the first row returned, so it needs the id to
    ''' match a row; an empty result throws when Rows(0) is read.
    ''' </summary>
    Private Sub SetFormValue()
        ' The user name is the lookup key, so it cannot be changed while editing.
        TextEditUsr.Enabled = False
        Dim sSql As String
        Dim da As SqlDataAdapter
        Dim da1 As OleDbDataAdapter
        Dim ds As New DataSet
        ' Access goes through OleDb with a positional "?" placeholder, where the parameter is
        ' matched by order, not by its name. Any other server name uses SqlClient with a named
        ' @USER_R parameter.
        If Common.servername = "Access" Then
            sSql = " Select * from tblUser where USER_R = ?"
            da1 = New OleDbDataAdapter(sSql, Common.con1)
            da1.SelectCommand.Parameters.AddWithValue("@USER_R", UsrId)
            da1.Fill(ds)
        Else
            sSql = " Select * from tblUser where USER_R = @USER_R"
            da = New SqlDataAdapter(sSql, Common.con)
            da.SelectCommand.Parameters.AddWithValue("@USER_R", UsrId)
            da.Fill(ds)
        End If

        ' Each check editor gets the stored flag as trimmed text. A database null turns into an
        ' empty string through ToString, so a missing flag never reads as "Y".
        CheckEditComp.EditValue = ds.Tables(0).Rows(0).Item("Company").ToString.Trim
        CheckEditDept.EditValue = ds.Tables(0).Rows(0).Item("Department").ToString.Trim
        CheckEditSec.EditValue = ds.Tables(0).Rows(0).Item("Section").ToString.Trim
        CheckEditGrade.EditValue = ds.Tables(0).Rows(0).Item("Grade").ToString.Trim
        CheckEditCat.EditValue = ds.Tables(0).Rows(0).Item("Category").ToString.Trim
        CheckEditShift.EditValue = ds.Tables(0).Rows(0).Item("Shift").ToString.Trim
        CheckEditEmp.EditValue = ds.Tables(0).Rows(0).Item("Employee").ToString.Trim
        CheckEditPunchEntry.EditValue = ds.Tables(0).Rows(0).Item("Manual_Attendance").ToString.Trim
        CheckEditOverStayToOT.EditValue = ds.Tables(0).Rows(0).Item("OstoOt").ToString.Trim
        CheckEditShiftShange.EditValue = ds.Tables(0).Rows(0).Item("ShiftChange").ToString.Trim
        CheckEditHoliday.EditValue = ds.Tables(0).Rows(0).Item("HoliDay").ToString.Trim
        CheckEditLeaveMaster.EditValue = ds.Tables(0).Rows(0).Item("LeaveMaster").ToString.Trim
        CheckEditLeaveApp.EditValue = ds.Tables(0).Rows(0).Item("LeaveApplication").ToString.Trim
        CheckEditLeaveAcc.EditValue = ds.Tables(0).Rows(0).Item("LeaveAccural").ToString.Trim
        CheckEditCommonSetting.EditValue = ds.Tables(0).Rows(0).Item("TimeOfficeSetup").ToString.Trim
        CheckEditUserPre.EditValue = ds.Tables(0).Rows(0).Item("UserPrevilege").ToString.Trim
        CheckEditVerification.EditValue = ds.Tables(0).Rows(0).Item("Verification").ToString.Trim
        CheckEditEmp.EditValue = ds.Tables(0).Rows(0).Item("EmployeeSetup").ToString.Trim
        CheckEditTimeReport.EditValue = ds.Tables(0).Rows(0).Item("TimeOfficeReport").ToString.Trim
        CheckEditPayReport.EditValue = ds.Tables(0).Rows(0).Item("PayrollReport").ToString.Trim
        CheckEditAttResCre.EditValue = ds.Tables(0).Rows(0).Item("RegisterCreation").ToString.Trim
        CheckEditAttResUpd.EditValue = ds.Tables(0).Rows(0).Item("RegisterUpdation").ToString.Trim
        CheckEditBckDate.EditValue = ds.Tables(0).Rows(0).Item("BackDateProcess").ToString.Trim
        CheckEditCompAdd.EditValue = ds.Tables(0).Rows(0).Item("CompAdd").ToString.Trim
        CheckEditCompEdit.EditValue = ds.Tables(0).Rows(0).Item("CompModi").ToString.Trim
        CheckEditCompDelete.EditValue = ds.Tables(0).Rows(0).Item("CompDel").ToString.Trim
        CheckEditDeptAdd.EditValue = ds.Tables(0).Rows(0).Item("DeptAdd").ToString.Trim
        CheckEditDeptEdit.EditValue = ds.Tables(0).Rows(0).Item("DeptModi").ToString.Trim
        CheckEditDeptDelete.EditValue = ds.Tables(0).Rows(0).Item("DeptDel").ToString.Trim
        CheckEditCatAdd.EditValue = ds.Tables(0).Rows(0).Item("CatAdd").ToString.Trim
        CheckEditCatEdit.EditValue = ds.Tables(0).Rows(0).Item("CatModi").ToString.Trim
        CheckEditCatDelete.EditValue = ds.Tables(0).Rows(0).Item("CatDel").ToString.Trim
        CheckEditSecAdd.EditValue = ds.Tables(0).Rows(0).Item("SecAdd").ToString.Trim
        CheckEditSecEdit.EditValue = ds.Tables(0).Rows(0).Item("SecModi").ToString.Trim
        CheckEditSecDelete.EditValue = ds.Tables(0).Rows(0).Item("SecDel").ToString.Trim
        CheckEditGrdAdd.EditValue = ds.Tables(0).Rows(0).Item("GrdAdd").ToString.Trim
        CheckEditGrdEdit.EditValue = ds.Tables(0).Rows(0).Item("GrdModi").ToString.Trim
        CheckEditGrdDelete.EditValue = ds.Tables(0).Rows(0).Item("GrdDel").ToString.Trim
        CheckEditShiftAdd.EditValue = ds.Tables(0).Rows(0).Item("SftAdd").ToString.Trim
        CheckEditShiftEdit.EditValue = ds.Tables(0).Rows(0).Item("SftModi").ToString.Trim
        CheckEditShiftDelete.EditValue = ds.Tables(0).Rows(0).Item("SftDel").ToString.Trim
        CheckEditEmpAdd.EditValue = ds.Tables(0).Rows(0).Item("EmpAdd").ToString.Trim
        CheckEditEmpEdit.EditValue = ds.Tables(0).Rows(0).Item("EmpModi").ToString.Trim
        CheckEditEmpDelete.EditValue = ds.Tables(0).Rows(0).Item("EmpDel").ToString.Trim
        CheckEditDataMaintenance.EditValue = ds.Tables(0).Rows(0).Item("DataMaintenance").ToString.Trim
        ' The authorised branch and company values are put into the popup editors as stored text,
        ' so the bound grids can show them as selected.
        PopupContainerEditLocation.EditValue = ds.Tables(0).Rows(0).Item("Auth_Branch").ToString.Trim
        PopupContainerEditComp.EditValue = ds.Tables(0).Rows(0).Item("auth_comp").ToString.Trim
        TextEditUsr.Text = ds.Tables(0).Rows(0).Item("USER_R").ToString.Trim
        TextEditDes.Text = ds.Tables(0).Rows(0).Item("USERDESCRIPRION").ToString.Trim
        ' The stored password is put back into its box, so saving without retyping keeps the same
        ' value.
        TextEditPwd.Text = ds.Tables(0).Rows(0).Item("PASSWORD").ToString.Trim
        ' User type "H" selects the second combo entry and shows the company and branch pickers.
        ' Any other value, including empty, selects the first entry and hides them.
        If ds.Tables(0).Rows(0).Item("USERTYPE").ToString.Trim = "H" Then
            ComboBoxEdit2.SelectedIndex = 1
            PopupContainerEditLocation.Visible = True
            PopupContainerEditComp.Visible = True
        Else
            ComboBoxEdit2.SelectedIndex = 0
            PopupContainerEditLocation.Visible = False
            PopupContainerEditComp.Visible = False
        End If

        ' Module switches turn on only for an exact "Y" after trimming. For example, "y", "N" or
        ' an empty value all leave the switch off.
        If ds.Tables(0).Rows(0).Item("AutoProcess").ToString.Trim = "Y" Then
            ToggleSwitchAutoProcess.IsOn = True
        Else
            ToggleSwitchAutoProcess.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("DataProcess").ToString.Trim = "Y" Then
            ToggleSwitchDataPtrocess.IsOn = True
        Else
            ToggleSwitchDataPtrocess.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Main").ToString.Trim = "Y" Then
            ToggleSwitchMain.IsOn = True
        Else
            ToggleSwitchMain.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("V_Transaction").ToString.Trim = "Y" Then
            ToggleSwitchTransaction.IsOn = True
        Else
            ToggleSwitchTransaction.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Admin").ToString.Trim = "Y" Then
            ToggleSwitchAdmin.IsOn = True
        Else
            ToggleSwitchAdmin.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Payroll").ToString.Trim = "Y" Then
            ToggleSwitchPay.IsOn = True
        Else
            ToggleSwitchPay.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Reports").ToString.Trim = "Y" Then
            ToggleSwitchReports.IsOn = True
        Else
            ToggleSwitchReports.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Leave").ToString.Trim = "Y" Then
            ToggleSwitchLeaveMgmt.IsOn = True
        Else
            ToggleSwitchLeaveMgmt.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("canteen").ToString.Trim = "Y" Then
            ToggleSwitchCanteen.IsOn = True
        Else
            ToggleSwitchCanteen.IsOn = False
        End If
        If ds.Tables(0).Rows(0).Item("Visitor").ToString.Trim = "Y" Then
            ToggleSwitchVisitor.IsOn = True
        Else
            ToggleSwitchVisitor.IsOn = False
        End If
        ' The stored compliance flag is set here, but the load handler may still hide the switch
        ' and force it off afterwards if the licence lacks compliance.
        If ds.Tables(0).Rows(0).Item("IsCompliance").ToString.Trim = "Y" Then
            ToggleCompl.IsOn = True
        Else
            ToggleCompl.IsOn = False
        End If
        ' The device switch takes the raw column text through EditValue, like the check editors,
        ' rather than the "Y" test used for the other switches.
        ToggleSwitchDevice.EditValue = ds.Tables(0).Rows(0).Item("DeviceMgmt").ToString.Trim
        CheckEditDAdd.EditValue = ds.Tables(0).Rows(0).Item("DeviceAdd").ToString.Trim
        CheckEditDEdit.EditValue = ds.Tables(0).Rows(0).Item("DeviceModi").ToString.Trim
        CheckEditDDelete.EditValue = ds.Tables(0).Rows(0).Item("DeviceDelete").ToString.Trim
        CheckEditLogMgmt.EditValue = ds.Tables(0).Rows(0).Item("LogMgmt").ToString.Trim
        CheckEditUserSetup.EditValue = ds.Tables(0).Rows(0).Item("UserSetupTemplate").ToString.Trim
        CheckEditDBSetting.EditValue = ds.Tables(0).Rows(0).Item("DBSetting").ToString.Trim
        CheckEditSMS.EditValue = ds.Tables(0).Rows(0).Item("SMSSetting").ToString.Trim
        CheckEditBulkSMS.EditValue = ds.Tables(0).Rows(0).Item("BulkSMS").ToString.Trim
        CheckEditEmail.EditValue = ds.Tables(0).Rows(0).Item("EmailSetting").ToString.Trim
        CheckEditBackup.EditValue = ds.Tables(0).Rows(0).Item("BackUpSetting").ToString.Trim
        CheckEditParallel.EditValue = ds.Tables(0).Rows(0).Item("ParallelSetting").ToString.Trim
        CheckEditBranch.EditValue = ds.Tables(0).Rows(0).Item("Branch").ToString.Trim
        CheckEditBranchAdd.EditValue = ds.Tables(0).Rows(0).Item("BranchAdd").ToString.Trim
        CheckEditBranchEdit.EditValue = ds.Tables(0).Rows(0).Item("BranchModi").ToString.Trim
        CheckEditBranchDel.EditValue = ds.Tables(0).Rows(0).Item("BranchDel").ToString.Trim
        CheckEditMonthlyR.EditValue = ds.Tables(0).Rows(0).Item("MonthlyReport").ToString.Trim
        CheckEditDailyR.EditValue = ds.Tables(0).Rows(0).Item("DalyReport").ToString.Trim
        CheckEditLeaveR.EditValue = ds.Tables(0).Rows(0).Item("LeaveReport").ToString.Trim
        CheckEditMleaveInc.EditValue = ds.Tables(0).Rows(0).Item("LeaveAccuralAuto").ToString.Trim
        ' Tabs are enabled only once all switches hold their stored state, so each tab's enabled
        ' state matches its switch.
        visibiltyChange()
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything back.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps each rights tab in step with its module switch: a tab can be opened only while its
    ''' switch is on. Both reset and load paths call it last. Example: with Main on and Payroll off,
    ''' the master tab is enabled and the payroll tab is disabled. The canteen, visitor,
    ''' auto-process and compliance switches have no tab handled here.
    ''' </summary>
    Private Sub visibiltyChange()
        If ToggleSwitchMain.IsOn = True Then
            XtraTabMaster.PageEnabled = True
        Else
            XtraTabMaster.PageEnabled = False
        End If
        If ToggleSwitchTransaction.IsOn = True Then
            XtraTabTransaction.PageEnabled = True
        Else
            XtraTabTransaction.PageEnabled = False
        End If
        If ToggleSwitchLeaveMgmt.IsOn = True Then
            XtraTabLeave.PageEnabled = True
        Else
            XtraTabLeave.PageEnabled = False
        End If
        If ToggleSwitchPay.IsOn = True Then
            XtraTabPayroll.PageEnabled = True
        Else
            XtraTabPayroll.PageEnabled = False
        End If
        If ToggleSwitchAdmin.IsOn = True Then
            XtraTabAdmin.PageEnabled = True
        Else
            XtraTabAdmin.PageEnabled = False
        End If
        If ToggleSwitchDataPtrocess.IsOn = True Then
            XtraTabDataProcess.PageEnabled = True
        Else
            XtraTabDataProcess.PageEnabled = False
        End If
        If ToggleSwitchReports.IsOn = True Then
            XtraTabReports.PageEnabled = True
        Else
            XtraTabReports.PageEnabled = False
        End If
        ' The device tab follows the switch's IsOn state, even though the switch was filled
        ' through EditValue.
        If ToggleSwitchDevice.IsOn = True Then
            XtraTabDevice.PageEnabled = True
        Else
            XtraTabDevice.PageEnabled = False
        End If
    End Sub
End Class
