Namespace CYNOTRADataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As CYNOTRADataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._tblMachineTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblMachineTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblMachine1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblMachine1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblCompanyTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblCompanyTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblCompany1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblCompany1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblbranchTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblbranchTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblbranch1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblbranch1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblDepartmentTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblDepartmentTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblDepartment1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblDepartment1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblGradeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblGradeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblGrade1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblGrade1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblBankTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblBankTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblBank1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblBank1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblDESPANSARYTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblDESPANSARYTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblDESPANSARY1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblDESPANSARY1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._employeeGroupTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._employeeGroupTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._employeeGroup1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._employeeGroup1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblCatagoryTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblCatagoryTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblCatagory1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblCatagory1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblLeaveMasterTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblLeaveMasterTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblLeaveMaster1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblLeaveMaster1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblEmployeeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblEmployeeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblEmployee1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblEmployee1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._leaveApplication1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._leaveApplication1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblLeaveLedgerTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblLeaveLedgerTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblTimeRegisterTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblTimeRegisterTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblTimeRegister1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblTimeRegister1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._machineRawPunchTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._machineRawPunchTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._machineRawPunch1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._machineRawPunch1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._holidayTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._holidayTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._holiday1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._holiday1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._fptableTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fptableTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._fptable1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fptable1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblSetupTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblSetupTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._reportTypeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._reportTypeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._reportType1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._reportType1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._leaveApplicationTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._leaveApplicationTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblUserTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblUserTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblUser1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblUser1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblTimeSlabTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblTimeSlabTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblTimeSlab1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblTimeSlab1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblVisitorTransactionTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblVisitorTransactionTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAY_FORMULATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAY_FORMULATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAY_FORMULA1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAY_FORMULA1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBLADVANCETableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBLADVANCETableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBLADVANCE1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBLADVANCE1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBLADVANCEDATATableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBLADVANCEDATATableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tBLADVANCEDATA1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tBLADVANCEDATA1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pay_MasterTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pay_MasterTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pay_Master1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pay_Master1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblShiftMasterTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblShiftMasterTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblShiftMaster1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblShiftMaster1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._tblSetup1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._tblSetup1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            If ((Not (Me._pAY_TEMP1TableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pAY_TEMP1TableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection s"& _ 
                        "tring.")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterMana"& _ 
                        "ger TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transa"& _ 
                        "ctions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                If (Not (Me._tblMachineTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblMachineTableAdapter, Me._tblMachineTableAdapter.Connection)
                    Me._tblMachineTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblMachineTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblMachineTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblMachineTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblMachineTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblMachine1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblMachine1TableAdapter, Me._tblMachine1TableAdapter.Connection)
                    Me._tblMachine1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblMachine1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblMachine1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblMachine1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblMachine1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblCompanyTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblCompanyTableAdapter, Me._tblCompanyTableAdapter.Connection)
                    Me._tblCompanyTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblCompanyTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblCompanyTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblCompanyTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblCompanyTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblCompany1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblCompany1TableAdapter, Me._tblCompany1TableAdapter.Connection)
                    Me._tblCompany1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblCompany1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblCompany1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblCompany1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblCompany1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblbranchTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblbranchTableAdapter, Me._tblbranchTableAdapter.Connection)
                    Me._tblbranchTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblbranchTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblbranchTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblbranchTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblbranchTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblbranch1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblbranch1TableAdapter, Me._tblbranch1TableAdapter.Connection)
                    Me._tblbranch1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblbranch1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblbranch1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblbranch1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblbranch1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblDepartmentTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblDepartmentTableAdapter, Me._tblDepartmentTableAdapter.Connection)
                    Me._tblDepartmentTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblDepartmentTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblDepartmentTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblDepartmentTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblDepartmentTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblDepartment1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblDepartment1TableAdapter, Me._tblDepartment1TableAdapter.Connection)
                    Me._tblDepartment1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblDepartment1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblDepartment1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblDepartment1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblDepartment1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblGradeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblGradeTableAdapter, Me._tblGradeTableAdapter.Connection)
                    Me._tblGradeTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblGradeTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblGradeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblGradeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblGradeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblGrade1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblGrade1TableAdapter, Me._tblGrade1TableAdapter.Connection)
                    Me._tblGrade1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblGrade1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblGrade1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblGrade1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblGrade1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblBankTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblBankTableAdapter, Me._tblBankTableAdapter.Connection)
                    Me._tblBankTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblBankTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblBankTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblBankTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblBankTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblBank1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblBank1TableAdapter, Me._tblBank1TableAdapter.Connection)
                    Me._tblBank1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblBank1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblBank1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblBank1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblBank1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblDESPANSARYTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblDESPANSARYTableAdapter, Me._tblDESPANSARYTableAdapter.Connection)
                    Me._tblDESPANSARYTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblDESPANSARYTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblDESPANSARYTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblDESPANSARYTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblDESPANSARYTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblDESPANSARY1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblDESPANSARY1TableAdapter, Me._tblDESPANSARY1TableAdapter.Connection)
                    Me._tblDESPANSARY1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblDESPANSARY1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblDESPANSARY1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblDESPANSARY1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblDESPANSARY1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._employeeGroupTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._employeeGroupTableAdapter, Me._employeeGroupTableAdapter.Connection)
                    Me._employeeGroupTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._employeeGroupTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._employeeGroupTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._employeeGroupTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._employeeGroupTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._employeeGroup1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._employeeGroup1TableAdapter, Me._employeeGroup1TableAdapter.Connection)
                    Me._employeeGroup1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._employeeGroup1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._employeeGroup1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._employeeGroup1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._employeeGroup1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblCatagoryTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblCatagoryTableAdapter, Me._tblCatagoryTableAdapter.Connection)
                    Me._tblCatagoryTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblCatagoryTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblCatagoryTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblCatagoryTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblCatagoryTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblCatagory1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblCatagory1TableAdapter, Me._tblCatagory1TableAdapter.Connection)
                    Me._tblCatagory1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblCatagory1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblCatagory1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblCatagory1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblCatagory1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblLeaveMasterTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblLeaveMasterTableAdapter, Me._tblLeaveMasterTableAdapter.Connection)
                    Me._tblLeaveMasterTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblLeaveMasterTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblLeaveMasterTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblLeaveMasterTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblLeaveMasterTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblLeaveMaster1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblLeaveMaster1TableAdapter, Me._tblLeaveMaster1TableAdapter.Connection)
                    Me._tblLeaveMaster1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblLeaveMaster1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblLeaveMaster1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblLeaveMaster1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblLeaveMaster1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblEmployeeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblEmployeeTableAdapter, Me._tblEmployeeTableAdapter.Connection)
                    Me._tblEmployeeTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblEmployeeTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblEmployeeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblEmployeeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblEmployeeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblEmployee1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblEmployee1TableAdapter, Me._tblEmployee1TableAdapter.Connection)
                    Me._tblEmployee1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblEmployee1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblEmployee1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblEmployee1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblEmployee1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._leaveApplication1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._leaveApplication1TableAdapter, Me._leaveApplication1TableAdapter.Connection)
                    Me._leaveApplication1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._leaveApplication1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._leaveApplication1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._leaveApplication1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._leaveApplication1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblLeaveLedgerTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblLeaveLedgerTableAdapter, Me._tblLeaveLedgerTableAdapter.Connection)
                    Me._tblLeaveLedgerTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblLeaveLedgerTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblLeaveLedgerTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblLeaveLedgerTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblLeaveLedgerTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblTimeRegisterTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblTimeRegisterTableAdapter, Me._tblTimeRegisterTableAdapter.Connection)
                    Me._tblTimeRegisterTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblTimeRegisterTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblTimeRegisterTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblTimeRegisterTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblTimeRegisterTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblTimeRegister1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblTimeRegister1TableAdapter, Me._tblTimeRegister1TableAdapter.Connection)
                    Me._tblTimeRegister1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblTimeRegister1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblTimeRegister1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblTimeRegister1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblTimeRegister1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._machineRawPunchTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._machineRawPunchTableAdapter, Me._machineRawPunchTableAdapter.Connection)
                    Me._machineRawPunchTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._machineRawPunchTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._machineRawPunchTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._machineRawPunchTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._machineRawPunchTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._machineRawPunch1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._machineRawPunch1TableAdapter, Me._machineRawPunch1TableAdapter.Connection)
                    Me._machineRawPunch1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._machineRawPunch1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._machineRawPunch1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._machineRawPunch1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._machineRawPunch1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._holidayTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._holidayTableAdapter, Me._holidayTableAdapter.Connection)
                    Me._holidayTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._holidayTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._holidayTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._holidayTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._holidayTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._holiday1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._holiday1TableAdapter, Me._holiday1TableAdapter.Connection)
                    Me._holiday1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._holiday1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._holiday1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._holiday1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._holiday1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fptableTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fptableTableAdapter, Me._fptableTableAdapter.Connection)
                    Me._fptableTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._fptableTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._fptableTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fptableTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fptableTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fptable1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fptable1TableAdapter, Me._fptable1TableAdapter.Connection)
                    Me._fptable1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._fptable1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._fptable1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fptable1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fptable1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblSetupTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblSetupTableAdapter, Me._tblSetupTableAdapter.Connection)
                    Me._tblSetupTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblSetupTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblSetupTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblSetupTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblSetupTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._reportTypeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._reportTypeTableAdapter, Me._reportTypeTableAdapter.Connection)
                    Me._reportTypeTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._reportTypeTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._reportTypeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._reportTypeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._reportTypeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._reportType1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._reportType1TableAdapter, Me._reportType1TableAdapter.Connection)
                    Me._reportType1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._reportType1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._reportType1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._reportType1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._reportType1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._leaveApplicationTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._leaveApplicationTableAdapter, Me._leaveApplicationTableAdapter.Connection)
                    Me._leaveApplicationTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._leaveApplicationTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._leaveApplicationTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._leaveApplicationTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._leaveApplicationTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblUserTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblUserTableAdapter, Me._tblUserTableAdapter.Connection)
                    Me._tblUserTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblUserTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblUserTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblUserTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblUserTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblUser1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblUser1TableAdapter, Me._tblUser1TableAdapter.Connection)
                    Me._tblUser1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblUser1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblUser1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblUser1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblUser1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblTimeSlabTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblTimeSlabTableAdapter, Me._tblTimeSlabTableAdapter.Connection)
                    Me._tblTimeSlabTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblTimeSlabTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblTimeSlabTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblTimeSlabTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblTimeSlabTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblTimeSlab1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblTimeSlab1TableAdapter, Me._tblTimeSlab1TableAdapter.Connection)
                    Me._tblTimeSlab1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblTimeSlab1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblTimeSlab1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblTimeSlab1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblTimeSlab1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblVisitorTransactionTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblVisitorTransactionTableAdapter, Me._tblVisitorTransactionTableAdapter.Connection)
                    Me._tblVisitorTransactionTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblVisitorTransactionTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblVisitorTransactionTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblVisitorTransactionTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblVisitorTransactionTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAY_FORMULATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAY_FORMULATableAdapter, Me._pAY_FORMULATableAdapter.Connection)
                    Me._pAY_FORMULATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pAY_FORMULATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pAY_FORMULATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAY_FORMULATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAY_FORMULATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAY_FORMULA1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAY_FORMULA1TableAdapter, Me._pAY_FORMULA1TableAdapter.Connection)
                    Me._pAY_FORMULA1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._pAY_FORMULA1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._pAY_FORMULA1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAY_FORMULA1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAY_FORMULA1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBLADVANCETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBLADVANCETableAdapter, Me._tBLADVANCETableAdapter.Connection)
                    Me._tBLADVANCETableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tBLADVANCETableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tBLADVANCETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBLADVANCETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBLADVANCETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBLADVANCE1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBLADVANCE1TableAdapter, Me._tBLADVANCE1TableAdapter.Connection)
                    Me._tBLADVANCE1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tBLADVANCE1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tBLADVANCE1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBLADVANCE1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBLADVANCE1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBLADVANCEDATATableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBLADVANCEDATATableAdapter, Me._tBLADVANCEDATATableAdapter.Connection)
                    Me._tBLADVANCEDATATableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tBLADVANCEDATATableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tBLADVANCEDATATableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBLADVANCEDATATableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBLADVANCEDATATableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tBLADVANCEDATA1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tBLADVANCEDATA1TableAdapter, Me._tBLADVANCEDATA1TableAdapter.Connection)
                    Me._tBLADVANCEDATA1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tBLADVANCEDATA1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tBLADVANCEDATA1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tBLADVANCEDATA1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tBLADVANCEDATA1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pay_MasterTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pay_MasterTableAdapter, Me._pay_MasterTableAdapter.Connection)
                    Me._pay_MasterTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._pay_MasterTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._pay_MasterTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pay_MasterTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pay_MasterTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pay_Master1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pay_Master1TableAdapter, Me._pay_Master1TableAdapter.Connection)
                    Me._pay_Master1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._pay_Master1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._pay_Master1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pay_Master1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pay_Master1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblShiftMasterTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblShiftMasterTableAdapter, Me._tblShiftMasterTableAdapter.Connection)
                    Me._tblShiftMasterTableAdapter.Connection = CType(workConnection,Global.System.Data.SqlClient.SqlConnection)
                    Me._tblShiftMasterTableAdapter.Transaction = CType(workTransaction,Global.System.Data.SqlClient.SqlTransaction)
                    If Me._tblShiftMasterTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblShiftMasterTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblShiftMasterTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblShiftMaster1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblShiftMaster1TableAdapter, Me._tblShiftMaster1TableAdapter.Connection)
                    Me._tblShiftMaster1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblShiftMaster1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblShiftMaster1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblShiftMaster1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblShiftMaster1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._tblSetup1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._tblSetup1TableAdapter, Me._tblSetup1TableAdapter.Connection)
                    Me._tblSetup1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._tblSetup1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._tblSetup1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._tblSetup1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._tblSetup1TableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pAY_TEMP1TableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pAY_TEMP1TableAdapter, Me._pAY_TEMP1TableAdapter.Connection)
                    Me._pAY_TEMP1TableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._pAY_TEMP1TableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._pAY_TEMP1TableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pAY_TEMP1TableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pAY_TEMP1TableAdapter.Adapter)
                    End If
                End If
                '---- Perform updates -----------
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '---- Commit updates -----------
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._tblMachineTableAdapter) Is Nothing) Then
                    Me._tblMachineTableAdapter.Connection = CType(revertConnections(Me._tblMachineTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblMachineTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblMachine1TableAdapter) Is Nothing) Then
                    Me._tblMachine1TableAdapter.Connection = CType(revertConnections(Me._tblMachine1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblMachine1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblCompanyTableAdapter) Is Nothing) Then
                    Me._tblCompanyTableAdapter.Connection = CType(revertConnections(Me._tblCompanyTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblCompanyTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblCompany1TableAdapter) Is Nothing) Then
                    Me._tblCompany1TableAdapter.Connection = CType(revertConnections(Me._tblCompany1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblCompany1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblbranchTableAdapter) Is Nothing) Then
                    Me._tblbranchTableAdapter.Connection = CType(revertConnections(Me._tblbranchTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblbranchTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblbranch1TableAdapter) Is Nothing) Then
                    Me._tblbranch1TableAdapter.Connection = CType(revertConnections(Me._tblbranch1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblbranch1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblDepartmentTableAdapter) Is Nothing) Then
                    Me._tblDepartmentTableAdapter.Connection = CType(revertConnections(Me._tblDepartmentTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblDepartmentTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblDepartment1TableAdapter) Is Nothing) Then
                    Me._tblDepartment1TableAdapter.Connection = CType(revertConnections(Me._tblDepartment1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblDepartment1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblGradeTableAdapter) Is Nothing) Then
                    Me._tblGradeTableAdapter.Connection = CType(revertConnections(Me._tblGradeTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblGradeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblGrade1TableAdapter) Is Nothing) Then
                    Me._tblGrade1TableAdapter.Connection = CType(revertConnections(Me._tblGrade1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblGrade1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblBankTableAdapter) Is Nothing) Then
                    Me._tblBankTableAdapter.Connection = CType(revertConnections(Me._tblBankTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblBankTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblBank1TableAdapter) Is Nothing) Then
                    Me._tblBank1TableAdapter.Connection = CType(revertConnections(Me._tblBank1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblBank1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblDESPANSARYTableAdapter) Is Nothing) Then
                    Me._tblDESPANSARYTableAdapter.Connection = CType(revertConnections(Me._tblDESPANSARYTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblDESPANSARYTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblDESPANSARY1TableAdapter) Is Nothing) Then
                    Me._tblDESPANSARY1TableAdapter.Connection = CType(revertConnections(Me._tblDESPANSARY1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblDESPANSARY1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._employeeGroupTableAdapter) Is Nothing) Then
                    Me._employeeGroupTableAdapter.Connection = CType(revertConnections(Me._employeeGroupTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._employeeGroupTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._employeeGroup1TableAdapter) Is Nothing) Then
                    Me._employeeGroup1TableAdapter.Connection = CType(revertConnections(Me._employeeGroup1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._employeeGroup1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblCatagoryTableAdapter) Is Nothing) Then
                    Me._tblCatagoryTableAdapter.Connection = CType(revertConnections(Me._tblCatagoryTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblCatagoryTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblCatagory1TableAdapter) Is Nothing) Then
                    Me._tblCatagory1TableAdapter.Connection = CType(revertConnections(Me._tblCatagory1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblCatagory1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblLeaveMasterTableAdapter) Is Nothing) Then
                    Me._tblLeaveMasterTableAdapter.Connection = CType(revertConnections(Me._tblLeaveMasterTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblLeaveMasterTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblLeaveMaster1TableAdapter) Is Nothing) Then
                    Me._tblLeaveMaster1TableAdapter.Connection = CType(revertConnections(Me._tblLeaveMaster1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblLeaveMaster1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblEmployeeTableAdapter) Is Nothing) Then
                    Me._tblEmployeeTableAdapter.Connection = CType(revertConnections(Me._tblEmployeeTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblEmployeeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblEmployee1TableAdapter) Is Nothing) Then
                    Me._tblEmployee1TableAdapter.Connection = CType(revertConnections(Me._tblEmployee1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblEmployee1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._leaveApplication1TableAdapter) Is Nothing) Then
                    Me._leaveApplication1TableAdapter.Connection = CType(revertConnections(Me._leaveApplication1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._leaveApplication1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblLeaveLedgerTableAdapter) Is Nothing) Then
                    Me._tblLeaveLedgerTableAdapter.Connection = CType(revertConnections(Me._tblLeaveLedgerTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblLeaveLedgerTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblTimeRegisterTableAdapter) Is Nothing) Then
                    Me._tblTimeRegisterTableAdapter.Connection = CType(revertConnections(Me._tblTimeRegisterTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblTimeRegisterTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblTimeRegister1TableAdapter) Is Nothing) Then
                    Me._tblTimeRegister1TableAdapter.Connection = CType(revertConnections(Me._tblTimeRegister1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblTimeRegister1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._machineRawPunchTableAdapter) Is Nothing) Then
                    Me._machineRawPunchTableAdapter.Connection = CType(revertConnections(Me._machineRawPunchTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._machineRawPunchTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._machineRawPunch1TableAdapter) Is Nothing) Then
                    Me._machineRawPunch1TableAdapter.Connection = CType(revertConnections(Me._machineRawPunch1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._machineRawPunch1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._holidayTableAdapter) Is Nothing) Then
                    Me._holidayTableAdapter.Connection = CType(revertConnections(Me._holidayTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._holidayTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._holiday1TableAdapter) Is Nothing) Then
                    Me._holiday1TableAdapter.Connection = CType(revertConnections(Me._holiday1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._holiday1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fptableTableAdapter) Is Nothing) Then
                    Me._fptableTableAdapter.Connection = CType(revertConnections(Me._fptableTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._fptableTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fptable1TableAdapter) Is Nothing) Then
                    Me._fptable1TableAdapter.Connection = CType(revertConnections(Me._fptable1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._fptable1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblSetupTableAdapter) Is Nothing) Then
                    Me._tblSetupTableAdapter.Connection = CType(revertConnections(Me._tblSetupTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblSetupTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._reportTypeTableAdapter) Is Nothing) Then
                    Me._reportTypeTableAdapter.Connection = CType(revertConnections(Me._reportTypeTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._reportTypeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._reportType1TableAdapter) Is Nothing) Then
                    Me._reportType1TableAdapter.Connection = CType(revertConnections(Me._reportType1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._reportType1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._leaveApplicationTableAdapter) Is Nothing) Then
                    Me._leaveApplicationTableAdapter.Connection = CType(revertConnections(Me._leaveApplicationTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._leaveApplicationTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblUserTableAdapter) Is Nothing) Then
                    Me._tblUserTableAdapter.Connection = CType(revertConnections(Me._tblUserTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblUserTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblUser1TableAdapter) Is Nothing) Then
                    Me._tblUser1TableAdapter.Connection = CType(revertConnections(Me._tblUser1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblUser1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblTimeSlabTableAdapter) Is Nothing) Then
                    Me._tblTimeSlabTableAdapter.Connection = CType(revertConnections(Me._tblTimeSlabTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblTimeSlabTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblTimeSlab1TableAdapter) Is Nothing) Then
                    Me._tblTimeSlab1TableAdapter.Connection = CType(revertConnections(Me._tblTimeSlab1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblTimeSlab1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblVisitorTransactionTableAdapter) Is Nothing) Then
                    Me._tblVisitorTransactionTableAdapter.Connection = CType(revertConnections(Me._tblVisitorTransactionTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblVisitorTransactionTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAY_FORMULATableAdapter) Is Nothing) Then
                    Me._pAY_FORMULATableAdapter.Connection = CType(revertConnections(Me._pAY_FORMULATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pAY_FORMULATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAY_FORMULA1TableAdapter) Is Nothing) Then
                    Me._pAY_FORMULA1TableAdapter.Connection = CType(revertConnections(Me._pAY_FORMULA1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._pAY_FORMULA1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBLADVANCETableAdapter) Is Nothing) Then
                    Me._tBLADVANCETableAdapter.Connection = CType(revertConnections(Me._tBLADVANCETableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tBLADVANCETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBLADVANCE1TableAdapter) Is Nothing) Then
                    Me._tBLADVANCE1TableAdapter.Connection = CType(revertConnections(Me._tBLADVANCE1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tBLADVANCE1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBLADVANCEDATATableAdapter) Is Nothing) Then
                    Me._tBLADVANCEDATATableAdapter.Connection = CType(revertConnections(Me._tBLADVANCEDATATableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tBLADVANCEDATATableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tBLADVANCEDATA1TableAdapter) Is Nothing) Then
                    Me._tBLADVANCEDATA1TableAdapter.Connection = CType(revertConnections(Me._tBLADVANCEDATA1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tBLADVANCEDATA1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pay_MasterTableAdapter) Is Nothing) Then
                    Me._pay_MasterTableAdapter.Connection = CType(revertConnections(Me._pay_MasterTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._pay_MasterTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pay_Master1TableAdapter) Is Nothing) Then
                    Me._pay_Master1TableAdapter.Connection = CType(revertConnections(Me._pay_Master1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._pay_Master1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblShiftMasterTableAdapter) Is Nothing) Then
                    Me._tblShiftMasterTableAdapter.Connection = CType(revertConnections(Me._tblShiftMasterTableAdapter),Global.System.Data.SqlClient.SqlConnection)
                    Me._tblShiftMasterTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblShiftMaster1TableAdapter) Is Nothing) Then
                    Me._tblShiftMaster1TableAdapter.Connection = CType(revertConnections(Me._tblShiftMaster1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblShiftMaster1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._tblSetup1TableAdapter) Is Nothing) Then
                    Me._tblSetup1TableAdapter.Connection = CType(revertConnections(Me._tblSetup1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._tblSetup1TableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pAY_TEMP1TableAdapter) Is Nothing) Then
                    Me._pAY_TEMP1TableAdapter.Connection = CType(revertConnections(Me._pAY_TEMP1TableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._pAY_TEMP1TableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
    End Class
End Namespace
