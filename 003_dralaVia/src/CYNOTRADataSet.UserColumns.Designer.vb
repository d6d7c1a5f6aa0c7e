Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblUserDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblUserRow)

        Private columnUSER_R As Global.System.Data.DataColumn

        Private columnUSERDESCRIPRION As Global.System.Data.DataColumn

        Private columnPASSWORD As Global.System.Data.DataColumn

        Private columnAutoProcess As Global.System.Data.DataColumn

        Private columnDataProcess As Global.System.Data.DataColumn

        Private columnMain As Global.System.Data.DataColumn

        Private columnV_Transaction As Global.System.Data.DataColumn

        Private columnAdmin As Global.System.Data.DataColumn

        Private columnPayroll As Global.System.Data.DataColumn

        Private columnReports As Global.System.Data.DataColumn

        Private columnLeave As Global.System.Data.DataColumn

        Private columnCompany As Global.System.Data.DataColumn

        Private columnDepartment As Global.System.Data.DataColumn

        Private columnSection As Global.System.Data.DataColumn

        Private columnGrade As Global.System.Data.DataColumn

        Private columnCategory As Global.System.Data.DataColumn

        Private columnShift As Global.System.Data.DataColumn

        Private columnEmployee As Global.System.Data.DataColumn

        Private columnVisitor As Global.System.Data.DataColumn

        Private columnReason_Card As Global.System.Data.DataColumn

        Private columnManual_Attendance As Global.System.Data.DataColumn

        Private columnOstoOt As Global.System.Data.DataColumn

        Private columnShiftChange As Global.System.Data.DataColumn

        Private columnHoliDay As Global.System.Data.DataColumn

        Private columnLeaveMaster As Global.System.Data.DataColumn

        Private columnLeaveApplication As Global.System.Data.DataColumn

        Private columnLeaveAccural As Global.System.Data.DataColumn

        Private columnLeaveAccuralAuto As Global.System.Data.DataColumn

        Private columnTimeOfficeSetup As Global.System.Data.DataColumn

        Private columnUserPrevilege As Global.System.Data.DataColumn

        Private columnVerification As Global.System.Data.DataColumn

        Private columnInstallationSetup As Global.System.Data.DataColumn

        Private columnEmployeeSetup As Global.System.Data.DataColumn

        Private columnArearEntry As Global.System.Data.DataColumn

        Private columnAdvance_Loan As Global.System.Data.DataColumn

        Private columnForm16 As Global.System.Data.DataColumn

        Private columnForm16Return As Global.System.Data.DataColumn

        Private columnpayrollFormula As Global.System.Data.DataColumn

        Private columnPayrollSetup As Global.System.Data.DataColumn

        Private columnLoanAdjustment As Global.System.Data.DataColumn

        Private columnTimeOfficeReport As Global.System.Data.DataColumn

        Private columnVisitorReport As Global.System.Data.DataColumn

        Private columnPayrollReport As Global.System.Data.DataColumn

        Private columnRegisterCreation As Global.System.Data.DataColumn

        Private columnRegisterUpdation As Global.System.Data.DataColumn

        Private columnBackDateProcess As Global.System.Data.DataColumn

        Private columnReProcess As Global.System.Data.DataColumn

        Private columnOTCAL As Global.System.Data.DataColumn

        Private columnauth_comp As Global.System.Data.DataColumn

        Private columnAuth_dept As Global.System.Data.DataColumn

        Private columnUSERTYPE As Global.System.Data.DataColumn

        Private columnpaycode As Global.System.Data.DataColumn

        Private columnCompAdd As Global.System.Data.DataColumn

        Private columnCompModi As Global.System.Data.DataColumn

        Private columnCompDel As Global.System.Data.DataColumn

        Private columnDeptAdd As Global.System.Data.DataColumn

        Private columnDeptModi As Global.System.Data.DataColumn

        Private columnDeptDel As Global.System.Data.DataColumn

        Private columnCatAdd As Global.System.Data.DataColumn

        Private columnCatModi As Global.System.Data.DataColumn

        Private columnCatDel As Global.System.Data.DataColumn

        Private columnSecAdd As Global.System.Data.DataColumn

        Private columnSecModi As Global.System.Data.DataColumn

        Private columnSecDel As Global.System.Data.DataColumn

        Private columnGrdAdd As Global.System.Data.DataColumn

        Private columnGrdModi As Global.System.Data.DataColumn

        Private columnGrdDel As Global.System.Data.DataColumn

        Private columnSftAdd As Global.System.Data.DataColumn

        Private columnSftModi As Global.System.Data.DataColumn

        Private columnSftDel As Global.System.Data.DataColumn

        Private columnEmpAdd As Global.System.Data.DataColumn

        Private columnEmpModi As Global.System.Data.DataColumn

        Private columnEmpDel As Global.System.Data.DataColumn

        Private columnDataMaintenance As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblUser"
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

        Public ReadOnly Property USER_RColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSER_R
            End Get
        End Property

        Public ReadOnly Property USERDESCRIPRIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSERDESCRIPRION
            End Get
        End Property

        Public ReadOnly Property PASSWORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPASSWORD
            End Get
        End Property

        Public ReadOnly Property AutoProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoProcess
            End Get
        End Property

        Public ReadOnly Property DataProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataProcess
            End Get
        End Property

        Public ReadOnly Property MainColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMain
            End Get
        End Property

        Public ReadOnly Property V_TransactionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnV_Transaction
            End Get
        End Property

        Public ReadOnly Property AdminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdmin
            End Get
        End Property

        Public ReadOnly Property PayrollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayroll
            End Get
        End Property

        Public ReadOnly Property ReportsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReports
            End Get
        End Property

        Public ReadOnly Property LeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeave
            End Get
        End Property

        Public ReadOnly Property CompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompany
            End Get
        End Property

        Public ReadOnly Property DepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartment
            End Get
        End Property

        Public ReadOnly Property SectionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSection
            End Get
        End Property

        Public ReadOnly Property GradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade
            End Get
        End Property

        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property

        Public ReadOnly Property ShiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShift
            End Get
        End Property

        Public ReadOnly Property EmployeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee
            End Get
        End Property

        Public ReadOnly Property VisitorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitor
            End Get
        End Property

        Public ReadOnly Property Reason_CardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReason_Card
            End Get
        End Property

        Public ReadOnly Property Manual_AttendanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManual_Attendance
            End Get
        End Property

        Public ReadOnly Property OstoOtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOstoOt
            End Get
        End Property

        Public ReadOnly Property ShiftChangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftChange
            End Get
        End Property

        Public ReadOnly Property HoliDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoliDay
            End Get
        End Property

        Public ReadOnly Property LeaveMasterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveMaster
            End Get
        End Property

        Public ReadOnly Property LeaveApplicationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveApplication
            End Get
        End Property

        Public ReadOnly Property LeaveAccuralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveAccural
            End Get
        End Property

        Public ReadOnly Property LeaveAccuralAutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveAccuralAuto
            End Get
        End Property

        Public ReadOnly Property TimeOfficeSetupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeOfficeSetup
            End Get
        End Property

        Public ReadOnly Property UserPrevilegeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserPrevilege
            End Get
        End Property

        Public ReadOnly Property VerificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerification
            End Get
        End Property

        Public ReadOnly Property InstallationSetupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstallationSetup
            End Get
        End Property

        Public ReadOnly Property EmployeeSetupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeSetup
            End Get
        End Property

        Public ReadOnly Property ArearEntryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArearEntry
            End Get
        End Property

        Public ReadOnly Property Advance_LoanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdvance_Loan
            End Get
        End Property

        Public ReadOnly Property Form16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnForm16
            End Get
        End Property

        Public ReadOnly Property Form16ReturnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForm16Return
            End Get
        End Property

        Public ReadOnly Property payrollFormulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpayrollFormula
            End Get
        End Property

        Public ReadOnly Property PayrollSetupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayrollSetup
            End Get
        End Property

        Public ReadOnly Property LoanAdjustmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoanAdjustment
            End Get
        End Property

        Public ReadOnly Property TimeOfficeReportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeOfficeReport
            End Get
        End Property

        Public ReadOnly Property VisitorReportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisitorReport
            End Get
        End Property

        Public ReadOnly Property PayrollReportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayrollReport
            End Get
        End Property

        Public ReadOnly Property RegisterCreationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegisterCreation
            End Get
        End Property

        Public ReadOnly Property RegisterUpdationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegisterUpdation
            End Get
        End Property

        Public ReadOnly Property BackDateProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackDateProcess
            End Get
        End Property

        Public ReadOnly Property ReProcessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReProcess
            End Get
        End Property

        Public ReadOnly Property OTCALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTCAL
            End Get
        End Property

        Public ReadOnly Property auth_compColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnauth_comp
            End Get
        End Property

        Public ReadOnly Property Auth_deptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuth_dept
            End Get
        End Property

        Public ReadOnly Property USERTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSERTYPE
            End Get
        End Property

        Public ReadOnly Property paycodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaycode
            End Get
        End Property

        Public ReadOnly Property CompAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompAdd
            End Get
        End Property

        Public ReadOnly Property CompModiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompModi
            End Get
        End Property

        Public ReadOnly Property CompDelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompDel
            End Get
        End Property

        Public ReadOnly Property DeptAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeptAdd
            End Get
        End Property

        Public ReadOnly Property DeptModiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeptModi
            End Get
        End Property

        Public ReadOnly Property DeptDelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeptDel
            End Get
        End Property

        Public ReadOnly Property CatAddColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatAdd
            End Get
        End Property

        Public ReadOnly Property CatModiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCatModi
            End Get
        End Property

        Public Event tblUserRowChanged As tblUserRowChangeEventHandler

        Public Event tblUserRowChanging As tblUserRowChangeEventHandler

        Public Event tblUserRowDeleted As tblUserRowChangeEventHandler

        Public Event tblUserRowDeleting As tblUserRowChangeEventHandler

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
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub
    End Class
End Class
