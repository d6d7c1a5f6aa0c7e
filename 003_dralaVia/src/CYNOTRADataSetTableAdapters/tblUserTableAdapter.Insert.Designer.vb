Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class tblUserTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal USER_R As String,  _
                    ByVal USERDESCRIPRION As String,  _
                    ByVal PASSWORD As String,  _
                    ByVal AutoProcess As String,  _
                    ByVal DataProcess As String,  _
                    ByVal Main As String,  _
                    ByVal V_Transaction As String,  _
                    ByVal Admin As String,  _
                    ByVal Payroll As String,  _
                    ByVal Reports As String,  _
                    ByVal Leave As String,  _
                    ByVal Company As String,  _
                    ByVal Department As String,  _
                    ByVal Section As String,  _
                    ByVal Grade As String,  _
                    ByVal Category As String,  _
                    ByVal Shift As String,  _
                    ByVal Employee As String,  _
                    ByVal Visitor As String,  _
                    ByVal Reason_Card As String,  _
                    ByVal Manual_Attendance As String,  _
                    ByVal OstoOt As String,  _
                    ByVal ShiftChange As String,  _
                    ByVal HoliDay As String,  _
                    ByVal LeaveMaster As String,  _
                    ByVal LeaveApplication As String,  _
                    ByVal LeaveAccural As String,  _
                    ByVal LeaveAccuralAuto As String,  _
                    ByVal TimeOfficeSetup As String,  _
                    ByVal UserPrevilege As String,  _
                    ByVal Verification As String,  _
                    ByVal InstallationSetup As String,  _
                    ByVal EmployeeSetup As String,  _
                    ByVal ArearEntry As String,  _
                    ByVal Advance_Loan As String,  _
                    ByVal Form16 As String,  _
                    ByVal Form16Return As String,  _
                    ByVal payrollFormula As String,  _
                    ByVal PayrollSetup As String,  _
                    ByVal LoanAdjustment As String,  _
                    ByVal TimeOfficeReport As String,  _
                    ByVal VisitorReport As String,  _
                    ByVal PayrollReport As String,  _
                    ByVal RegisterCreation As String,  _
                    ByVal RegisterUpdation As String,  _
                    ByVal BackDateProcess As String,  _
                    ByVal ReProcess As String,  _
                    ByVal OTCAL As String,  _
                    ByVal auth_comp As String,  _
                    ByVal Auth_dept As String,  _
                    ByVal USERTYPE As String,  _
                    ByVal paycode As String,  _
                    ByVal CompAdd As String,  _
                    ByVal CompModi As String,  _
                    ByVal CompDel As String,  _
                    ByVal DeptAdd As String,  _
                    ByVal DeptModi As String,  _
                    ByVal DeptDel As String,  _
                    ByVal CatAdd As String,  _
                    ByVal CatModi As String,  _
                    ByVal CatDel As String,  _
                    ByVal SecAdd As String,  _
                    ByVal SecModi As String,  _
                    ByVal SecDel As String,  _
                    ByVal GrdAdd As String,  _
                    ByVal GrdModi As String,  _
                    ByVal GrdDel As String,  _
                    ByVal SftAdd As String,  _
                    ByVal SftModi As String,  _
                    ByVal SftDel As String,  _
                    ByVal EmpAdd As String,  _
                    ByVal EmpModi As String,  _
                    ByVal EmpDel As String,  _
                    ByVal DataMaintenance As String,  _
                    ByVal LastModifiedBy As String,  _
                    ByVal LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            If (USER_R Is Nothing) Then
                Throw New Global.System.ArgumentNullException("USER_R")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(USER_R, String)
            End If
            If (USERDESCRIPRION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(USERDESCRIPRION, String)
            End If
            If (PASSWORD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PASSWORD, String)
            End If
            If (AutoProcess Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(AutoProcess, String)
            End If
            If (DataProcess Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(DataProcess, String)
            End If
            If (Main Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Main, String)
            End If
            If (V_Transaction Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(V_Transaction, String)
            End If
            If (Admin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Admin, String)
            End If
            If (Payroll Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Payroll, String)
            End If
            If (Reports Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Reports, String)
            End If
            If (Leave Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Leave, String)
            End If
            If (Company Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Company, String)
            End If
            If (Department Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Department, String)
            End If
            If (Section Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Section, String)
            End If
            If (Grade Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Grade, String)
            End If
            If (Category Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Category, String)
            End If
            If (Shift Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Shift, String)
            End If
            If (Employee Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Employee, String)
            End If
            If (Visitor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Visitor, String)
            End If
            If (Reason_Card Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Reason_Card, String)
            End If
            If (Manual_Attendance Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Manual_Attendance, String)
            End If
            If (OstoOt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(OstoOt, String)
            End If
            If (ShiftChange Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ShiftChange, String)
            End If
            If (HoliDay Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(HoliDay, String)
            End If
            If (LeaveMaster Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(LeaveMaster, String)
            End If
            If (LeaveApplication Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(LeaveApplication, String)
            End If
            If (LeaveAccural Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(LeaveAccural, String)
            End If
            If (LeaveAccuralAuto Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(LeaveAccuralAuto, String)
            End If
            If (TimeOfficeSetup Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(TimeOfficeSetup, String)
            End If
            If (UserPrevilege Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(UserPrevilege, String)
            End If
            If (Verification Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Verification, String)
            End If
            If (InstallationSetup Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(InstallationSetup, String)
            End If
            If (EmployeeSetup Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(EmployeeSetup, String)
            End If
            If (ArearEntry Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(ArearEntry, String)
            End If
            If (Advance_Loan Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Advance_Loan, String)
            End If
            If (Form16 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Form16, String)
            End If
            If (Form16Return Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Form16Return, String)
            End If
            If (payrollFormula Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(payrollFormula, String)
            End If
            If (PayrollSetup Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(PayrollSetup, String)
            End If
            If (LoanAdjustment Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(LoanAdjustment, String)
            End If
            If (TimeOfficeReport Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(TimeOfficeReport, String)
            End If
            If (VisitorReport Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(VisitorReport, String)
            End If
            If (PayrollReport Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(PayrollReport, String)
            End If
            If (RegisterCreation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(RegisterCreation, String)
            End If
            If (RegisterUpdation Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(RegisterUpdation, String)
            End If
            If (BackDateProcess Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(BackDateProcess, String)
            End If
            If (ReProcess Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(ReProcess, String)
            End If
            If (OTCAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(OTCAL, String)
            End If
            If (auth_comp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(auth_comp, String)
            End If
            If (Auth_dept Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Auth_dept, String)
            End If
            If (USERTYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(USERTYPE, String)
            End If
            If (paycode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(paycode, String)
            End If
            If (CompAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(CompAdd, String)
            End If
            If (CompModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(CompModi, String)
            End If
            If (CompDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(CompDel, String)
            End If
            If (DeptAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(DeptAdd, String)
            End If
            If (DeptModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(DeptModi, String)
            End If
            If (DeptDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(DeptDel, String)
            End If
            If (CatAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(CatAdd, String)
            End If
            If (CatModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(CatModi, String)
            End If
            If (CatDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(CatDel, String)
            End If
            If (SecAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(SecAdd, String)
            End If
            If (SecModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(SecModi, String)
            End If
            If (SecDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(SecDel, String)
            End If
            If (GrdAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(GrdAdd, String)
            End If
            If (GrdModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(GrdModi, String)
            End If
            If (GrdDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(GrdDel, String)
            End If
            If (SftAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(SftAdd, String)
            End If
            If (SftModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(SftModi, String)
            End If
            If (SftDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(SftDel, String)
            End If
            If (EmpAdd Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(EmpAdd, String)
            End If
            If (EmpModi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(EmpModi, String)
            End If
            If (EmpDel Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(EmpDel, String)
            End If
            If (DataMaintenance Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(DataMaintenance, String)
            End If
            If (LastModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(LastModifiedBy, String)
            End If
            If (LastModifiedDate.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(LastModifiedDate.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
