Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblUser1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUser1Row)

        Friend Sub InitVars()
            Me.columnUSER_R = MyBase.Columns("USER_R")
            Me.columnUSERDESCRIPRION = MyBase.Columns("USERDESCRIPRION")
            Me.columnPASSWORD = MyBase.Columns("PASSWORD")
            Me.columnAutoProcess = MyBase.Columns("AutoProcess")
            Me.columnDataProcess = MyBase.Columns("DataProcess")
            Me.columnMain = MyBase.Columns("Main")
            Me.columnV_Transaction = MyBase.Columns("V_Transaction")
            Me.columnAdmin = MyBase.Columns("Admin")
            Me.columnPayroll = MyBase.Columns("Payroll")
            Me.columnReports = MyBase.Columns("Reports")
            Me.columnLeave = MyBase.Columns("Leave")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnDepartment = MyBase.Columns("Department")
            Me.columnSection = MyBase.Columns("Section")
            Me.columnGrade = MyBase.Columns("Grade")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnEmployee = MyBase.Columns("Employee")
            Me.columnVisitor = MyBase.Columns("Visitor")
            Me.columnReason_Card = MyBase.Columns("Reason_Card")
            Me.columnManual_Attendance = MyBase.Columns("Manual_Attendance")
            Me.columnOstoOt = MyBase.Columns("OstoOt")
            Me.columnShiftChange = MyBase.Columns("ShiftChange")
            Me.columnHoliDay = MyBase.Columns("HoliDay")
            Me.columnLeaveMaster = MyBase.Columns("LeaveMaster")
            Me.columnLeaveApplication = MyBase.Columns("LeaveApplication")
            Me.columnLeaveAccural = MyBase.Columns("LeaveAccural")
            Me.columnLeaveAccuralAuto = MyBase.Columns("LeaveAccuralAuto")
            Me.columnTimeOfficeSetup = MyBase.Columns("TimeOfficeSetup")
            Me.columnUserPrevilege = MyBase.Columns("UserPrevilege")
            Me.columnVerification = MyBase.Columns("Verification")
            Me.columnInstallationSetup = MyBase.Columns("InstallationSetup")
            Me.columnEmployeeSetup = MyBase.Columns("EmployeeSetup")
            Me.columnArearEntry = MyBase.Columns("ArearEntry")
            Me.columnAdvance_Loan = MyBase.Columns("Advance_Loan")
            Me.columnForm16 = MyBase.Columns("Form16")
            Me.columnForm16Return = MyBase.Columns("Form16Return")
            Me.columnpayrollFormula = MyBase.Columns("payrollFormula")
            Me.columnPayrollSetup = MyBase.Columns("PayrollSetup")
            Me.columnLoanAdjustment = MyBase.Columns("LoanAdjustment")
            Me.columnTimeOfficeReport = MyBase.Columns("TimeOfficeReport")
            Me.columnVisitorReport = MyBase.Columns("VisitorReport")
            Me.columnPayrollReport = MyBase.Columns("PayrollReport")
            Me.columnRegisterCreation = MyBase.Columns("RegisterCreation")
            Me.columnRegisterUpdation = MyBase.Columns("RegisterUpdation")
            Me.columnBackDateProcess = MyBase.Columns("BackDateProcess")
            Me.columnReProcess = MyBase.Columns("ReProcess")
            Me.columnOTCAL = MyBase.Columns("OTCAL")
            Me.columnauth_comp = MyBase.Columns("auth_comp")
            Me.columnAuth_dept = MyBase.Columns("Auth_dept")
            Me.columnUSERTYPE = MyBase.Columns("USERTYPE")
            Me.columnpaycode = MyBase.Columns("paycode")
            Me.columnCompAdd = MyBase.Columns("CompAdd")
            Me.columnCompModi = MyBase.Columns("CompModi")
            Me.columnCompDel = MyBase.Columns("CompDel")
            Me.columnDeptAdd = MyBase.Columns("DeptAdd")
            Me.columnDeptModi = MyBase.Columns("DeptModi")
            Me.columnDeptDel = MyBase.Columns("DeptDel")
            Me.columnCatAdd = MyBase.Columns("CatAdd")
            Me.columnCatModi = MyBase.Columns("CatModi")
            Me.columnCatDel = MyBase.Columns("CatDel")
            Me.columnSecAdd = MyBase.Columns("SecAdd")
            Me.columnSecModi = MyBase.Columns("SecModi")
            Me.columnSecDel = MyBase.Columns("SecDel")
            Me.columnGrdAdd = MyBase.Columns("GrdAdd")
            Me.columnGrdModi = MyBase.Columns("GrdModi")
            Me.columnGrdDel = MyBase.Columns("GrdDel")
            Me.columnSftAdd = MyBase.Columns("SftAdd")
            Me.columnSftModi = MyBase.Columns("SftModi")
            Me.columnSftDel = MyBase.Columns("SftDel")
            Me.columnEmpAdd = MyBase.Columns("EmpAdd")
            Me.columnEmpModi = MyBase.Columns("EmpModi")
            Me.columnEmpDel = MyBase.Columns("EmpDel")
            Me.columnDataMaintenance = MyBase.Columns("DataMaintenance")
        End Sub

        Private Sub InitClass()
            Me.columnUSER_R = New Global.System.Data.DataColumn("USER_R", GetType(String))
            MyBase.Columns.Add(Me.columnUSER_R)
            Me.columnUSERDESCRIPRION = New Global.System.Data.DataColumn("USERDESCRIPRION", GetType(String))
            MyBase.Columns.Add(Me.columnUSERDESCRIPRION)
            Me.columnPASSWORD = New Global.System.Data.DataColumn("PASSWORD", GetType(String))
            MyBase.Columns.Add(Me.columnPASSWORD)
            Me.columnAutoProcess = New Global.System.Data.DataColumn("AutoProcess", GetType(String))
            MyBase.Columns.Add(Me.columnAutoProcess)
            Me.columnDataProcess = New Global.System.Data.DataColumn("DataProcess", GetType(String))
            MyBase.Columns.Add(Me.columnDataProcess)
            Me.columnMain = New Global.System.Data.DataColumn("Main", GetType(String))
            MyBase.Columns.Add(Me.columnMain)
            Me.columnV_Transaction = New Global.System.Data.DataColumn("V_Transaction", GetType(String))
            MyBase.Columns.Add(Me.columnV_Transaction)
            Me.columnAdmin = New Global.System.Data.DataColumn("Admin", GetType(String))
            MyBase.Columns.Add(Me.columnAdmin)
            Me.columnPayroll = New Global.System.Data.DataColumn("Payroll", GetType(String))
            MyBase.Columns.Add(Me.columnPayroll)
            Me.columnReports = New Global.System.Data.DataColumn("Reports", GetType(String))
            MyBase.Columns.Add(Me.columnReports)
            Me.columnLeave = New Global.System.Data.DataColumn("Leave", GetType(String))
            MyBase.Columns.Add(Me.columnLeave)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String))
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String))
            MyBase.Columns.Add(Me.columnDepartment)
            Me.columnSection = New Global.System.Data.DataColumn("Section", GetType(String))
            MyBase.Columns.Add(Me.columnSection)
            Me.columnGrade = New Global.System.Data.DataColumn("Grade", GetType(String))
            MyBase.Columns.Add(Me.columnGrade)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String))
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String))
            MyBase.Columns.Add(Me.columnShift)
            Me.columnEmployee = New Global.System.Data.DataColumn("Employee", GetType(String))
            MyBase.Columns.Add(Me.columnEmployee)
            Me.columnVisitor = New Global.System.Data.DataColumn("Visitor", GetType(String))
            MyBase.Columns.Add(Me.columnVisitor)
            Me.columnReason_Card = New Global.System.Data.DataColumn("Reason_Card", GetType(String))
            MyBase.Columns.Add(Me.columnReason_Card)
            Me.columnManual_Attendance = New Global.System.Data.DataColumn("Manual_Attendance", GetType(String))
            MyBase.Columns.Add(Me.columnManual_Attendance)
            Me.columnOstoOt = New Global.System.Data.DataColumn("OstoOt", GetType(String))
            MyBase.Columns.Add(Me.columnOstoOt)
            Me.columnShiftChange = New Global.System.Data.DataColumn("ShiftChange", GetType(String))
            MyBase.Columns.Add(Me.columnShiftChange)
            Me.columnHoliDay = New Global.System.Data.DataColumn("HoliDay", GetType(String))
            MyBase.Columns.Add(Me.columnHoliDay)
            Me.columnLeaveMaster = New Global.System.Data.DataColumn("LeaveMaster", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveMaster)
            Me.columnLeaveApplication = New Global.System.Data.DataColumn("LeaveApplication", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveApplication)
            Me.columnLeaveAccural = New Global.System.Data.DataColumn("LeaveAccural", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveAccural)
            Me.columnLeaveAccuralAuto = New Global.System.Data.DataColumn("LeaveAccuralAuto", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveAccuralAuto)
            Me.columnTimeOfficeSetup = New Global.System.Data.DataColumn("TimeOfficeSetup", GetType(String))
            MyBase.Columns.Add(Me.columnTimeOfficeSetup)
            Me.columnUserPrevilege = New Global.System.Data.DataColumn("UserPrevilege", GetType(String))
            MyBase.Columns.Add(Me.columnUserPrevilege)
            Me.columnVerification = New Global.System.Data.DataColumn("Verification", GetType(String))
            MyBase.Columns.Add(Me.columnVerification)
            Me.columnInstallationSetup = New Global.System.Data.DataColumn("InstallationSetup", GetType(String))
            MyBase.Columns.Add(Me.columnInstallationSetup)
            Me.columnEmployeeSetup = New Global.System.Data.DataColumn("EmployeeSetup", GetType(String))
            MyBase.Columns.Add(Me.columnEmployeeSetup)
            Me.columnArearEntry = New Global.System.Data.DataColumn("ArearEntry", GetType(String))
            MyBase.Columns.Add(Me.columnArearEntry)
            Me.columnAdvance_Loan = New Global.System.Data.DataColumn("Advance_Loan", GetType(String))
            MyBase.Columns.Add(Me.columnAdvance_Loan)
            Me.columnForm16 = New Global.System.Data.DataColumn("Form16", GetType(String))
            MyBase.Columns.Add(Me.columnForm16)
            Me.columnForm16Return = New Global.System.Data.DataColumn("Form16Return", GetType(String))
            MyBase.Columns.Add(Me.columnForm16Return)
            Me.columnpayrollFormula = New Global.System.Data.DataColumn("payrollFormula", GetType(String))
            MyBase.Columns.Add(Me.columnpayrollFormula)
            Me.columnPayrollSetup = New Global.System.Data.DataColumn("PayrollSetup", GetType(String))
            MyBase.Columns.Add(Me.columnPayrollSetup)
            Me.columnLoanAdjustment = New Global.System.Data.DataColumn("LoanAdjustment", GetType(String))
            MyBase.Columns.Add(Me.columnLoanAdjustment)
            Me.columnTimeOfficeReport = New Global.System.Data.DataColumn("TimeOfficeReport", GetType(String))
            MyBase.Columns.Add(Me.columnTimeOfficeReport)
            Me.columnVisitorReport = New Global.System.Data.DataColumn("VisitorReport", GetType(String))
            MyBase.Columns.Add(Me.columnVisitorReport)
            Me.columnPayrollReport = New Global.System.Data.DataColumn("PayrollReport", GetType(String))
            MyBase.Columns.Add(Me.columnPayrollReport)
            Me.columnRegisterCreation = New Global.System.Data.DataColumn("RegisterCreation", GetType(String))
            MyBase.Columns.Add(Me.columnRegisterCreation)
            Me.columnRegisterUpdation = New Global.System.Data.DataColumn("RegisterUpdation", GetType(String))
            MyBase.Columns.Add(Me.columnRegisterUpdation)
            Me.columnBackDateProcess = New Global.System.Data.DataColumn("BackDateProcess", GetType(String))
            MyBase.Columns.Add(Me.columnBackDateProcess)
            Me.columnReProcess = New Global.System.Data.DataColumn("ReProcess", GetType(String))
            MyBase.Columns.Add(Me.columnReProcess)
            Me.columnOTCAL = New Global.System.Data.DataColumn("OTCAL", GetType(String))
            MyBase.Columns.Add(Me.columnOTCAL)
            Me.columnauth_comp = New Global.System.Data.DataColumn("auth_comp", GetType(String))
            MyBase.Columns.Add(Me.columnauth_comp)
            Me.columnAuth_dept = New Global.System.Data.DataColumn("Auth_dept", GetType(String))
            MyBase.Columns.Add(Me.columnAuth_dept)
            Me.columnUSERTYPE = New Global.System.Data.DataColumn("USERTYPE", GetType(String))
            MyBase.Columns.Add(Me.columnUSERTYPE)
            Me.columnpaycode = New Global.System.Data.DataColumn("paycode", GetType(String))
            MyBase.Columns.Add(Me.columnpaycode)
            Me.columnCompAdd = New Global.System.Data.DataColumn("CompAdd", GetType(String))
            MyBase.Columns.Add(Me.columnCompAdd)
            Me.columnCompModi = New Global.System.Data.DataColumn("CompModi", GetType(String))
            MyBase.Columns.Add(Me.columnCompModi)
            Me.columnCompDel = New Global.System.Data.DataColumn("CompDel", GetType(String))
            MyBase.Columns.Add(Me.columnCompDel)
            Me.columnDeptAdd = New Global.System.Data.DataColumn("DeptAdd", GetType(String))
            MyBase.Columns.Add(Me.columnDeptAdd)
            Me.columnDeptModi = New Global.System.Data.DataColumn("DeptModi", GetType(String))
            MyBase.Columns.Add(Me.columnDeptModi)
            Me.columnDeptDel = New Global.System.Data.DataColumn("DeptDel", GetType(String))
            MyBase.Columns.Add(Me.columnDeptDel)
            Me.columnCatAdd = New Global.System.Data.DataColumn("CatAdd", GetType(String))
            MyBase.Columns.Add(Me.columnCatAdd)
            Me.columnCatModi = New Global.System.Data.DataColumn("CatModi", GetType(String))
            MyBase.Columns.Add(Me.columnCatModi)
            Me.columnCatDel = New Global.System.Data.DataColumn("CatDel", GetType(String))
            MyBase.Columns.Add(Me.columnCatDel)
            Me.columnSecAdd = New Global.System.Data.DataColumn("SecAdd", GetType(String))
            MyBase.Columns.Add(Me.columnSecAdd)
            Me.columnSecModi = New Global.System.Data.DataColumn("SecModi", GetType(String))
            MyBase.Columns.Add(Me.columnSecModi)
            Me.columnSecDel = New Global.System.Data.DataColumn("SecDel", GetType(String))
            MyBase.Columns.Add(Me.columnSecDel)
            Me.columnGrdAdd = New Global.System.Data.DataColumn("GrdAdd", GetType(String))
            MyBase.Columns.Add(Me.columnGrdAdd)
            Me.columnGrdModi = New Global.System.Data.DataColumn("GrdModi", GetType(String))
            MyBase.Columns.Add(Me.columnGrdModi)
            Me.columnGrdDel = New Global.System.Data.DataColumn("GrdDel", GetType(String))
            MyBase.Columns.Add(Me.columnGrdDel)
            Me.columnSftAdd = New Global.System.Data.DataColumn("SftAdd", GetType(String))
            MyBase.Columns.Add(Me.columnSftAdd)
            Me.columnSftModi = New Global.System.Data.DataColumn("SftModi", GetType(String))
            MyBase.Columns.Add(Me.columnSftModi)
            Me.columnSftDel = New Global.System.Data.DataColumn("SftDel", GetType(String))
            MyBase.Columns.Add(Me.columnSftDel)
            Me.columnEmpAdd = New Global.System.Data.DataColumn("EmpAdd", GetType(String))
            MyBase.Columns.Add(Me.columnEmpAdd)
            Me.columnEmpModi = New Global.System.Data.DataColumn("EmpModi", GetType(String))
            MyBase.Columns.Add(Me.columnEmpModi)
            Me.columnEmpDel = New Global.System.Data.DataColumn("EmpDel", GetType(String))
            MyBase.Columns.Add(Me.columnEmpDel)
            Me.columnDataMaintenance = New Global.System.Data.DataColumn("DataMaintenance", GetType(String))
            MyBase.Columns.Add(Me.columnDataMaintenance)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnUSER_R}, true))
            Me.columnUSER_R.AllowDBNull = false
            Me.columnUSER_R.Unique = true
            Me.columnUSER_R.MaxLength = 20
            Me.columnUSERDESCRIPRION.MaxLength = 50
            Me.columnPASSWORD.MaxLength = 20
            Me.columnAutoProcess.MaxLength = 1
            Me.columnDataProcess.MaxLength = 1
            Me.columnMain.MaxLength = 1
            Me.columnV_Transaction.MaxLength = 1
            Me.columnAdmin.MaxLength = 1
            Me.columnPayroll.MaxLength = 1
            Me.columnReports.MaxLength = 1
            Me.columnLeave.MaxLength = 1
            Me.columnCompany.MaxLength = 1
            Me.columnDepartment.MaxLength = 1
            Me.columnSection.MaxLength = 1
            Me.columnGrade.MaxLength = 1
            Me.columnCategory.MaxLength = 1
            Me.columnShift.MaxLength = 1
            Me.columnEmployee.MaxLength = 1
            Me.columnVisitor.MaxLength = 1
            Me.columnReason_Card.MaxLength = 1
            Me.columnManual_Attendance.MaxLength = 1
            Me.columnOstoOt.MaxLength = 1
            Me.columnShiftChange.MaxLength = 1
            Me.columnHoliDay.MaxLength = 1
            Me.columnLeaveMaster.MaxLength = 1
            Me.columnLeaveApplication.MaxLength = 1
            Me.columnLeaveAccural.MaxLength = 1
            Me.columnLeaveAccuralAuto.MaxLength = 1
            Me.columnTimeOfficeSetup.MaxLength = 1
            Me.columnUserPrevilege.MaxLength = 1
            Me.columnVerification.MaxLength = 1
            Me.columnInstallationSetup.MaxLength = 1
            Me.columnEmployeeSetup.MaxLength = 1
            Me.columnArearEntry.MaxLength = 1
            Me.columnAdvance_Loan.MaxLength = 1
            Me.columnForm16.MaxLength = 1
            Me.columnForm16Return.MaxLength = 1
            Me.columnpayrollFormula.MaxLength = 1
            Me.columnPayrollSetup.MaxLength = 1
            Me.columnLoanAdjustment.MaxLength = 1
            Me.columnTimeOfficeReport.MaxLength = 1
            Me.columnVisitorReport.MaxLength = 1
            Me.columnPayrollReport.MaxLength = 1
            Me.columnRegisterCreation.MaxLength = 1
            Me.columnRegisterUpdation.MaxLength = 1
            Me.columnBackDateProcess.MaxLength = 1
            Me.columnReProcess.MaxLength = 1
            Me.columnOTCAL.MaxLength = 1
            Me.columnauth_comp.MaxLength = 50
            Me.columnAuth_dept.MaxLength = 100
            Me.columnUSERTYPE.MaxLength = 1
            Me.columnpaycode.MaxLength = 10
            Me.columnCompAdd.MaxLength = 1
            Me.columnCompModi.MaxLength = 1
            Me.columnCompDel.MaxLength = 1
            Me.columnDeptAdd.MaxLength = 1
            Me.columnDeptModi.MaxLength = 1
            Me.columnDeptDel.MaxLength = 1
            Me.columnCatAdd.MaxLength = 1
            Me.columnCatModi.MaxLength = 1
            Me.columnCatDel.MaxLength = 1
            Me.columnSecAdd.MaxLength = 1
            Me.columnSecModi.MaxLength = 1
            Me.columnSecDel.MaxLength = 1
            Me.columnGrdAdd.MaxLength = 1
            Me.columnGrdModi.MaxLength = 1
            Me.columnGrdDel.MaxLength = 1
            Me.columnSftAdd.MaxLength = 1
            Me.columnSftModi.MaxLength = 1
            Me.columnSftDel.MaxLength = 1
            Me.columnEmpAdd.MaxLength = 1
            Me.columnEmpModi.MaxLength = 1
            Me.columnEmpDel.MaxLength = 1
            Me.columnDataMaintenance.MaxLength = 1
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblUser1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblUser1Row)
        End Function
    End Class

    Partial Public Class tblUser1Row
        Inherits Global.System.Data.DataRow

        Private tabletblUser1 As tblUser1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblUser1 = CType(Me.Table,tblUser1DataTable)
        End Sub
    End Class

    Partial Public Class tblTimeSlabDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeSlabRow)

        Private columnShift As Global.System.Data.DataColumn

        Private columnBStart As Global.System.Data.DataColumn

        Private columnBEnd As Global.System.Data.DataColumn

        Private columnLStart As Global.System.Data.DataColumn

        Private columnLEnd As Global.System.Data.DataColumn

        Private columnDStart As Global.System.Data.DataColumn

        Private columnDEnd As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblTimeSlab"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnBStart = MyBase.Columns("BStart")
            Me.columnBEnd = MyBase.Columns("BEnd")
            Me.columnLStart = MyBase.Columns("LStart")
            Me.columnLEnd = MyBase.Columns("LEnd")
            Me.columnDStart = MyBase.Columns("DStart")
            Me.columnDEnd = MyBase.Columns("DEnd")
        End Sub

        Private Sub InitClass()
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String))
            MyBase.Columns.Add(Me.columnShift)
            Me.columnBStart = New Global.System.Data.DataColumn("BStart", GetType(Date))
            MyBase.Columns.Add(Me.columnBStart)
            Me.columnBEnd = New Global.System.Data.DataColumn("BEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnBEnd)
            Me.columnLStart = New Global.System.Data.DataColumn("LStart", GetType(Date))
            MyBase.Columns.Add(Me.columnLStart)
            Me.columnLEnd = New Global.System.Data.DataColumn("LEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnLEnd)
            Me.columnDStart = New Global.System.Data.DataColumn("DStart", GetType(Date))
            MyBase.Columns.Add(Me.columnDStart)
            Me.columnDEnd = New Global.System.Data.DataColumn("DEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnDEnd)
            Me.columnShift.MaxLength = 3
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTimeSlabRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTimeSlabRow)
        End Function
    End Class

    Partial Public Class tblTimeSlabRow
        Inherits Global.System.Data.DataRow

        Private tabletblTimeSlab As tblTimeSlabDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTimeSlab = CType(Me.Table,tblTimeSlabDataTable)
        End Sub
    End Class

    Partial Public Class tblTimeSlab1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeSlab1Row)

        Private columnShift As Global.System.Data.DataColumn

        Private columnBStart As Global.System.Data.DataColumn

        Private columnBEnd As Global.System.Data.DataColumn

        Private columnLStart As Global.System.Data.DataColumn

        Private columnLEnd As Global.System.Data.DataColumn

        Private columnDStart As Global.System.Data.DataColumn

        Private columnDEnd As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblTimeSlab1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
            Me.columnShift = MyBase.Columns("Shift")
            Me.columnBStart = MyBase.Columns("BStart")
            Me.columnBEnd = MyBase.Columns("BEnd")
            Me.columnLStart = MyBase.Columns("LStart")
            Me.columnLEnd = MyBase.Columns("LEnd")
            Me.columnDStart = MyBase.Columns("DStart")
            Me.columnDEnd = MyBase.Columns("DEnd")
        End Sub

        Private Sub InitClass()
            Me.columnShift = New Global.System.Data.DataColumn("Shift", GetType(String))
            MyBase.Columns.Add(Me.columnShift)
            Me.columnBStart = New Global.System.Data.DataColumn("BStart", GetType(Date))
            MyBase.Columns.Add(Me.columnBStart)
            Me.columnBEnd = New Global.System.Data.DataColumn("BEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnBEnd)
            Me.columnLStart = New Global.System.Data.DataColumn("LStart", GetType(Date))
            MyBase.Columns.Add(Me.columnLStart)
            Me.columnLEnd = New Global.System.Data.DataColumn("LEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnLEnd)
            Me.columnDStart = New Global.System.Data.DataColumn("DStart", GetType(Date))
            MyBase.Columns.Add(Me.columnDStart)
            Me.columnDEnd = New Global.System.Data.DataColumn("DEnd", GetType(Date))
            MyBase.Columns.Add(Me.columnDEnd)
            Me.columnShift.MaxLength = 3
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTimeSlab1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTimeSlab1Row)
        End Function
    End Class

    Partial Public Class tblTimeSlab1Row
        Inherits Global.System.Data.DataRow

        Private tabletblTimeSlab1 As tblTimeSlab1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTimeSlab1 = CType(Me.Table,tblTimeSlab1DataTable)
        End Sub
    End Class
End Class
