Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class XtraUserMgmtEdit
    Inherits XtraForm

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If TextEditUsr.Text = "" Then
            XtraMessageBox.Show(ulf, "<size=10>User name cannot be Empty</size>", "<size=9>Error</size>")
            TextEditUsr.Select()
            Exit Sub
        End If
        Dim usertype As String
        Dim auth_comp As String = PopupContainerEditComp.EditValue.ToString.Trim.Replace("'", "''")
        Dim auth_branch As String = PopupContainerEditLocation.EditValue.ToString.Trim.Replace("'", "''")
        If Me.ComboBoxEdit2.SelectedIndex = 1 Then
            usertype = "H"
            If PopupContainerEditComp.EditValue.ToString.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Please select Company</size>", "<size=9>Error</size>")
                PopupContainerEditComp.Select()
                Exit Sub
            End If
            If PopupContainerEditLocation.EditValue.ToString.Trim = "" Then
                XtraMessageBox.Show(ulf, "<size=10>Please select Location</size>", "<size=9>Error</size>")
                PopupContainerEditLocation.Select()
                Exit Sub
            End If
        Else
            usertype = "A"
            auth_comp = ""
            auth_branch = ""
        End If
        Dim USRNAME As String = TextEditUsr.Text.Trim
        Dim USRDESC As String = TextEditDes.Text.Trim.Replace("'", "''")
        Dim PWD As String = TextEditPwd.Text.Trim.Replace("'", "''")
        Dim AUTOPROCESS As String
        If ToggleSwitchAutoProcess.IsOn Then
            AUTOPROCESS = "Y"
        Else
            AUTOPROCESS = "N"
        End If

        Dim DATAPROCESS As String
        If ToggleSwitchDataPtrocess.IsOn Then
            DATAPROCESS = "Y"
        Else
            DATAPROCESS = "N"
        End If

        Dim MAIN As String
        If ToggleSwitchMain.IsOn Then
            MAIN = "Y"
        Else
            MAIN = "N"
        End If

        Dim V_TRANS As String
        If ToggleSwitchTransaction.IsOn Then
            V_TRANS = "Y"
        Else
            V_TRANS = "N"
        End If

        Dim ADMIN As String
        If ToggleSwitchAdmin.IsOn Then
            ADMIN = "Y"
        Else
            ADMIN = "N"
        End If

        Dim PAY As String
        If ToggleSwitchPay.IsOn Then
            PAY = "Y"
        Else
            PAY = "N"
        End If

        Dim REPORTS As String
        If ToggleSwitchReports.IsOn Then
            REPORTS = "Y"
        Else
            REPORTS = "N"
        End If


        Dim LMGT As String
        If ToggleSwitchLeaveMgmt.IsOn Then
            LMGT = "Y"
        Else
            LMGT = "N"
        End If

        Dim COMPL As String
        If ToggleCompl.IsOn Then
            COMPL = "Y"
        Else
            COMPL = "N"
        End If


        Dim COMP As String
        COMP = CheckEditComp.EditValue

        Dim DEPT As String
        DEPT = CheckEditDept.EditValue

        Dim SECT As String
        SECT = CheckEditSec.EditValue

        Dim GRADE As String
        GRADE = CheckEditGrade.EditValue

        Dim CAT As String
        CAT = CheckEditCat.EditValue

        Dim SHIFT As String
        SHIFT = CheckEditShift.EditValue

        Dim EMPLOYEE As String
        EMPLOYEE = CheckEditEmp.EditValue

        Dim VISITOR As String

        Dim REASON_CARD As String = "N"

        Dim MAN_ATTEND As String
        MAN_ATTEND = CheckEditPunchEntry.EditValue

        Dim OSTO_OT As String
        OSTO_OT = CheckEditOverStayToOT.EditValue

        Dim SHIFT_CHANGE As String
        SHIFT_CHANGE = CheckEditShiftShange.EditValue

        Dim HOLIDAY As String
        HOLIDAY = CheckEditHoliday.EditValue

        Dim LEAVE_MASTER As String
        LEAVE_MASTER = CheckEditLeaveMaster.EditValue

        Dim LEAVE_APPLICATION As String
        LEAVE_APPLICATION = CheckEditLeaveApp.EditValue

        Dim LEAVE_ACCURAL As String
        LEAVE_ACCURAL = CheckEditLeaveAcc.EditValue

        Dim LEAVE_ACCURAL_AUTO As String
        LEAVE_ACCURAL_AUTO = CheckEditMleaveInc.EditValue

        Dim SHIFT_SETTING As String
        SHIFT_SETTING = CheckEditCommonSetting.EditValue

        Dim USER_PREVILEGE As String
        USER_PREVILEGE = CheckEditUserPre.EditValue

        Dim VERIFICATION As String
        VERIFICATION = CheckEditVerification.EditValue

        Dim INS_SET As String = "Y"

        Dim EMP_SET As String
        EMP_SET = CheckEditEmp.EditValue

        Dim AREAR_ENT As String = "N"

        Dim ADV_LOAN As String = "N"

        Dim FORM16 As String = "N"

        Dim FORM16_RET As String = "N"

        Dim FORMULA As String = "N"

        Dim PAY_SET As String = "N"

        Dim LOAN_ADJ As String = "N"

        Dim TIME_REPORT As String
        TIME_REPORT = CheckEditTimeReport.EditValue

        Dim VISITOR_REPORT As String = "N"

        Dim PAY_REPORT As String
        PAY_REPORT = CheckEditPayReport.EditValue

        Dim REG_CRE As String
        REG_CRE = CheckEditAttResCre.EditValue

        Dim REG_UPD As String
        REG_UPD = CheckEditAttResUpd.EditValue

        Dim BCKDATE_PRCS As String
        BCKDATE_PRCS = CheckEditBckDate.EditValue

        Dim REPROCESS As String = "Y"

        Dim COMP_ADD As String
        COMP_ADD = CheckEditCompAdd.EditValue

        Dim COMP_MODI As String
        COMP_MODI = CheckEditCompEdit.EditValue

        Dim COMP_DEL As String
        COMP_DEL = CheckEditCompDelete.EditValue

        Dim DEPT_ADD As String
        DEPT_ADD = CheckEditDeptAdd.EditValue

        Dim DEPT_MODI As String
        DEPT_MODI = CheckEditDeptEdit.EditValue

        Dim DEPT_DEL As String
        DEPT_DEL = CheckEditDeptDelete.EditValue

        Dim CAT_ADD As String
        CAT_ADD = CheckEditCatAdd.EditValue

        Dim CAT_MODI As String
        CAT_MODI = CheckEditCatEdit.EditValue

        Dim CAT_DEL As String
        CAT_DEL = CheckEditCatDelete.EditValue

        Dim SEC_ADD As String
        SEC_ADD = CheckEditSecAdd.EditValue

        Dim SEC_MODI As String
        SEC_MODI = CheckEditSecEdit.EditValue

        Dim SEC_DEL As String
        SEC_DEL = CheckEditSecDelete.EditValue

        Dim GRD_ADD As String
        GRD_ADD = CheckEditGrdAdd.EditValue

        Dim GRD_MODI As String
        GRD_MODI = CheckEditGrdEdit.EditValue

        Dim GRD_DEL As String
        GRD_DEL = CheckEditGrdDelete.EditValue

        Dim SFT_ADD As String
        SFT_ADD = CheckEditShiftAdd.EditValue

        Dim SFT_MODI As String
        SFT_MODI = CheckEditShiftEdit.EditValue

        Dim SFT_DEL As String
        SFT_DEL = CheckEditShiftDelete.EditValue

        Dim EMP_ADD As String
        EMP_ADD = CheckEditEmpAdd.EditValue

        Dim EMP_MODI As String
        EMP_MODI = CheckEditEmpEdit.EditValue

        Dim EMP_DEL As String
        EMP_DEL = CheckEditEmpDelete.EditValue

        Dim DATA_MAINT As String
        DATA_MAINT = CheckEditDataMaintenance.EditValue

        'Canteen
        Dim CANTEEN As String
        If ToggleSwitchCanteen.IsOn Then
            CANTEEN = "Y"
        Else
            CANTEEN = "N"
        End If

        If ToggleSwitchVisitor.IsOn Then
            VISITOR = "Y"
        Else
            VISITOR = "N"
        End If

        'Device
        Dim DEVICE As String = ToggleSwitchDevice.EditValue
        Dim DEVICEADD As String = CheckEditDAdd.EditValue
        Dim DEVICEEDIT As String = CheckEditDEdit.EditValue
        Dim DEVICEDEL As String = CheckEditDDelete.EditValue
        Dim LOG_DATE2 As String = CheckEditLogMgmt.EditValue
        Dim LOG_DATE3 As String = CheckEditUserSetup.EditValue
        Dim LOG_DATE4 As String = CheckEditDBSetting.EditValue
        Dim LOG_DATE5 As String = CheckEditSMS.EditValue
        Dim LOG_DATE6 As String = CheckEditBulkSMS.EditValue
        Dim LOG_DATE7 As String = CheckEditEmail.EditValue
        Dim LOG_DATE8 As String = CheckEditBackup.EditValue
        Dim LOG_DATE9 As String = CheckEditParallel.EditValue
        Dim LOG_DATE10 As String = CheckEditBranch.EditValue
        Dim LOG_DATE11 As String = CheckEditBranchAdd.EditValue
        Dim LOG_DATE12 As String = CheckEditBranchEdit.EditValue
        Dim LOG_DATE13 As String = CheckEditBranchDel.EditValue
        Dim LOG_DATE14 As String = CheckEditMonthlyR.EditValue
        Dim LOG_DATE15 As String = CheckEditDailyR.EditValue
        Dim LOG_DATE16 As String = CheckEditLeaveR.EditValue

        Dim cmdtext As String
        Dim logText As String
        If UsrId = "" Then
            cmdtext = "Insert into tblUser ([USER_R],[USERDESCRIPRION],[PASSWORD],[AutoProcess],[DataProcess],[Main],[V_Transaction],[Admin],[Payroll],[Reports],[Leave],[Company],[Department],[Section],[Grade],[Category] ,[Shift] ,[Employee] ,[Visitor] ,[Reason_Card] ,[Manual_Attendance] ,[OstoOt] ,[ShiftChange] ,[HoliDay] ,[LeaveMaster] ,[LeaveApplication] ,[LeaveAccural] ,[LeaveAccuralAuto] ,[TimeOfficeSetup] ,[UserPrevilege] ,[Verification],[InstallationSetup] ,[EmployeeSetup] ,[ArearEntry] ,[Advance_Loan],[Form16] ,[Form16Return] ,[payrollFormula] ,[PayrollSetup] ,[LoanAdjustment] ,[TimeOfficeReport] ,[VisitorReport] ,[PayrollReport] ,[RegisterCreation] ,[RegisterUpdation] ,[BackDateProcess] ,[ReProcess] ,[CompAdd] ,[CompModi] ,[CompDel] ,[DeptAdd] ,[DeptModi] ,[DeptDel] ,[CatAdd] ,[CatModi] ,[CatDel] ,[SecAdd] ,[SecModi] ,[SecDel] ,[GrdAdd] ,[GrdModi] ,[GrdDel] ,[SftAdd] ,[SftModi] ,[SftDel] ,[EmpAdd] ,[EmpModi] ,[EmpDel] ,[DataMaintenance],[auth_comp], [Auth_Branch],[USERTYPE], [Canteen],[DeviceMgmt],[LogMgmt],[UserSetupTemplate],[DBSetting],[SMSSetting],[BulkSMS],[EmailSetting],[BackUpSetting],[ParallelSetting],[Branch],[BranchAdd],[BranchModi],[BranchDel],[MonthlyReport],[DalyReport],[LeaveReport],[DeviceAdd],[DeviceModi],[DeviceDelete],[IsCompliance]) " & _
                "values(  '" & USRNAME.Replace("'", "''") & "','" & USRDESC + "', '" + PWD + "', '" + AUTOPROCESS + "', '" + DATAPROCESS + "', '" + MAIN + "', '" + V_TRANS + "', '" + ADMIN + "', '" + PAY + "', '" & REPORTS & "', '" & LMGT & "', '" & COMP & "', '" & DEPT & "', '" & SECT & "', '" & GRADE & "', '" & CAT & "', '" & SHIFT & "', '" & EMPLOYEE & "', '" & VISITOR & "', '" & REASON_CARD & "', '" & MAN_ATTEND & "', '" & OSTO_OT & "', '" & SHIFT_CHANGE & "', '" & HOLIDAY & "', '" & LEAVE_MASTER & "', '" & LEAVE_APPLICATION & "', '" & LEAVE_ACCURAL & "', '" & LEAVE_ACCURAL_AUTO & "', '" & SHIFT_SETTING & "', '" & USER_PREVILEGE & "', '" & VERIFICATION & "', '" & INS_SET & "', '" & EMP_SET & "', '" & AREAR_ENT & "', '" & ADV_LOAN & "', '" & FORM16 & "', '" & FORM16_RET & "', '" & FORMULA & "', '" & PAY_SET & "', '" & LOAN_ADJ & "', '" & TIME_REPORT & "', '" & VISITOR_REPORT & "', '" & PAY_REPORT & "', '" & REG_CRE & "', '" & REG_UPD & "', '" & BCKDATE_PRCS & "', '" & REPROCESS & "', '" & COMP_ADD & "', '" & COMP_MODI & "', '" & COMP_DEL & "', '" & DEPT_ADD & "', '" & DEPT_MODI & "', '" & DEPT_DEL & "', '" & CAT_ADD & "', '" & CAT_MODI & "', '" & CAT_DEL & "', '" & SEC_ADD & "', '" & SEC_MODI & "', '" & SEC_DEL & "', '" & GRD_ADD & "', '" & GRD_MODI & "', '" & GRD_DEL & "', '" & SFT_ADD & "', '" & SFT_MODI & "', '" & SFT_DEL & "', '" & EMP_ADD & "', '" & EMP_MODI & "', '" & EMP_DEL & "', '" & DATA_MAINT & "','" & auth_comp & "','" & auth_branch & "','" & usertype & "','" & CANTEEN & "' ,'" & DEVICE & "','" & LOG_DATE2 & "','" & LOG_DATE3 & "','" & LOG_DATE4 & "','" & LOG_DATE5 & "','" & LOG_DATE6 & "','" & LOG_DATE7 & "','" & LOG_DATE8 & "','" & LOG_DATE9 & "','" & LOG_DATE10 & "','" & LOG_DATE11 & "','" & LOG_DATE12 & "','" & LOG_DATE13 & "','" & LOG_DATE14 & "','" & LOG_DATE15 & "','" & LOG_DATE16 & "','" & DEVICEADD & "','" & DEVICEEDIT & "','" & DEVICEDEL & "','" & COMPL & "')"
            logText = "User Add; User Name:" & USRNAME
        Else
            cmdtext = "update tblUser set [USERDESCRIPRION]='" + USRDESC + "', [PASSWORD]='" + PWD + "', [AutoProcess]='" + AUTOPROCESS + "', [DataProcess]='" + DATAPROCESS + "', [Main]='" + MAIN + "', [V_Transaction]='" + V_TRANS + "', [Admin]='" + ADMIN + "', [Payroll]='" + PAY + "', [Reports]='" & REPORTS & "', [Leave]='" & LMGT & "', [Company]='" & COMP & "', [Department]='" & DEPT & "', [Section]='" & SECT & "', [Grade]='" & GRADE & "', [Category]='" & CAT & "', [Shift]='" & SHIFT & "', [Employee]='" & EMPLOYEE & "', [Visitor]='" & VISITOR & "', [Reason_Card]='" & REASON_CARD & "', [Manual_Attendance]='" & MAN_ATTEND & "', [OstoOt]='" & OSTO_OT & "', [ShiftChange]='" & SHIFT_CHANGE & "', [HoliDay]='" & HOLIDAY & "', [LeaveMaster]='" & LEAVE_MASTER & "', [LeaveApplication]='" & LEAVE_APPLICATION & "', [LeaveAccural]='" & LEAVE_ACCURAL & "', [LeaveAccuralAuto]='" & LEAVE_ACCURAL_AUTO & "', [TimeOfficeSetup]='" & SHIFT_SETTING & "', [UserPrevilege]='" & USER_PREVILEGE & "', [Verification]='" & VERIFICATION & "', [InstallationSetup]='" & INS_SET & "', [EmployeeSetup]='" & EMP_SET & "', [ArearEntry]='" & AREAR_ENT & "', [Advance_Loan]='" & ADV_LOAN & "', [Form16]='" & FORM16 & "', [Form16Return]='" & FORM16_RET & "', [payrollFormula]='" + FORMULA & "', [PayrollSetup]='" & PAY_SET & "', [LoanAdjustment]='" & LOAN_ADJ & "', [TimeOfficeReport]='" & TIME_REPORT & "', [VisitorReport]='" & VISITOR_REPORT & "', [PayrollReport]='" & PAY_REPORT & "', [RegisterCreation]='" & REG_CRE & "', [RegisterUpdation]='" & REG_UPD & "', [BackDateProcess]='" & BCKDATE_PRCS & "', [ReProcess]='" & REPROCESS & "', [CompAdd]='" & COMP_ADD & "', [CompModi]='" & COMP_MODI & "', [CompDel]='" & COMP_DEL & "', [DeptAdd]='" & DEPT_ADD & "', [DeptModi]='" & DEPT_MODI & "', [DeptDel]='" & DEPT_DEL & "', [CatAdd]='" & CAT_ADD & "', [CatModi]='" & CAT_MODI & "', [CatDel]='" & CAT_DEL & "', [SecAdd]='" & SEC_ADD & "', [SecModi]='" & SEC_MODI & "', [SecDel]='" & SEC_DEL & "', [GrdAdd]='" & GRD_ADD & "', [GrdModi]='" & GRD_MODI & "', [GrdDel]='" & GRD_DEL & "', [SftAdd]='" & SFT_ADD & "', [SftModi]='" & SFT_MODI & "', [SftDel]='" & SFT_DEL & "', [EmpAdd]='" & EMP_ADD & "', [EmpModi]='" & EMP_MODI & "', [EmpDel]='" & EMP_DEL & "', [DataMaintenance]='" & DATA_MAINT & "', Auth_Branch='" & auth_branch & "', auth_comp='" & auth_comp & "', USERTYPE='" & usertype & "', [Canteen]='" & CANTEEN & "',[DeviceMgmt]='" & DEVICE & "',[LogMgmt]='" & LOG_DATE2 & "' ,[UserSetupTemplate]='" & LOG_DATE3 & "' ,[DBSetting]='" & LOG_DATE4 & "' ,[SMSSetting]='" & LOG_DATE5 & "',[BulkSMS]='" & LOG_DATE6 & "' ,[EmailSetting]='" & LOG_DATE7 & "' ,[BackUpSetting]='" & LOG_DATE8 & "' ,[ParallelSetting]='" & LOG_DATE9 & "' ,[Branch]='" & LOG_DATE10 & "' ,[BranchAdd]='" & LOG_DATE11 & "',[BranchModi]='" & LOG_DATE12 & "' ,[BranchDel]='" & LOG_DATE13 & "' ,[MonthlyReport]='" & LOG_DATE14 & "' ,[DalyReport]='" & LOG_DATE15 & "' ,[LeaveReport]='" & LOG_DATE16 & "' ,[DeviceAdd]='" & DEVICEADD & "' ,[DeviceModi]='" & DEVICEEDIT & "',[DeviceDelete]='" & DEVICEDEL & "',[IsCompliance]='" & COMPL & "' where [USER_R]='" & TextEditUsr.Text.Trim.Replace("'", "''") & "'"
            logText = "User Edit; User Name:" & USRNAME
        End If

        If servername = "Access" Then
            If con1.State <> ConnectionState.Open Then
                con1.Open()
            End If
            cmd1 = New OleDbCommand(cmdtext, con1)
            Try
                cmd1.ExecuteNonQuery()
            Finally
                cmd1.Dispose()
                If con1.State <> ConnectionState.Closed Then
                    con1.Close()
                End If
            End Try
        Else
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If
            cmd = New SqlCommand(cmdtext, con)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As SqlException
                XtraMessageBox.Show(ulf, "<size=10>" & ex.Message & "</size>", "<size=9>Error</size>")
                Exit Sub
            Finally
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
            End Try
        End If
        LogPost(logText)

        If UsrId = USER_R Then
            XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly. Application will Restart Now.</size>", "<size=9>Success</size>")
            If Application.OpenForms.OfType(Of XtraRealTimePunches).Any Then
                XtraRealTimePunches.Close()
                XtraRealTimePunchesUltra.Close()
            End If
            Application.Exit()
            System.Diagnostics.Process.Start(Application.ExecutablePath)
        Else
            XtraMessageBox.Show(ulf, "<size=10>Saved Successfuly</size>", "<size=9>Success</size>")
        End If
        Me.Close()

    End Sub

    Private Sub ToggleSwitchMain_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchMain.Toggled

        visibiltyChange()

    End Sub

    Private Sub ToggleSwitchTransaction_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchTransaction.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchDataPtrocess_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchDataPtrocess.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchLeaveMgmt_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchLeaveMgmt.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchPay_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchPay.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchAdmin_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchAdmin.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchAutoProcess_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchAutoProcess.Toggled
        visibiltyChange()
    End Sub

    Private Sub ToggleSwitchReports_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchReports.Toggled
        visibiltyChange()
    End Sub

    Private Sub PopupContainerEditComp_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEditComp.QueryResultValue

        Dim rowHandles As Integer() = Me.GridViewComp.GetSelectedRows()
        Dim sb As New StringBuilder()
        For Each rowHandle As Integer In rowHandles
            Dim row As DataRowView = CType(Me.GridViewComp.GetRow(rowHandle), DataRowView)
            If sb.ToString().Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(row("COMPANYCODE"))
        Next rowHandle
        e.Value = sb.ToString()


    End Sub

    Private Sub PopupContainerEditComp_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PopupContainerEditComp.QueryPopUp

        Dim val As Object = PopupContainerEditComp.EditValue
        If val Is Nothing Then
            GridViewComp.ClearSelection()
            Return
        End If
        Dim values() As String = val.ToString.Split(","c)
        For Each item As String In values
            Dim v = item
            If v.Trim.Length = 1 Then
                v = v.Trim & "  "
            ElseIf v.Trim.Length = 2 Then
                v = v.Trim & " "
            End If
            Dim selectedRowHandle As Integer = GridViewComp.LocateByValue("COMPANYCODE", v.Trim)
            GridViewComp.SelectRow(selectedRowHandle)
        Next item


    End Sub

    Private Sub PopupContainerEditLocation_QueryResultValue(sender As Object, e As QueryResultValueEventArgs) Handles PopupContainerEditLocation.QueryResultValue

        Dim rowHandles As Integer() = Me.GridViewBranch.GetSelectedRows()
        Dim sb As New StringBuilder()
        For Each rowHandle As Integer In rowHandles
            Dim row As DataRowView = CType(Me.GridViewBranch.GetRow(rowHandle), DataRowView)
            If sb.ToString().Length > 0 Then
                sb.Append(", ")
            End If
            sb.Append(row("BRANCHCODE"))
        Next rowHandle
        e.Value = sb.ToString()


    End Sub

    Private Sub PopupContainerEditLocation_QueryPopUp(sender As Object, e As CancelEventArgs) Handles PopupContainerEditLocation.QueryPopUp

        Dim val As Object = PopupContainerEditLocation.EditValue
        If val Is Nothing Then
            GridViewBranch.ClearSelection()
            Return
        End If
        Dim values() As String = val.ToString.Split(","c)
        For Each item As String In values
            Dim v = item
            If v.Trim.Length = 1 Then
                v = v.Trim & "  "
            ElseIf v.Trim.Length = 2 Then
                v = v.Trim & " "
            End If
            Dim selectedRowHandle As Integer = GridViewBranch.LocateByValue("BRANCHCODE", v.Trim)
            GridViewBranch.SelectRow(selectedRowHandle)
        Next item

    End Sub

    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged

        If ComboBoxEdit2.SelectedIndex = 0 Then
            PopupContainerEditComp.Visible = False
            PopupContainerEditLocation.Visible = False
            LabelControl13.Visible = False
            LabelControl14.Visible = False
        ElseIf ComboBoxEdit2.SelectedIndex = 1 Then
            PopupContainerEditComp.Visible = True
            PopupContainerEditLocation.Visible = True
            LabelControl13.Visible = True
            LabelControl14.Visible = True
        End If

    End Sub

    Private Sub CheckEditMarlAll_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditMarlAll.CheckedChanged

        If CheckEditMarlAll.Checked = True Then
            CheckEditMarlAll.Text = "Unmark All"
            CheckEditComp.Checked = True
            CheckEditCompAdd.Checked = True
            CheckEditCompEdit.Checked = True
            CheckEditCompDelete.Checked = True
            CheckEditDept.Checked = True
            CheckEditDeptAdd.Checked = True
            CheckEditDeptEdit.Checked = True
            CheckEditDeptDelete.Checked = True
            CheckEditSec.Checked = True
            CheckEditSecAdd.Checked = True
            CheckEditSecEdit.Checked = True
            CheckEditSecDelete.Checked = True
            CheckEditGrade.Checked = True
            CheckEditGrdAdd.Checked = True
            CheckEditGrdEdit.Checked = True
            CheckEditGrdDelete.Checked = True
            CheckEditCat.Checked = True
            CheckEditCatEdit.Checked = True
            CheckEditCatAdd.Checked = True
            CheckEditCatDelete.Checked = True
            CheckEditShift.Checked = True
            CheckEditShiftAdd.Checked = True
            CheckEditShiftEdit.Checked = True
            CheckEditShiftDelete.Checked = True
            CheckEditEmp.Checked = True
            CheckEditEmpAdd.Checked = True
            CheckEditEmpEdit.Checked = True
            CheckEditEmpDelete.Checked = True
            CheckEditBranch.Checked = True
            CheckEditBranchAdd.Checked = True
            CheckEditBranchEdit.Checked = True
            CheckEditBranchDel.Checked = True
        Else
            CheckEditMarlAll.Text = "Mark All"
            CheckEditComp.Checked = False
            CheckEditCompAdd.Checked = False
            CheckEditCompEdit.Checked = False
            CheckEditCompDelete.Checked = False
            CheckEditDept.Checked = False
            CheckEditDeptAdd.Checked = False
            CheckEditDeptEdit.Checked = False
            CheckEditDeptDelete.Checked = False
            CheckEditSec.Checked = False
            CheckEditSecAdd.Checked = False
            CheckEditSecEdit.Checked = False
            CheckEditSecDelete.Checked = False
            CheckEditGrade.Checked = False
            CheckEditGrdAdd.Checked = False
            CheckEditGrdEdit.Checked = False
            CheckEditGrdDelete.Checked = False
            CheckEditCat.Checked = False
            CheckEditCatEdit.Checked = False
            CheckEditCatAdd.Checked = False
            CheckEditCatDelete.Checked = False
            CheckEditShift.Checked = False
            CheckEditShiftAdd.Checked = False
            CheckEditShiftEdit.Checked = False
            CheckEditShiftDelete.Checked = False
            CheckEditEmp.Checked = False
            CheckEditEmpAdd.Checked = False
            CheckEditEmpEdit.Checked = False
            CheckEditEmpDelete.Checked = False
            CheckEditBranch.Checked = False
            CheckEditBranchAdd.Checked = False
            CheckEditBranchEdit.Checked = False
            CheckEditBranchDel.Checked = False
        End If
    End Sub

    Private Sub ToggleSwitchDevice_Toggled(sender As Object, e As EventArgs) Handles ToggleSwitchDevice.Toggled
        visibiltyChange()
    End Sub


End Class
