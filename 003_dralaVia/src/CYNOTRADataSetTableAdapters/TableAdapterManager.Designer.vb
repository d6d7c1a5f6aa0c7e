Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _tblMachineTableAdapter As tblMachineTableAdapter
        
        Private _tblMachine1TableAdapter As tblMachine1TableAdapter
        
        Private _tblCompanyTableAdapter As tblCompanyTableAdapter
        
        Private _tblCompany1TableAdapter As tblCompany1TableAdapter
        
        Private _tblbranchTableAdapter As tblbranchTableAdapter
        
        Private _tblbranch1TableAdapter As tblbranch1TableAdapter
        
        Private _tblDepartmentTableAdapter As tblDepartmentTableAdapter
        
        Private _tblDepartment1TableAdapter As tblDepartment1TableAdapter
        
        Private _tblGradeTableAdapter As tblGradeTableAdapter
        
        Private _tblGrade1TableAdapter As tblGrade1TableAdapter
        
        Private _tblBankTableAdapter As tblBankTableAdapter
        
        Private _tblBank1TableAdapter As tblBank1TableAdapter
        
        Private _tblDESPANSARYTableAdapter As tblDESPANSARYTableAdapter
        
        Private _tblDESPANSARY1TableAdapter As tblDESPANSARY1TableAdapter
        
        Private _employeeGroupTableAdapter As EmployeeGroupTableAdapter
        
        Private _employeeGroup1TableAdapter As EmployeeGroup1TableAdapter
        
        Private _tblCatagoryTableAdapter As tblCatagoryTableAdapter
        
        Private _tblCatagory1TableAdapter As tblCatagory1TableAdapter
        
        Private _tblLeaveMasterTableAdapter As tblLeaveMasterTableAdapter
        
        Private _tblLeaveMaster1TableAdapter As tblLeaveMaster1TableAdapter
        
        Private _tblEmployeeTableAdapter As TblEmployeeTableAdapter
        
        Private _tblEmployee1TableAdapter As TblEmployee1TableAdapter
        
        Private _leaveApplication1TableAdapter As LeaveApplication1TableAdapter
        
        Private _tblLeaveLedgerTableAdapter As tblLeaveLedgerTableAdapter
        
        Private _tblTimeRegisterTableAdapter As tblTimeRegisterTableAdapter
        
        Private _tblTimeRegister1TableAdapter As tblTimeRegister1TableAdapter
        
        Private _machineRawPunchTableAdapter As MachineRawPunchTableAdapter
        
        Private _machineRawPunch1TableAdapter As MachineRawPunch1TableAdapter
        
        Private _holidayTableAdapter As HolidayTableAdapter
        
        Private _holiday1TableAdapter As Holiday1TableAdapter
        
        Private _fptableTableAdapter As fptableTableAdapter
        
        Private _fptable1TableAdapter As fptable1TableAdapter
        
        Private _tblSetupTableAdapter As tblSetupTableAdapter
        
        Private _reportTypeTableAdapter As ReportTypeTableAdapter
        
        Private _reportType1TableAdapter As ReportType1TableAdapter
        
        Private _leaveApplicationTableAdapter As LeaveApplicationTableAdapter
        
        Private _tblUserTableAdapter As tblUserTableAdapter
        
        Private _tblUser1TableAdapter As tblUser1TableAdapter
        
        Private _tblTimeSlabTableAdapter As tblTimeSlabTableAdapter
        
        Private _tblTimeSlab1TableAdapter As tblTimeSlab1TableAdapter
        
        Private _tblVisitorTransactionTableAdapter As tblVisitorTransactionTableAdapter
        
        Private _pAY_FORMULATableAdapter As PAY_FORMULATableAdapter
        
        Private _pAY_FORMULA1TableAdapter As PAY_FORMULA1TableAdapter
        
        Private _tBLADVANCETableAdapter As TBLADVANCETableAdapter
        
        Private _tBLADVANCE1TableAdapter As TBLADVANCE1TableAdapter
        
        Private _tBLADVANCEDATATableAdapter As TBLADVANCEDATATableAdapter
        
        Private _tBLADVANCEDATA1TableAdapter As TBLADVANCEDATA1TableAdapter
        
        Private _pay_MasterTableAdapter As Pay_MasterTableAdapter
        
        Private _pay_Master1TableAdapter As Pay_Master1TableAdapter
        
        Private _tblShiftMasterTableAdapter As tblShiftMasterTableAdapter
        
        Private _tblShiftMaster1TableAdapter As tblShiftMaster1TableAdapter
        
        Private _tblSetup1TableAdapter As tblSetup1TableAdapter
        
        Private _pAY_TEMP1TableAdapter As PAY_TEMP1TableAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Function UpdateInsertedRows(ByVal dataSet As CYNOTRADataSet, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._tblMachineTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblMachine.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblMachineTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._fptableTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.fptable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._fptableTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._fptable1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.fptable1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._fptable1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblSetupTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblSetup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblSetupTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._reportTypeTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.ReportType.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._reportTypeTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._reportType1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.ReportType1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._reportType1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._leaveApplicationTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.LeaveApplication.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._leaveApplicationTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblUserTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblUser.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblUserTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblUser1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblUser1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblUser1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblTimeSlabTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblTimeSlab.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblTimeSlabTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblTimeSlab1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblTimeSlab1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblTimeSlab1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblVisitorTransactionTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblVisitorTransaction.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblVisitorTransactionTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._pAY_FORMULATableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.PAY_FORMULA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._pAY_FORMULATableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._pAY_FORMULA1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.PAY_FORMULA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._pAY_FORMULA1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tBLADVANCETableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TBLADVANCE.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tBLADVANCETableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tBLADVANCE1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TBLADVANCE1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tBLADVANCE1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tBLADVANCEDATATableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TBLADVANCEDATA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tBLADVANCEDATATableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tBLADVANCEDATA1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TBLADVANCEDATA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tBLADVANCEDATA1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._pay_MasterTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.Pay_Master.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._pay_MasterTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._pay_Master1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.Pay_Master1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._pay_Master1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblShiftMasterTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblShiftMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblShiftMasterTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblShiftMaster1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblShiftMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblShiftMaster1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblSetup1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblSetup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblSetup1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._holiday1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.Holiday1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._holiday1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._holidayTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.Holiday.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._holidayTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._machineRawPunch1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.MachineRawPunch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._machineRawPunch1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._machineRawPunchTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.MachineRawPunch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._machineRawPunchTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblCompanyTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblCompany.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblCompanyTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblCompany1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblCompany1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblCompany1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblbranchTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblbranch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblbranchTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblbranch1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblbranch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblbranch1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblDepartmentTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblDepartment.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblDepartmentTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblDepartment1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblDepartment1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblDepartment1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblGradeTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblGrade.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblGradeTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblGrade1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblGrade1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblGrade1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblBankTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblBank.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblBankTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblBank1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblBank1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblBank1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblDESPANSARYTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblDESPANSARY.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblDESPANSARYTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._pAY_TEMP1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.PAY_TEMP1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._pAY_TEMP1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblDESPANSARY1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblDESPANSARY1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblDESPANSARY1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._employeeGroup1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.EmployeeGroup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._employeeGroup1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblCatagoryTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblCatagory.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblCatagoryTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblCatagory1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblCatagory1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblCatagory1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblLeaveMasterTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblLeaveMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblLeaveMasterTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblLeaveMaster1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblLeaveMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblLeaveMaster1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblEmployeeTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TblEmployee.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblEmployeeTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblEmployee1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.TblEmployee1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblEmployee1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._leaveApplication1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.LeaveApplication1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._leaveApplication1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblLeaveLedgerTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblLeaveLedger.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblLeaveLedgerTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblTimeRegisterTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblTimeRegister.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblTimeRegisterTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblTimeRegister1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblTimeRegister1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblTimeRegister1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._employeeGroupTableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.EmployeeGroup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._employeeGroupTableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            If (Not (Me._tblMachine1TableAdapter) Is Nothing) Then
                Dim rows() As Global.System.Data.DataRow = dataSet.tblMachine1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (rows) Is Nothing)  _
                            AndAlso (0 < rows.Length)) Then
                    result = (result + Me._tblMachine1TableAdapter.Update(rows))
                    allAddedRows.AddRange(rows)
                End If
            End If
            Return result
        End Function
        
    End Class
    
End Namespace
