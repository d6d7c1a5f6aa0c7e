Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblMachine = CType(MyBase.Tables("tblMachine"),tblMachineDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMachine) Is Nothing) Then
                Me.tabletblMachine.InitVars
            End If
        End If
        Me.tabletblMachine1 = CType(MyBase.Tables("tblMachine1"),tblMachine1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMachine1) Is Nothing) Then
                Me.tabletblMachine1.InitVars
            End If
        End If
        Me.tabletblCompany = CType(MyBase.Tables("tblCompany"),tblCompanyDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblCompany) Is Nothing) Then
                Me.tabletblCompany.InitVars
            End If
        End If
        Me.tabletblCompany1 = CType(MyBase.Tables("tblCompany1"),tblCompany1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblCompany1) Is Nothing) Then
                Me.tabletblCompany1.InitVars
            End If
        End If
        Me.tabletblbranch = CType(MyBase.Tables("tblbranch"),tblbranchDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblbranch) Is Nothing) Then
                Me.tabletblbranch.InitVars
            End If
        End If
        Me.tabletblbranch1 = CType(MyBase.Tables("tblbranch1"),tblbranch1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblbranch1) Is Nothing) Then
                Me.tabletblbranch1.InitVars
            End If
        End If
        Me.tabletblDepartment = CType(MyBase.Tables("tblDepartment"),tblDepartmentDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDepartment) Is Nothing) Then
                Me.tabletblDepartment.InitVars
            End If
        End If
        Me.tabletblDepartment1 = CType(MyBase.Tables("tblDepartment1"),tblDepartment1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDepartment1) Is Nothing) Then
                Me.tabletblDepartment1.InitVars
            End If
        End If
        Me.tabletblGrade = CType(MyBase.Tables("tblGrade"),tblGradeDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblGrade) Is Nothing) Then
                Me.tabletblGrade.InitVars
            End If
        End If
        Me.tabletblGrade1 = CType(MyBase.Tables("tblGrade1"),tblGrade1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblGrade1) Is Nothing) Then
                Me.tabletblGrade1.InitVars
            End If
        End If
        Me.tabletblBank = CType(MyBase.Tables("tblBank"),tblBankDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBank) Is Nothing) Then
                Me.tabletblBank.InitVars
            End If
        End If
        Me.tabletblBank1 = CType(MyBase.Tables("tblBank1"),tblBank1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBank1) Is Nothing) Then
                Me.tabletblBank1.InitVars
            End If
        End If
        Me.tabletblDESPANSARY = CType(MyBase.Tables("tblDESPANSARY"),tblDESPANSARYDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDESPANSARY) Is Nothing) Then
                Me.tabletblDESPANSARY.InitVars
            End If
        End If
        Me.tabletblDESPANSARY1 = CType(MyBase.Tables("tblDESPANSARY1"),tblDESPANSARY1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDESPANSARY1) Is Nothing) Then
                Me.tabletblDESPANSARY1.InitVars
            End If
        End If
        Me.tableEmployeeGroup = CType(MyBase.Tables("EmployeeGroup"),EmployeeGroupDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeeGroup) Is Nothing) Then
                Me.tableEmployeeGroup.InitVars
            End If
        End If
        Me.tableEmployeeGroup1 = CType(MyBase.Tables("EmployeeGroup1"),EmployeeGroup1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployeeGroup1) Is Nothing) Then
                Me.tableEmployeeGroup1.InitVars
            End If
        End If
        Me.tabletblCatagory = CType(MyBase.Tables("tblCatagory"),tblCatagoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblCatagory) Is Nothing) Then
                Me.tabletblCatagory.InitVars
            End If
        End If
        Me.tabletblCatagory1 = CType(MyBase.Tables("tblCatagory1"),tblCatagory1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblCatagory1) Is Nothing) Then
                Me.tabletblCatagory1.InitVars
            End If
        End If
        Me.tabletblLeaveMaster = CType(MyBase.Tables("tblLeaveMaster"),tblLeaveMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLeaveMaster) Is Nothing) Then
                Me.tabletblLeaveMaster.InitVars
            End If
        End If
        Me.tabletblLeaveMaster1 = CType(MyBase.Tables("tblLeaveMaster1"),tblLeaveMaster1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLeaveMaster1) Is Nothing) Then
                Me.tabletblLeaveMaster1.InitVars
            End If
        End If
        Me.tableTblEmployee = CType(MyBase.Tables("TblEmployee"),TblEmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblEmployee) Is Nothing) Then
                Me.tableTblEmployee.InitVars
            End If
        End If
        Me.tableTblEmployee1 = CType(MyBase.Tables("TblEmployee1"),TblEmployee1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTblEmployee1) Is Nothing) Then
                Me.tableTblEmployee1.InitVars
            End If
        End If
        Me.tableLeaveApplication1 = CType(MyBase.Tables("LeaveApplication1"),LeaveApplication1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableLeaveApplication1) Is Nothing) Then
                Me.tableLeaveApplication1.InitVars
            End If
        End If
        Me.tabletblLeaveLedger = CType(MyBase.Tables("tblLeaveLedger"),tblLeaveLedgerDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLeaveLedger) Is Nothing) Then
                Me.tabletblLeaveLedger.InitVars
            End If
        End If
        Me.tabletblTimeRegister = CType(MyBase.Tables("tblTimeRegister"),tblTimeRegisterDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTimeRegister) Is Nothing) Then
                Me.tabletblTimeRegister.InitVars
            End If
        End If
        Me.tabletblTimeRegister1 = CType(MyBase.Tables("tblTimeRegister1"),tblTimeRegister1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTimeRegister1) Is Nothing) Then
                Me.tabletblTimeRegister1.InitVars
            End If
        End If
        Me.tableMachineRawPunch = CType(MyBase.Tables("MachineRawPunch"),MachineRawPunchDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMachineRawPunch) Is Nothing) Then
                Me.tableMachineRawPunch.InitVars
            End If
        End If
        Me.tableMachineRawPunch1 = CType(MyBase.Tables("MachineRawPunch1"),MachineRawPunch1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableMachineRawPunch1) Is Nothing) Then
                Me.tableMachineRawPunch1.InitVars
            End If
        End If
        Me.tableHoliday = CType(MyBase.Tables("Holiday"),HolidayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHoliday) Is Nothing) Then
                Me.tableHoliday.InitVars
            End If
        End If
        Me.tableHoliday1 = CType(MyBase.Tables("Holiday1"),Holiday1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableHoliday1) Is Nothing) Then
                Me.tableHoliday1.InitVars
            End If
        End If
        Me.tablefptable = CType(MyBase.Tables("fptable"),fptableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefptable) Is Nothing) Then
                Me.tablefptable.InitVars
            End If
        End If
        Me.tablefptable1 = CType(MyBase.Tables("fptable1"),fptable1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablefptable1) Is Nothing) Then
                Me.tablefptable1.InitVars
            End If
        End If
        Me.tabletblSetup = CType(MyBase.Tables("tblSetup"),tblSetupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSetup) Is Nothing) Then
                Me.tabletblSetup.InitVars
            End If
        End If
        Me.tableReportType = CType(MyBase.Tables("ReportType"),ReportTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportType) Is Nothing) Then
                Me.tableReportType.InitVars
            End If
        End If
        Me.tableReportType1 = CType(MyBase.Tables("ReportType1"),ReportType1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableReportType1) Is Nothing) Then
                Me.tableReportType1.InitVars
            End If
        End If
        Me.tableLeaveApplication = CType(MyBase.Tables("LeaveApplication"),LeaveApplicationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLeaveApplication) Is Nothing) Then
                Me.tableLeaveApplication.InitVars
            End If
        End If
        Me.tabletblUser = CType(MyBase.Tables("tblUser"),tblUserDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUser) Is Nothing) Then
                Me.tabletblUser.InitVars
            End If
        End If
        Me.tabletblUser1 = CType(MyBase.Tables("tblUser1"),tblUser1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblUser1) Is Nothing) Then
                Me.tabletblUser1.InitVars
            End If
        End If
        Me.tabletblTimeSlab = CType(MyBase.Tables("tblTimeSlab"),tblTimeSlabDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTimeSlab) Is Nothing) Then
                Me.tabletblTimeSlab.InitVars
            End If
        End If
        Me.tabletblTimeSlab1 = CType(MyBase.Tables("tblTimeSlab1"),tblTimeSlab1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTimeSlab1) Is Nothing) Then
                Me.tabletblTimeSlab1.InitVars
            End If
        End If
        Me.tabletblVisitorTransaction = CType(MyBase.Tables("tblVisitorTransaction"),tblVisitorTransactionDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblVisitorTransaction) Is Nothing) Then
                Me.tabletblVisitorTransaction.InitVars
            End If
        End If
        Me.tabletblVisitorTransaction1 = CType(MyBase.Tables("tblVisitorTransaction1"),tblVisitorTransaction1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblVisitorTransaction1) Is Nothing) Then
                Me.tabletblVisitorTransaction1.InitVars
            End If
        End If
        Me.tablePAY_FORMULA = CType(MyBase.Tables("PAY_FORMULA"),PAY_FORMULADataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAY_FORMULA) Is Nothing) Then
                Me.tablePAY_FORMULA.InitVars
            End If
        End If
        Me.tablePAY_FORMULA1 = CType(MyBase.Tables("PAY_FORMULA1"),PAY_FORMULA1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAY_FORMULA1) Is Nothing) Then
                Me.tablePAY_FORMULA1.InitVars
            End If
        End If
        Me.tableTBLADVANCE = CType(MyBase.Tables("TBLADVANCE"),TBLADVANCEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBLADVANCE) Is Nothing) Then
                Me.tableTBLADVANCE.InitVars
            End If
        End If
        Me.tableTBLADVANCE1 = CType(MyBase.Tables("TBLADVANCE1"),TBLADVANCE1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBLADVANCE1) Is Nothing) Then
                Me.tableTBLADVANCE1.InitVars
            End If
        End If
        Me.tableTBLADVANCEDATA = CType(MyBase.Tables("TBLADVANCEDATA"),TBLADVANCEDATADataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBLADVANCEDATA) Is Nothing) Then
                Me.tableTBLADVANCEDATA.InitVars
            End If
        End If
        Me.tableTBLADVANCEDATA1 = CType(MyBase.Tables("TBLADVANCEDATA1"),TBLADVANCEDATA1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBLADVANCEDATA1) Is Nothing) Then
                Me.tableTBLADVANCEDATA1.InitVars
            End If
        End If
        Me.tablePay_Master = CType(MyBase.Tables("Pay_Master"),Pay_MasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePay_Master) Is Nothing) Then
                Me.tablePay_Master.InitVars
            End If
        End If
        Me.tablePay_Master1 = CType(MyBase.Tables("Pay_Master1"),Pay_Master1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablePay_Master1) Is Nothing) Then
                Me.tablePay_Master1.InitVars
            End If
        End If
        Me.tabletblShiftMaster = CType(MyBase.Tables("tblShiftMaster"),tblShiftMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblShiftMaster) Is Nothing) Then
                Me.tabletblShiftMaster.InitVars
            End If
        End If
        Me.tabletblShiftMaster1 = CType(MyBase.Tables("tblShiftMaster1"),tblShiftMaster1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblShiftMaster1) Is Nothing) Then
                Me.tabletblShiftMaster1.InitVars
            End If
        End If
        Me.tabletblSetup1 = CType(MyBase.Tables("tblSetup1"),tblSetup1DataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSetup1) Is Nothing) Then
                Me.tabletblSetup1.InitVars
            End If
        End If
        Me.tablePAY_TEMP1 = CType(MyBase.Tables("PAY_TEMP1"),PAY_TEMP1DataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAY_TEMP1) Is Nothing) Then
                Me.tablePAY_TEMP1.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "CYNOTRADataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/CYNOTRADataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblMachine = New tblMachineDataTable()
        MyBase.Tables.Add(Me.tabletblMachine)
        Me.tabletblMachine1 = New tblMachine1DataTable()
        MyBase.Tables.Add(Me.tabletblMachine1)
        Me.tabletblCompany = New tblCompanyDataTable()
        MyBase.Tables.Add(Me.tabletblCompany)
        Me.tabletblCompany1 = New tblCompany1DataTable()
        MyBase.Tables.Add(Me.tabletblCompany1)
        Me.tabletblbranch = New tblbranchDataTable()
        MyBase.Tables.Add(Me.tabletblbranch)
        Me.tabletblbranch1 = New tblbranch1DataTable()
        MyBase.Tables.Add(Me.tabletblbranch1)
        Me.tabletblDepartment = New tblDepartmentDataTable()
        MyBase.Tables.Add(Me.tabletblDepartment)
        Me.tabletblDepartment1 = New tblDepartment1DataTable()
        MyBase.Tables.Add(Me.tabletblDepartment1)
        Me.tabletblGrade = New tblGradeDataTable()
        MyBase.Tables.Add(Me.tabletblGrade)
        Me.tabletblGrade1 = New tblGrade1DataTable()
        MyBase.Tables.Add(Me.tabletblGrade1)
        Me.tabletblBank = New tblBankDataTable()
        MyBase.Tables.Add(Me.tabletblBank)
        Me.tabletblBank1 = New tblBank1DataTable()
        MyBase.Tables.Add(Me.tabletblBank1)
        Me.tabletblDESPANSARY = New tblDESPANSARYDataTable()
        MyBase.Tables.Add(Me.tabletblDESPANSARY)
        Me.tabletblDESPANSARY1 = New tblDESPANSARY1DataTable()
        MyBase.Tables.Add(Me.tabletblDESPANSARY1)
        Me.tableEmployeeGroup = New EmployeeGroupDataTable()
        MyBase.Tables.Add(Me.tableEmployeeGroup)
        Me.tableEmployeeGroup1 = New EmployeeGroup1DataTable()
        MyBase.Tables.Add(Me.tableEmployeeGroup1)
        Me.tabletblCatagory = New tblCatagoryDataTable()
        MyBase.Tables.Add(Me.tabletblCatagory)
        Me.tabletblCatagory1 = New tblCatagory1DataTable()
        MyBase.Tables.Add(Me.tabletblCatagory1)
        Me.tabletblLeaveMaster = New tblLeaveMasterDataTable()
        MyBase.Tables.Add(Me.tabletblLeaveMaster)
        Me.tabletblLeaveMaster1 = New tblLeaveMaster1DataTable()
        MyBase.Tables.Add(Me.tabletblLeaveMaster1)
        Me.tableTblEmployee = New TblEmployeeDataTable()
        MyBase.Tables.Add(Me.tableTblEmployee)
        Me.tableTblEmployee1 = New TblEmployee1DataTable()
        MyBase.Tables.Add(Me.tableTblEmployee1)
        Me.tableLeaveApplication1 = New LeaveApplication1DataTable()
        MyBase.Tables.Add(Me.tableLeaveApplication1)
        Me.tabletblLeaveLedger = New tblLeaveLedgerDataTable()
        MyBase.Tables.Add(Me.tabletblLeaveLedger)
        Me.tabletblTimeRegister = New tblTimeRegisterDataTable()
        MyBase.Tables.Add(Me.tabletblTimeRegister)
        Me.tabletblTimeRegister1 = New tblTimeRegister1DataTable()
        MyBase.Tables.Add(Me.tabletblTimeRegister1)
        Me.tableMachineRawPunch = New MachineRawPunchDataTable()
        MyBase.Tables.Add(Me.tableMachineRawPunch)
        Me.tableMachineRawPunch1 = New MachineRawPunch1DataTable()
        MyBase.Tables.Add(Me.tableMachineRawPunch1)
        Me.tableHoliday = New HolidayDataTable()
        MyBase.Tables.Add(Me.tableHoliday)
        Me.tableHoliday1 = New Holiday1DataTable()
        MyBase.Tables.Add(Me.tableHoliday1)
        Me.tablefptable = New fptableDataTable()
        MyBase.Tables.Add(Me.tablefptable)
        Me.tablefptable1 = New fptable1DataTable()
        MyBase.Tables.Add(Me.tablefptable1)
        Me.tabletblSetup = New tblSetupDataTable()
        MyBase.Tables.Add(Me.tabletblSetup)
        Me.tableReportType = New ReportTypeDataTable()
        MyBase.Tables.Add(Me.tableReportType)
        Me.tableReportType1 = New ReportType1DataTable()
        MyBase.Tables.Add(Me.tableReportType1)
        Me.tableLeaveApplication = New LeaveApplicationDataTable()
        MyBase.Tables.Add(Me.tableLeaveApplication)
        Me.tabletblUser = New tblUserDataTable()
        MyBase.Tables.Add(Me.tabletblUser)
        Me.tabletblUser1 = New tblUser1DataTable()
        MyBase.Tables.Add(Me.tabletblUser1)
        Me.tabletblTimeSlab = New tblTimeSlabDataTable()
        MyBase.Tables.Add(Me.tabletblTimeSlab)
        Me.tabletblTimeSlab1 = New tblTimeSlab1DataTable()
        MyBase.Tables.Add(Me.tabletblTimeSlab1)
        Me.tabletblVisitorTransaction = New tblVisitorTransactionDataTable()
        MyBase.Tables.Add(Me.tabletblVisitorTransaction)
        Me.tabletblVisitorTransaction1 = New tblVisitorTransaction1DataTable()
        MyBase.Tables.Add(Me.tabletblVisitorTransaction1)
        Me.tablePAY_FORMULA = New PAY_FORMULADataTable()
        MyBase.Tables.Add(Me.tablePAY_FORMULA)
        Me.tablePAY_FORMULA1 = New PAY_FORMULA1DataTable()
        MyBase.Tables.Add(Me.tablePAY_FORMULA1)
        Me.tableTBLADVANCE = New TBLADVANCEDataTable()
        MyBase.Tables.Add(Me.tableTBLADVANCE)
        Me.tableTBLADVANCE1 = New TBLADVANCE1DataTable()
        MyBase.Tables.Add(Me.tableTBLADVANCE1)
        Me.tableTBLADVANCEDATA = New TBLADVANCEDATADataTable()
        MyBase.Tables.Add(Me.tableTBLADVANCEDATA)
        Me.tableTBLADVANCEDATA1 = New TBLADVANCEDATA1DataTable()
        MyBase.Tables.Add(Me.tableTBLADVANCEDATA1)
        Me.tablePay_Master = New Pay_MasterDataTable()
        MyBase.Tables.Add(Me.tablePay_Master)
        Me.tablePay_Master1 = New Pay_Master1DataTable()
        MyBase.Tables.Add(Me.tablePay_Master1)
        Me.tabletblShiftMaster = New tblShiftMasterDataTable()
        MyBase.Tables.Add(Me.tabletblShiftMaster)
        Me.tabletblShiftMaster1 = New tblShiftMaster1DataTable()
        MyBase.Tables.Add(Me.tabletblShiftMaster1)
        Me.tabletblSetup1 = New tblSetup1DataTable()
        MyBase.Tables.Add(Me.tabletblSetup1)
        Me.tablePAY_TEMP1 = New PAY_TEMP1DataTable()
        MyBase.Tables.Add(Me.tablePAY_TEMP1)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblMachine() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblMachine1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblCompany() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblCompany1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblbranch() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblbranch1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblDepartment() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblDepartment1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblGrade() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblGrade1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblBank() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblBank1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblDESPANSARY() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblDESPANSARY1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeEmployeeGroup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeEmployeeGroup1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblCatagory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblCatagory1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblLeaveMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblLeaveMaster1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeTblEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeTblEmployee1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeLeaveApplication1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblLeaveLedger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblTimeRegister() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblTimeRegister1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeMachineRawPunch() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeMachineRawPunch1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeHoliday() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeHoliday1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializefptable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializefptable1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblSetup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeReportType() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeReportType1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializeLeaveApplication() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblUser() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblUser1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Function ShouldSerializetblTimeSlab() As Boolean
        Return false
    End Function
    
End Class
