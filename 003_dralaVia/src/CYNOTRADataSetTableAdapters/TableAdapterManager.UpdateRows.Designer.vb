Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Private _updateOrder As UpdateOrderOption

        Private _backupDataSetBeforeUpdate As Boolean

        Private _connection As Global.System.Data.IDbConnection

        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property

        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property

        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._tblMachineTableAdapter) Is Nothing) AndAlso (Not (Me._tblMachineTableAdapter.Connection) Is Nothing)) Then Return Me._tblMachineTableAdapter.Connection
                If ((Not (Me._fptableTableAdapter) Is Nothing) AndAlso (Not (Me._fptableTableAdapter.Connection) Is Nothing)) Then Return Me._fptableTableAdapter.Connection
                If ((Not (Me._fptable1TableAdapter) Is Nothing) AndAlso (Not (Me._fptable1TableAdapter.Connection) Is Nothing)) Then Return Me._fptable1TableAdapter.Connection
                If ((Not (Me._tblSetupTableAdapter) Is Nothing) AndAlso (Not (Me._tblSetupTableAdapter.Connection) Is Nothing)) Then Return Me._tblSetupTableAdapter.Connection
                If ((Not (Me._reportTypeTableAdapter) Is Nothing) AndAlso (Not (Me._reportTypeTableAdapter.Connection) Is Nothing)) Then Return Me._reportTypeTableAdapter.Connection
                If ((Not (Me._reportType1TableAdapter) Is Nothing) AndAlso (Not (Me._reportType1TableAdapter.Connection) Is Nothing)) Then Return Me._reportType1TableAdapter.Connection
                If ((Not (Me._leaveApplicationTableAdapter) Is Nothing) AndAlso (Not (Me._leaveApplicationTableAdapter.Connection) Is Nothing)) Then Return Me._leaveApplicationTableAdapter.Connection
                If ((Not (Me._tblUserTableAdapter) Is Nothing) AndAlso (Not (Me._tblUserTableAdapter.Connection) Is Nothing)) Then Return Me._tblUserTableAdapter.Connection
                If ((Not (Me._tblUser1TableAdapter) Is Nothing) AndAlso (Not (Me._tblUser1TableAdapter.Connection) Is Nothing)) Then Return Me._tblUser1TableAdapter.Connection
                If ((Not (Me._tblTimeSlabTableAdapter) Is Nothing) AndAlso (Not (Me._tblTimeSlabTableAdapter.Connection) Is Nothing)) Then Return Me._tblTimeSlabTableAdapter.Connection
                If ((Not (Me._tblTimeSlab1TableAdapter) Is Nothing) AndAlso (Not (Me._tblTimeSlab1TableAdapter.Connection) Is Nothing)) Then Return Me._tblTimeSlab1TableAdapter.Connection
                If ((Not (Me._tblVisitorTransactionTableAdapter) Is Nothing) AndAlso (Not (Me._tblVisitorTransactionTableAdapter.Connection) Is Nothing)) Then Return Me._tblVisitorTransactionTableAdapter.Connection
                If ((Not (Me._pAY_FORMULATableAdapter) Is Nothing) AndAlso (Not (Me._pAY_FORMULATableAdapter.Connection) Is Nothing)) Then Return Me._pAY_FORMULATableAdapter.Connection
                If ((Not (Me._pAY_FORMULA1TableAdapter) Is Nothing) AndAlso (Not (Me._pAY_FORMULA1TableAdapter.Connection) Is Nothing)) Then Return Me._pAY_FORMULA1TableAdapter.Connection
                If ((Not (Me._tBLADVANCETableAdapter) Is Nothing) AndAlso (Not (Me._tBLADVANCETableAdapter.Connection) Is Nothing)) Then Return Me._tBLADVANCETableAdapter.Connection
                If ((Not (Me._tBLADVANCE1TableAdapter) Is Nothing) AndAlso (Not (Me._tBLADVANCE1TableAdapter.Connection) Is Nothing)) Then Return Me._tBLADVANCE1TableAdapter.Connection
                If ((Not (Me._tBLADVANCEDATATableAdapter) Is Nothing) AndAlso (Not (Me._tBLADVANCEDATATableAdapter.Connection) Is Nothing)) Then Return Me._tBLADVANCEDATATableAdapter.Connection
                If ((Not (Me._tBLADVANCEDATA1TableAdapter) Is Nothing) AndAlso (Not (Me._tBLADVANCEDATA1TableAdapter.Connection) Is Nothing)) Then Return Me._tBLADVANCEDATA1TableAdapter.Connection
                If ((Not (Me._pay_MasterTableAdapter) Is Nothing) AndAlso (Not (Me._pay_MasterTableAdapter.Connection) Is Nothing)) Then Return Me._pay_MasterTableAdapter.Connection
                If ((Not (Me._pay_Master1TableAdapter) Is Nothing) AndAlso (Not (Me._pay_Master1TableAdapter.Connection) Is Nothing)) Then Return Me._pay_Master1TableAdapter.Connection
                If ((Not (Me._tblShiftMasterTableAdapter) Is Nothing) AndAlso (Not (Me._tblShiftMasterTableAdapter.Connection) Is Nothing)) Then Return Me._tblShiftMasterTableAdapter.Connection
                If ((Not (Me._tblShiftMaster1TableAdapter) Is Nothing) AndAlso (Not (Me._tblShiftMaster1TableAdapter.Connection) Is Nothing)) Then Return Me._tblShiftMaster1TableAdapter.Connection
                If ((Not (Me._tblSetup1TableAdapter) Is Nothing) AndAlso (Not (Me._tblSetup1TableAdapter.Connection) Is Nothing)) Then Return Me._tblSetup1TableAdapter.Connection
                If ((Not (Me._holiday1TableAdapter) Is Nothing) AndAlso (Not (Me._holiday1TableAdapter.Connection) Is Nothing)) Then Return Me._holiday1TableAdapter.Connection
                If ((Not (Me._holidayTableAdapter) Is Nothing) AndAlso (Not (Me._holidayTableAdapter.Connection) Is Nothing)) Then Return Me._holidayTableAdapter.Connection
                If ((Not (Me._machineRawPunch1TableAdapter) Is Nothing) AndAlso (Not (Me._machineRawPunch1TableAdapter.Connection) Is Nothing)) Then Return Me._machineRawPunch1TableAdapter.Connection
                If ((Not (Me._machineRawPunchTableAdapter) Is Nothing) AndAlso (Not (Me._machineRawPunchTableAdapter.Connection) Is Nothing)) Then Return Me._machineRawPunchTableAdapter.Connection
                If ((Not (Me._tblCompanyTableAdapter) Is Nothing) AndAlso (Not (Me._tblCompanyTableAdapter.Connection) Is Nothing)) Then Return Me._tblCompanyTableAdapter.Connection
                If ((Not (Me._tblCompany1TableAdapter) Is Nothing) AndAlso (Not (Me._tblCompany1TableAdapter.Connection) Is Nothing)) Then Return Me._tblCompany1TableAdapter.Connection
                If ((Not (Me._tblbranchTableAdapter) Is Nothing) AndAlso (Not (Me._tblbranchTableAdapter.Connection) Is Nothing)) Then Return Me._tblbranchTableAdapter.Connection
                If ((Not (Me._tblbranch1TableAdapter) Is Nothing) AndAlso (Not (Me._tblbranch1TableAdapter.Connection) Is Nothing)) Then Return Me._tblbranch1TableAdapter.Connection
                If ((Not (Me._tblDepartmentTableAdapter) Is Nothing) AndAlso (Not (Me._tblDepartmentTableAdapter.Connection) Is Nothing)) Then Return Me._tblDepartmentTableAdapter.Connection
                If ((Not (Me._tblDepartment1TableAdapter) Is Nothing) AndAlso (Not (Me._tblDepartment1TableAdapter.Connection) Is Nothing)) Then Return Me._tblDepartment1TableAdapter.Connection
                If ((Not (Me._tblGradeTableAdapter) Is Nothing) AndAlso (Not (Me._tblGradeTableAdapter.Connection) Is Nothing)) Then Return Me._tblGradeTableAdapter.Connection
                If ((Not (Me._tblGrade1TableAdapter) Is Nothing) AndAlso (Not (Me._tblGrade1TableAdapter.Connection) Is Nothing)) Then Return Me._tblGrade1TableAdapter.Connection
                If ((Not (Me._tblBankTableAdapter) Is Nothing) AndAlso (Not (Me._tblBankTableAdapter.Connection) Is Nothing)) Then Return Me._tblBankTableAdapter.Connection
                If ((Not (Me._tblBank1TableAdapter) Is Nothing) AndAlso (Not (Me._tblBank1TableAdapter.Connection) Is Nothing)) Then Return Me._tblBank1TableAdapter.Connection
                If ((Not (Me._tblDESPANSARYTableAdapter) Is Nothing) AndAlso (Not (Me._tblDESPANSARYTableAdapter.Connection) Is Nothing)) Then Return Me._tblDESPANSARYTableAdapter.Connection
                If ((Not (Me._pAY_TEMP1TableAdapter) Is Nothing) AndAlso (Not (Me._pAY_TEMP1TableAdapter.Connection) Is Nothing)) Then Return Me._pAY_TEMP1TableAdapter.Connection
                If ((Not (Me._tblDESPANSARY1TableAdapter) Is Nothing) AndAlso (Not (Me._tblDESPANSARY1TableAdapter.Connection) Is Nothing)) Then Return Me._tblDESPANSARY1TableAdapter.Connection
                If ((Not (Me._employeeGroup1TableAdapter) Is Nothing) AndAlso (Not (Me._employeeGroup1TableAdapter.Connection) Is Nothing)) Then Return Me._employeeGroup1TableAdapter.Connection
                If ((Not (Me._tblCatagoryTableAdapter) Is Nothing) AndAlso (Not (Me._tblCatagoryTableAdapter.Connection) Is Nothing)) Then Return Me._tblCatagoryTableAdapter.Connection
                If ((Not (Me._tblCatagory1TableAdapter) Is Nothing) AndAlso (Not (Me._tblCatagory1TableAdapter.Connection) Is Nothing)) Then Return Me._tblCatagory1TableAdapter.Connection
                If ((Not (Me._tblLeaveMasterTableAdapter) Is Nothing) AndAlso (Not (Me._tblLeaveMasterTableAdapter.Connection) Is Nothing)) Then Return Me._tblLeaveMasterTableAdapter.Connection
                If ((Not (Me._tblLeaveMaster1TableAdapter) Is Nothing) AndAlso (Not (Me._tblLeaveMaster1TableAdapter.Connection) Is Nothing)) Then Return Me._tblLeaveMaster1TableAdapter.Connection
                If ((Not (Me._tblEmployeeTableAdapter) Is Nothing) AndAlso (Not (Me._tblEmployeeTableAdapter.Connection) Is Nothing)) Then Return Me._tblEmployeeTableAdapter.Connection
                If ((Not (Me._tblEmployee1TableAdapter) Is Nothing) AndAlso (Not (Me._tblEmployee1TableAdapter.Connection) Is Nothing)) Then Return Me._tblEmployee1TableAdapter.Connection
                If ((Not (Me._leaveApplication1TableAdapter) Is Nothing) AndAlso (Not (Me._leaveApplication1TableAdapter.Connection) Is Nothing)) Then Return Me._leaveApplication1TableAdapter.Connection
                If ((Not (Me._tblLeaveLedgerTableAdapter) Is Nothing) AndAlso (Not (Me._tblLeaveLedgerTableAdapter.Connection) Is Nothing)) Then Return Me._tblLeaveLedgerTableAdapter.Connection
                If ((Not (Me._tblTimeRegisterTableAdapter) Is Nothing) AndAlso (Not (Me._tblTimeRegisterTableAdapter.Connection) Is Nothing)) Then Return Me._tblTimeRegisterTableAdapter.Connection
                If ((Not (Me._tblTimeRegister1TableAdapter) Is Nothing) AndAlso (Not (Me._tblTimeRegister1TableAdapter.Connection) Is Nothing)) Then Return Me._tblTimeRegister1TableAdapter.Connection
                If ((Not (Me._employeeGroupTableAdapter) Is Nothing) AndAlso (Not (Me._employeeGroupTableAdapter.Connection) Is Nothing)) Then Return Me._employeeGroupTableAdapter.Connection
                If ((Not (Me._tblMachine1TableAdapter) Is Nothing) AndAlso (Not (Me._tblMachine1TableAdapter.Connection) Is Nothing)) Then Return Me._tblMachine1TableAdapter.Connection
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property

        Private Function UpdateUpdatedRows(ByVal dataSet As CYNOTRADataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            result = (result + Me.UpdateRows(Me._tblMachineTableAdapter, Me.GetRealUpdatedRows(dataSet.tblMachine.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._fptableTableAdapter, Me.GetRealUpdatedRows(dataSet.fptable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._fptable1TableAdapter, Me.GetRealUpdatedRows(dataSet.fptable1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblSetupTableAdapter, Me.GetRealUpdatedRows(dataSet.tblSetup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._reportTypeTableAdapter, Me.GetRealUpdatedRows(dataSet.ReportType.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._reportType1TableAdapter, Me.GetRealUpdatedRows(dataSet.ReportType1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._leaveApplicationTableAdapter, Me.GetRealUpdatedRows(dataSet.LeaveApplication.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblUserTableAdapter, Me.GetRealUpdatedRows(dataSet.tblUser.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblUser1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblUser1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeSlabTableAdapter, Me.GetRealUpdatedRows(dataSet.tblTimeSlab.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeSlab1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblTimeSlab1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblVisitorTransactionTableAdapter, Me.GetRealUpdatedRows(dataSet.tblVisitorTransaction.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_FORMULATableAdapter, Me.GetRealUpdatedRows(dataSet.PAY_FORMULA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_FORMULA1TableAdapter, Me.GetRealUpdatedRows(dataSet.PAY_FORMULA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCETableAdapter, Me.GetRealUpdatedRows(dataSet.TBLADVANCE.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCE1TableAdapter, Me.GetRealUpdatedRows(dataSet.TBLADVANCE1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCEDATATableAdapter, Me.GetRealUpdatedRows(dataSet.TBLADVANCEDATA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCEDATA1TableAdapter, Me.GetRealUpdatedRows(dataSet.TBLADVANCEDATA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._pay_MasterTableAdapter, Me.GetRealUpdatedRows(dataSet.Pay_Master.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._pay_Master1TableAdapter, Me.GetRealUpdatedRows(dataSet.Pay_Master1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblShiftMasterTableAdapter, Me.GetRealUpdatedRows(dataSet.tblShiftMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblShiftMaster1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblShiftMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblSetup1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblSetup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._holiday1TableAdapter, Me.GetRealUpdatedRows(dataSet.Holiday1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._holidayTableAdapter, Me.GetRealUpdatedRows(dataSet.Holiday.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._machineRawPunch1TableAdapter, Me.GetRealUpdatedRows(dataSet.MachineRawPunch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._machineRawPunchTableAdapter, Me.GetRealUpdatedRows(dataSet.MachineRawPunch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCompanyTableAdapter, Me.GetRealUpdatedRows(dataSet.tblCompany.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCompany1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblCompany1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblbranchTableAdapter, Me.GetRealUpdatedRows(dataSet.tblbranch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblbranch1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblbranch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDepartmentTableAdapter, Me.GetRealUpdatedRows(dataSet.tblDepartment.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDepartment1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblDepartment1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblGradeTableAdapter, Me.GetRealUpdatedRows(dataSet.tblGrade.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblGrade1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblGrade1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblBankTableAdapter, Me.GetRealUpdatedRows(dataSet.tblBank.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblBank1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblBank1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDESPANSARYTableAdapter, Me.GetRealUpdatedRows(dataSet.tblDESPANSARY.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_TEMP1TableAdapter, Me.GetRealUpdatedRows(dataSet.PAY_TEMP1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDESPANSARY1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblDESPANSARY1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._employeeGroup1TableAdapter, Me.GetRealUpdatedRows(dataSet.EmployeeGroup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCatagoryTableAdapter, Me.GetRealUpdatedRows(dataSet.tblCatagory.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCatagory1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblCatagory1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveMasterTableAdapter, Me.GetRealUpdatedRows(dataSet.tblLeaveMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveMaster1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblLeaveMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblEmployeeTableAdapter, Me.GetRealUpdatedRows(dataSet.TblEmployee.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblEmployee1TableAdapter, Me.GetRealUpdatedRows(dataSet.TblEmployee1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._leaveApplication1TableAdapter, Me.GetRealUpdatedRows(dataSet.LeaveApplication1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveLedgerTableAdapter, Me.GetRealUpdatedRows(dataSet.tblLeaveLedger.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeRegisterTableAdapter, Me.GetRealUpdatedRows(dataSet.tblTimeRegister.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeRegister1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblTimeRegister1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._employeeGroupTableAdapter, Me.GetRealUpdatedRows(dataSet.EmployeeGroup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblMachine1TableAdapter, Me.GetRealUpdatedRows(dataSet.tblMachine1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent), allAddedRows), allChangedRows))
            Return result
        End Function

        Private Function UpdateDeletedRows(ByVal dataSet As CYNOTRADataSet, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            result = (result + Me.UpdateRows(Me._tblMachine1TableAdapter, dataSet.tblMachine1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._employeeGroupTableAdapter, dataSet.EmployeeGroup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeRegister1TableAdapter, dataSet.tblTimeRegister1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeRegisterTableAdapter, dataSet.tblTimeRegister.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveLedgerTableAdapter, dataSet.tblLeaveLedger.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._leaveApplication1TableAdapter, dataSet.LeaveApplication1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblEmployee1TableAdapter, dataSet.TblEmployee1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblEmployeeTableAdapter, dataSet.TblEmployee.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveMaster1TableAdapter, dataSet.tblLeaveMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblLeaveMasterTableAdapter, dataSet.tblLeaveMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCatagory1TableAdapter, dataSet.tblCatagory1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCatagoryTableAdapter, dataSet.tblCatagory.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._employeeGroup1TableAdapter, dataSet.EmployeeGroup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDESPANSARY1TableAdapter, dataSet.tblDESPANSARY1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_TEMP1TableAdapter, dataSet.PAY_TEMP1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDESPANSARYTableAdapter, dataSet.tblDESPANSARY.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblBank1TableAdapter, dataSet.tblBank1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblBankTableAdapter, dataSet.tblBank.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblGrade1TableAdapter, dataSet.tblGrade1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblGradeTableAdapter, dataSet.tblGrade.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDepartment1TableAdapter, dataSet.tblDepartment1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblDepartmentTableAdapter, dataSet.tblDepartment.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblbranch1TableAdapter, dataSet.tblbranch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblbranchTableAdapter, dataSet.tblbranch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCompany1TableAdapter, dataSet.tblCompany1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblCompanyTableAdapter, dataSet.tblCompany.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._machineRawPunchTableAdapter, dataSet.MachineRawPunch.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._machineRawPunch1TableAdapter, dataSet.MachineRawPunch1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._holidayTableAdapter, dataSet.Holiday.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._holiday1TableAdapter, dataSet.Holiday1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblSetup1TableAdapter, dataSet.tblSetup1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblShiftMaster1TableAdapter, dataSet.tblShiftMaster1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblShiftMasterTableAdapter, dataSet.tblShiftMaster.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._pay_Master1TableAdapter, dataSet.Pay_Master1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._pay_MasterTableAdapter, dataSet.Pay_Master.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCEDATA1TableAdapter, dataSet.TBLADVANCEDATA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCEDATATableAdapter, dataSet.TBLADVANCEDATA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCE1TableAdapter, dataSet.TBLADVANCE1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tBLADVANCETableAdapter, dataSet.TBLADVANCE.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_FORMULA1TableAdapter, dataSet.PAY_FORMULA1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._pAY_FORMULATableAdapter, dataSet.PAY_FORMULA.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblVisitorTransactionTableAdapter, dataSet.tblVisitorTransaction.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeSlab1TableAdapter, dataSet.tblTimeSlab1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblTimeSlabTableAdapter, dataSet.tblTimeSlab.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblUser1TableAdapter, dataSet.tblUser1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblUserTableAdapter, dataSet.tblUser.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._leaveApplicationTableAdapter, dataSet.LeaveApplication.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._reportType1TableAdapter, dataSet.ReportType1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._reportTypeTableAdapter, dataSet.ReportType.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblSetupTableAdapter, dataSet.tblSetup.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._fptable1TableAdapter, dataSet.fptable1.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._fptableTableAdapter, dataSet.fptable.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            result = (result + Me.UpdateRows(Me._tblMachineTableAdapter, dataSet.tblMachine.Select(Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted), allChangedRows))
            Return result
        End Function

        Private Function UpdateRows(ByVal adapter As Object, ByVal rows() As Global.System.Data.DataRow, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            If ((adapter Is Nothing) OrElse (rows.Length = 0)) Then
                Return 0
            End If
            Dim result As Integer = adapter.Update(rows)
            allChangedRows.AddRange(rows)
            Return result
        End Function

        Private Function GetRealUpdatedRows(ByVal updatedRows() As Global.System.Data.DataRow, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Global.System.Data.DataRow()
            If ((updatedRows Is Nothing) OrElse (updatedRows.Length < 1)) Then
                Return New Global.System.Data.DataRow(-1) {}
            End If
            If ((allAddedRows Is Nothing) OrElse (allAddedRows.Count < 1)) Then
                Return updatedRows
            End If
            Dim realUpdatedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim i As Integer = 0
            Do While (i < updatedRows.Length)
                Dim row As Global.System.Data.DataRow = updatedRows(i)
                If (allAddedRows.Contains(row) = false) Then
                    realUpdatedRows.Add(row)
                End If
                i = (i + 1)
            Loop
            Return realUpdatedRows.ToArray
        End Function

        Protected Overridable Function MatchTableAdapterConnection(ByVal inputConnection As Global.System.Data.IDbConnection) As Boolean
            If (Not (Me._connection) Is Nothing) Then
                Return true
            End If
            If ((Me.Connection Is Nothing)  _
                        OrElse (inputConnection Is Nothing)) Then
                Return true
            End If
            If String.Equals(Me.Connection.ConnectionString, inputConnection.ConnectionString, Global.System.StringComparison.Ordinal) Then
                Return true
            End If
            Return false
        End Function

        Public Enum UpdateOrderOption

            InsertUpdateDelete = 0

            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
