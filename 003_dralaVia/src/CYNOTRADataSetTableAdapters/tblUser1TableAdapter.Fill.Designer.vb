Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblUser1TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _transaction As Global.System.Data.OleDb.OleDbTransaction

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Friend Property Transaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblUser1"
            tableMapping.ColumnMappings.Add("USER_R", "USER_R")
            tableMapping.ColumnMappings.Add("USERDESCRIPRION", "USERDESCRIPRION")
            tableMapping.ColumnMappings.Add("PASSWORD", "PASSWORD")
            tableMapping.ColumnMappings.Add("AutoProcess", "AutoProcess")
            tableMapping.ColumnMappings.Add("DataProcess", "DataProcess")
            tableMapping.ColumnMappings.Add("Main", "Main")
            tableMapping.ColumnMappings.Add("V_Transaction", "V_Transaction")
            tableMapping.ColumnMappings.Add("Admin", "Admin")
            tableMapping.ColumnMappings.Add("Payroll", "Payroll")
            tableMapping.ColumnMappings.Add("Reports", "Reports")
            tableMapping.ColumnMappings.Add("Leave", "Leave")
            tableMapping.ColumnMappings.Add("Company", "Company")
            tableMapping.ColumnMappings.Add("Department", "Department")
            tableMapping.ColumnMappings.Add("Section", "Section")
            tableMapping.ColumnMappings.Add("Grade", "Grade")
            tableMapping.ColumnMappings.Add("Category", "Category")
            tableMapping.ColumnMappings.Add("Shift", "Shift")
            tableMapping.ColumnMappings.Add("Employee", "Employee")
            tableMapping.ColumnMappings.Add("Visitor", "Visitor")
            tableMapping.ColumnMappings.Add("Reason_Card", "Reason_Card")
            tableMapping.ColumnMappings.Add("Manual_Attendance", "Manual_Attendance")
            tableMapping.ColumnMappings.Add("OstoOt", "OstoOt")
            tableMapping.ColumnMappings.Add("ShiftChange", "ShiftChange")
            tableMapping.ColumnMappings.Add("HoliDay", "HoliDay")
            tableMapping.ColumnMappings.Add("LeaveMaster", "LeaveMaster")
            tableMapping.ColumnMappings.Add("LeaveApplication", "LeaveApplication")
            tableMapping.ColumnMappings.Add("LeaveAccural", "LeaveAccural")
            tableMapping.ColumnMappings.Add("LeaveAccuralAuto", "LeaveAccuralAuto")
            tableMapping.ColumnMappings.Add("TimeOfficeSetup", "TimeOfficeSetup")
            tableMapping.ColumnMappings.Add("UserPrevilege", "UserPrevilege")
            tableMapping.ColumnMappings.Add("Verification", "Verification")
            tableMapping.ColumnMappings.Add("InstallationSetup", "InstallationSetup")
            tableMapping.ColumnMappings.Add("EmployeeSetup", "EmployeeSetup")
            tableMapping.ColumnMappings.Add("ArearEntry", "ArearEntry")
            tableMapping.ColumnMappings.Add("Advance_Loan", "Advance_Loan")
            tableMapping.ColumnMappings.Add("Form16", "Form16")
            tableMapping.ColumnMappings.Add("Form16Return", "Form16Return")
            tableMapping.ColumnMappings.Add("payrollFormula", "payrollFormula")
            tableMapping.ColumnMappings.Add("PayrollSetup", "PayrollSetup")
            tableMapping.ColumnMappings.Add("LoanAdjustment", "LoanAdjustment")
            tableMapping.ColumnMappings.Add("TimeOfficeReport", "TimeOfficeReport")
            tableMapping.ColumnMappings.Add("VisitorReport", "VisitorReport")
            tableMapping.ColumnMappings.Add("PayrollReport", "PayrollReport")
            tableMapping.ColumnMappings.Add("RegisterCreation", "RegisterCreation")
            tableMapping.ColumnMappings.Add("RegisterUpdation", "RegisterUpdation")
            tableMapping.ColumnMappings.Add("BackDateProcess", "BackDateProcess")
            tableMapping.ColumnMappings.Add("ReProcess", "ReProcess")
            tableMapping.ColumnMappings.Add("OTCAL", "OTCAL")
            tableMapping.ColumnMappings.Add("auth_comp", "auth_comp")
            tableMapping.ColumnMappings.Add("Auth_dept", "Auth_dept")
            tableMapping.ColumnMappings.Add("USERTYPE", "USERTYPE")
            tableMapping.ColumnMappings.Add("paycode", "paycode")
            tableMapping.ColumnMappings.Add("CompAdd", "CompAdd")
            tableMapping.ColumnMappings.Add("CompModi", "CompModi")
            tableMapping.ColumnMappings.Add("CompDel", "CompDel")
            tableMapping.ColumnMappings.Add("DeptAdd", "DeptAdd")
            tableMapping.ColumnMappings.Add("DeptModi", "DeptModi")
            tableMapping.ColumnMappings.Add("DeptDel", "DeptDel")
            tableMapping.ColumnMappings.Add("CatAdd", "CatAdd")
            tableMapping.ColumnMappings.Add("CatModi", "CatModi")
            tableMapping.ColumnMappings.Add("CatDel", "CatDel")
            tableMapping.ColumnMappings.Add("SecAdd", "SecAdd")
            tableMapping.ColumnMappings.Add("SecModi", "SecModi")
            tableMapping.ColumnMappings.Add("SecDel", "SecDel")
            tableMapping.ColumnMappings.Add("GrdAdd", "GrdAdd")
            tableMapping.ColumnMappings.Add("GrdModi", "GrdModi")
            tableMapping.ColumnMappings.Add("GrdDel", "GrdDel")
            tableMapping.ColumnMappings.Add("SftAdd", "SftAdd")
            tableMapping.ColumnMappings.Add("SftModi", "SftModi")
            tableMapping.ColumnMappings.Add("SftDel", "SftDel")
            tableMapping.ColumnMappings.Add("EmpAdd", "EmpAdd")
            tableMapping.ColumnMappings.Add("EmpModi", "EmpModi")
            tableMapping.ColumnMappings.Add("EmpDel", "EmpDel")
            tableMapping.ColumnMappings.Add("DataMaintenance", "DataMaintenance")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblUser` WHERE ((`USER_R` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USER_R", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblUser` (`USER_R`, `USERDESCRIPRION`, `PASSWORD`, `AutoProcess`, `"& _ 
                "DataProcess`, `Main`, `V_Transaction`, `Admin`, `Payroll`, `Reports`, `Leave`, `"& _ 
                "Company`, `Department`, `Section`, `Grade`, `Category`, `Shift`, `Employee`, `Vi"& _ 
                "sitor`, `Reason_Card`, `Manual_Attendance`, `OstoOt`, `ShiftChange`, `HoliDay`, "& _ 
                "`LeaveMaster`, `LeaveApplication`, `LeaveAccural`, `LeaveAccuralAuto`, `TimeOffi"& _ 
                "ceSetup`, `UserPrevilege`, `Verification`, `InstallationSetup`, `EmployeeSetup`,"& _ 
                " `ArearEntry`, `Advance_Loan`, `Form16`, `Form16Return`, `payrollFormula`, `Payr"& _ 
                "ollSetup`, `LoanAdjustment`, `TimeOfficeReport`, `VisitorReport`, `PayrollReport"& _ 
                "`, `RegisterCreation`, `RegisterUpdation`, `BackDateProcess`, `ReProcess`, `OTCA"& _ 
                "L`, `auth_comp`, `Auth_dept`, `USERTYPE`, `paycode`, `CompAdd`, `CompModi`, `Com"& _ 
                "pDel`, `DeptAdd`, `DeptModi`, `DeptDel`, `CatAdd`, `CatModi`, `CatDel`, `SecAdd`"& _ 
                ", `SecModi`, `SecDel`, `GrdAdd`, `GrdModi`, `GrdDel`, `SftAdd`, `SftModi`, `SftD"& _ 
                "el`, `EmpAdd`, `EmpModi`, `EmpDel`, `DataMaintenance`) VALUES (?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "USER_R")
            Me._adapter.InsertCommand.Parameters.Add("USERDESCRIPRION", Global.System.Data.OleDb.OleDbType.WChar, 0, "USERDESCRIPRION")
            Me._adapter.InsertCommand.Parameters.Add("PASSWORD", Global.System.Data.OleDb.OleDbType.WChar, 0, "PASSWORD")
            Me._adapter.InsertCommand.Parameters.Add("AutoProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "AutoProcess")
            Me._adapter.InsertCommand.Parameters.Add("DataProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "DataProcess")
            Me._adapter.InsertCommand.Parameters.Add("Main", Global.System.Data.OleDb.OleDbType.WChar, 0, "Main")
            Me._adapter.InsertCommand.Parameters.Add("V_Transaction", Global.System.Data.OleDb.OleDbType.WChar, 0, "V_Transaction")
            Me._adapter.InsertCommand.Parameters.Add("Admin", Global.System.Data.OleDb.OleDbType.WChar, 0, "Admin")
            Me._adapter.InsertCommand.Parameters.Add("Payroll", Global.System.Data.OleDb.OleDbType.WChar, 0, "Payroll")
            Me._adapter.InsertCommand.Parameters.Add("Reports", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reports")
            Me._adapter.InsertCommand.Parameters.Add("Leave", Global.System.Data.OleDb.OleDbType.WChar, 0, "Leave")
            Me._adapter.InsertCommand.Parameters.Add("Company", Global.System.Data.OleDb.OleDbType.WChar, 0, "Company")
            Me._adapter.InsertCommand.Parameters.Add("Department", Global.System.Data.OleDb.OleDbType.WChar, 0, "Department")
            Me._adapter.InsertCommand.Parameters.Add("Section", Global.System.Data.OleDb.OleDbType.WChar, 0, "Section")
            Me._adapter.InsertCommand.Parameters.Add("Grade", Global.System.Data.OleDb.OleDbType.WChar, 0, "Grade")
            Me._adapter.InsertCommand.Parameters.Add("Category", Global.System.Data.OleDb.OleDbType.WChar, 0, "Category")
            Me._adapter.InsertCommand.Parameters.Add("Shift", Global.System.Data.OleDb.OleDbType.WChar, 0, "Shift")
            Me._adapter.InsertCommand.Parameters.Add("Employee", Global.System.Data.OleDb.OleDbType.WChar, 0, "Employee")
            Me._adapter.InsertCommand.Parameters.Add("Visitor", Global.System.Data.OleDb.OleDbType.WChar, 0, "Visitor")
            Me._adapter.InsertCommand.Parameters.Add("Reason_Card", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reason_Card")
            Me._adapter.InsertCommand.Parameters.Add("Manual_Attendance", Global.System.Data.OleDb.OleDbType.WChar, 0, "Manual_Attendance")
            Me._adapter.InsertCommand.Parameters.Add("OstoOt", Global.System.Data.OleDb.OleDbType.WChar, 0, "OstoOt")
            Me._adapter.InsertCommand.Parameters.Add("ShiftChange", Global.System.Data.OleDb.OleDbType.WChar, 0, "ShiftChange")
            Me._adapter.InsertCommand.Parameters.Add("HoliDay", Global.System.Data.OleDb.OleDbType.WChar, 0, "HoliDay")
            Me._adapter.InsertCommand.Parameters.Add("LeaveMaster", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveMaster")
            Me._adapter.InsertCommand.Parameters.Add("LeaveApplication", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveApplication")
            Me._adapter.InsertCommand.Parameters.Add("LeaveAccural", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveAccural")
            Me._adapter.InsertCommand.Parameters.Add("LeaveAccuralAuto", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveAccuralAuto")
            Me._adapter.InsertCommand.Parameters.Add("TimeOfficeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "TimeOfficeSetup")
            Me._adapter.InsertCommand.Parameters.Add("UserPrevilege", Global.System.Data.OleDb.OleDbType.WChar, 0, "UserPrevilege")
            Me._adapter.InsertCommand.Parameters.Add("Verification", Global.System.Data.OleDb.OleDbType.WChar, 0, "Verification")
            Me._adapter.InsertCommand.Parameters.Add("InstallationSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "InstallationSetup")
            Me._adapter.InsertCommand.Parameters.Add("EmployeeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmployeeSetup")
            Me._adapter.InsertCommand.Parameters.Add("ArearEntry", Global.System.Data.OleDb.OleDbType.WChar, 0, "ArearEntry")
            Me._adapter.InsertCommand.Parameters.Add("Advance_Loan", Global.System.Data.OleDb.OleDbType.WChar, 0, "Advance_Loan")
            Me._adapter.InsertCommand.Parameters.Add("Form16", Global.System.Data.OleDb.OleDbType.WChar, 0, "Form16")
            Me._adapter.InsertCommand.Parameters.Add("Form16Return", Global.System.Data.OleDb.OleDbType.WChar, 0, "Form16Return")
            Me._adapter.InsertCommand.Parameters.Add("payrollFormula", Global.System.Data.OleDb.OleDbType.WChar, 0, "payrollFormula")
            Me._adapter.InsertCommand.Parameters.Add("PayrollSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "PayrollSetup")
            Me._adapter.InsertCommand.Parameters.Add("LoanAdjustment", Global.System.Data.OleDb.OleDbType.WChar, 0, "LoanAdjustment")
            Me._adapter.InsertCommand.Parameters.Add("TimeOfficeReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "TimeOfficeReport")
            Me._adapter.InsertCommand.Parameters.Add("VisitorReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "VisitorReport")
            Me._adapter.InsertCommand.Parameters.Add("PayrollReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "PayrollReport")
            Me._adapter.InsertCommand.Parameters.Add("RegisterCreation", Global.System.Data.OleDb.OleDbType.WChar, 0, "RegisterCreation")
            Me._adapter.InsertCommand.Parameters.Add("RegisterUpdation", Global.System.Data.OleDb.OleDbType.WChar, 0, "RegisterUpdation")
            Me._adapter.InsertCommand.Parameters.Add("BackDateProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "BackDateProcess")
            Me._adapter.InsertCommand.Parameters.Add("ReProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReProcess")
            Me._adapter.InsertCommand.Parameters.Add("OTCAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OTCAL")
            Me._adapter.InsertCommand.Parameters.Add("auth_comp", Global.System.Data.OleDb.OleDbType.WChar, 0, "auth_comp")
            Me._adapter.InsertCommand.Parameters.Add("Auth_dept", Global.System.Data.OleDb.OleDbType.WChar, 0, "Auth_dept")
            Me._adapter.InsertCommand.Parameters.Add("USERTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "USERTYPE")
            Me._adapter.InsertCommand.Parameters.Add("paycode", Global.System.Data.OleDb.OleDbType.WChar, 0, "paycode")
            Me._adapter.InsertCommand.Parameters.Add("CompAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompAdd")
            Me._adapter.InsertCommand.Parameters.Add("CompModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompModi")
            Me._adapter.InsertCommand.Parameters.Add("CompDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompDel")
            Me._adapter.InsertCommand.Parameters.Add("DeptAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptAdd")
            Me._adapter.InsertCommand.Parameters.Add("DeptModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptModi")
            Me._adapter.InsertCommand.Parameters.Add("DeptDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptDel")
            Me._adapter.InsertCommand.Parameters.Add("CatAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatAdd")
            Me._adapter.InsertCommand.Parameters.Add("CatModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatModi")
            Me._adapter.InsertCommand.Parameters.Add("CatDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatDel")
            Me._adapter.InsertCommand.Parameters.Add("SecAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecAdd")
            Me._adapter.InsertCommand.Parameters.Add("SecModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecModi")
            Me._adapter.InsertCommand.Parameters.Add("SecDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecDel")
            Me._adapter.InsertCommand.Parameters.Add("GrdAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdAdd")
            Me._adapter.InsertCommand.Parameters.Add("GrdModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdModi")
            Me._adapter.InsertCommand.Parameters.Add("GrdDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdDel")
            Me._adapter.InsertCommand.Parameters.Add("SftAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftAdd")
            Me._adapter.InsertCommand.Parameters.Add("SftModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftModi")
            Me._adapter.InsertCommand.Parameters.Add("SftDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftDel")
            Me._adapter.InsertCommand.Parameters.Add("EmpAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpAdd")
            Me._adapter.InsertCommand.Parameters.Add("EmpModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpModi")
            Me._adapter.InsertCommand.Parameters.Add("EmpDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpDel")
            Me._adapter.InsertCommand.Parameters.Add("DataMaintenance", Global.System.Data.OleDb.OleDbType.WChar, 0, "DataMaintenance")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblUser` SET `USER_R` = ?, `USERDESCRIPRION` = ?, `PASSWORD` = ?, `AutoP"& _ 
                "rocess` = ?, `DataProcess` = ?, `Main` = ?, `V_Transaction` = ?, `Admin` = ?, `P"& _ 
                "ayroll` = ?, `Reports` = ?, `Leave` = ?, `Company` = ?, `Department` = ?, `Secti"& _ 
                "on` = ?, `Grade` = ?, `Category` = ?, `Shift` = ?, `Employee` = ?, `Visitor` = ?"& _ 
                ", `Reason_Card` = ?, `Manual_Attendance` = ?, `OstoOt` = ?, `ShiftChange` = ?, `"& _ 
                "HoliDay` = ?, `LeaveMaster` = ?, `LeaveApplication` = ?, `LeaveAccural` = ?, `Le"& _ 
                "aveAccuralAuto` = ?, `TimeOfficeSetup` = ?, `UserPrevilege` = ?, `Verification` "& _ 
                "= ?, `InstallationSetup` = ?, `EmployeeSetup` = ?, `ArearEntry` = ?, `Advance_Lo"& _ 
                "an` = ?, `Form16` = ?, `Form16Return` = ?, `payrollFormula` = ?, `PayrollSetup` "& _ 
                "= ?, `LoanAdjustment` = ?, `TimeOfficeReport` = ?, `VisitorReport` = ?, `Payroll"& _ 
                "Report` = ?, `RegisterCreation` = ?, `RegisterUpdation` = ?, `BackDateProcess` ="& _ 
                " ?, `ReProcess` = ?, `OTCAL` = ?, `auth_comp` = ?, `Auth_dept` = ?, `USERTYPE` ="& _ 
                " ?, `paycode` = ?, `CompAdd` = ?, `CompModi` = ?, `CompDel` = ?, `DeptAdd` = ?, "& _ 
                "`DeptModi` = ?, `DeptDel` = ?, `CatAdd` = ?, `CatModi` = ?, `CatDel` = ?, `SecAd"& _ 
                "d` = ?, `SecModi` = ?, `SecDel` = ?, `GrdAdd` = ?, `GrdModi` = ?, `GrdDel` = ?, "& _ 
                "`SftAdd` = ?, `SftModi` = ?, `SftDel` = ?, `EmpAdd` = ?, `EmpModi` = ?, `EmpDel`"& _ 
                " = ?, `DataMaintenance` = ? WHERE ((`USER_R` = ?) AND ((? = 1 AND `USERDESCRIPRI"& _ 
                "ON` IS NULL) OR (`USERDESCRIPRION` = ?)) AND ((? = 1 AND `PASSWORD` IS NULL) OR "& _ 
                "(`PASSWORD` = ?)) AND ((? = 1 AND `AutoProcess` IS NULL) OR (`AutoProcess` = ?))"& _ 
                " AND ((? = 1 AND `DataProcess` IS NULL) OR (`DataProcess` = ?)) AND ((? = 1 AND "& _ 
                "`Main` IS NULL) OR (`Main` = ?)) AND ((? = 1 AND `V_Transaction` IS NULL) OR (`V"& _ 
                "_Transaction` = ?)) AND ((? = 1 AND `Admin` IS NULL) OR (`Admin` = ?)) AND ((? ="& _ 
                " 1 AND `Payroll` IS NULL) OR (`Payroll` = ?)) AND ((? = 1 AND `Reports` IS NULL)"& _ 
                " OR (`Reports` = ?)) AND ((? = 1 AND `Leave` IS NULL) OR (`Leave` = ?)) AND ((? "& _ 
                "= 1 AND `Company` IS NULL) OR (`Company` = ?)) AND ((? = 1 AND `Department` IS N"& _ 
                "ULL) OR (`Department` = ?)) AND ((? = 1 AND `Section` IS NULL) OR (`Section` = ?"& _ 
                ")) AND ((? = 1 AND `Grade` IS NULL) OR (`Grade` = ?)) AND ((? = 1 AND `Category`"& _ 
                " IS NULL) OR (`Category` = ?)) AND ((? = 1 AND `Shift` IS NULL) OR (`Shift` = ?)"& _ 
                ") AND ((? = 1 AND `Employee` IS NULL) OR (`Employee` = ?)) AND ((? = 1 AND `Visi"& _ 
                "tor` IS NULL) OR (`Visitor` = ?)) AND ((? = 1 AND `Reason_Card` IS NULL) OR (`Re"& _ 
                "ason_Card` = ?)) AND ((? = 1 AND `Manual_Attendance` IS NULL) OR (`Manual_Attend"& _ 
                "ance` = ?)) AND ((? = 1 AND `OstoOt` IS NULL) OR (`OstoOt` = ?)) AND ((? = 1 AND"& _ 
                " `ShiftChange` IS NULL) OR (`ShiftChange` = ?)) AND ((? = 1 AND `HoliDay` IS NUL"& _ 
                "L) OR (`HoliDay` = ?)) AND ((? = 1 AND `LeaveMaster` IS NULL) OR (`LeaveMaster` "& _ 
                "= ?)) AND ((? = 1 AND `LeaveApplication` IS NULL) OR (`LeaveApplication` = ?)) A"& _ 
                "ND ((? = 1 AND `LeaveAccural` IS NULL) OR (`LeaveAccural` = ?)) AND ((? = 1 AND "& _ 
                "`LeaveAccuralAuto` IS NULL) OR (`LeaveAccuralAuto` = ?)) AND ((? = 1 AND `TimeOf"& _ 
                "ficeSetup` IS NULL) OR (`TimeOfficeSetup` = ?)) AND ((? = 1 AND `UserPrevilege` "& _ 
                "IS NULL) OR (`UserPrevilege` = ?)) AND ((? = 1 AND `Verification` IS NULL) OR (`"& _ 
                "Verification` = ?)) AND ((? = 1 AND `InstallationSetup` IS NULL) OR (`Installati"& _ 
                "onSetup` = ?)) AND ((? = 1 AND `EmployeeSetup` IS NULL) OR (`EmployeeSetup` = ?)"& _ 
                ") AND ((? = 1 AND `ArearEntry` IS NULL) OR (`ArearEntry` = ?)) AND ((? = 1 AND `"& _ 
                "Advance_Loan` IS NULL) OR (`Advance_Loan` = ?)) AND ((? = 1 AND `Form16` IS NULL"& _ 
                ") OR (`Form16` = ?)) AND ((? = 1 AND `Form16Return` IS NULL) OR (`Form16Return` "& _ 
                "= ?)) AND ((? = 1 AND `payrollFormula` IS NULL) OR (`payrollFormula` = ?)) AND ("& _ 
                "(? = 1 AND `PayrollSetup` IS NULL) OR (`PayrollSetup` = ?)) AND ((? = 1 AND `Loa"& _ 
                "nAdjustment` IS NULL) OR (`LoanAdjustment` = ?)) AND ((? = 1 AND `TimeOfficeRepo"& _ 
                "rt` IS NULL) OR (`TimeOfficeReport` = ?)) AND ((? = 1 AND `VisitorReport` IS NUL"& _ 
                "L) OR (`VisitorReport` = ?)) AND ((? = 1 AND `PayrollReport` IS NULL) OR (`Payro"& _ 
                "llReport` = ?)) AND ((? = 1 AND `RegisterCreation` IS NULL) OR (`RegisterCreatio"& _ 
                "n` = ?)) AND ((? = 1 AND `RegisterUpdation` IS NULL) OR (`RegisterUpdation` = ?)"& _ 
                ") AND ((? = 1 AND `BackDateProcess` IS NULL) OR (`BackDateProcess` = ?)) AND ((?"& _ 
                " = 1 AND `ReProcess` IS NULL) OR (`ReProcess` = ?)) AND ((? = 1 AND `OTCAL` IS N"& _ 
                "ULL) OR (`OTCAL` = ?)) AND ((? = 1 AND `auth_comp` IS NULL) OR (`auth_comp` = ?)"& _ 
                ") AND ((? = 1 AND `Auth_dept` IS NULL) OR (`Auth_dept` = ?)) AND ((? = 1 AND `US"& _ 
                "ERTYPE` IS NULL) OR (`USERTYPE` = ?)) AND ((? = 1 AND `paycode` IS NULL) OR (`pa"& _ 
                "ycode` = ?)) AND ((? = 1 AND `CompAdd` IS NULL) OR (`CompAdd` = ?)) AND ((? = 1 "& _ 
                "AND `CompModi` IS NULL) OR (`CompModi` = ?)) AND ((? = 1 AND `CompDel` IS NULL) "& _ 
                "OR (`CompDel` = ?)) AND ((? = 1 AND `DeptAdd` IS NULL) OR (`DeptAdd` = ?)) AND ("& _ 
                "(? = 1 AND `DeptModi` IS NULL) OR (`DeptModi` = ?)) AND ((? = 1 AND `DeptDel` IS"& _ 
                " NULL) OR (`DeptDel` = ?)) AND ((? = 1 AND `CatAdd` IS NULL) OR (`CatAdd` = ?)) "& _ 
                "AND ((? = 1 AND `CatModi` IS NULL) OR (`CatModi` = ?)) AND ((? = 1 AND `CatDel` "& _ 
                "IS NULL) OR (`CatDel` = ?)) AND ((? = 1 AND `SecAdd` IS NULL) OR (`SecAdd` = ?))"& _ 
                " AND ((? = 1 AND `SecModi` IS NULL) OR (`SecModi` = ?)) AND ((? = 1 AND `SecDel`"& _ 
                " IS NULL) OR (`SecDel` = ?)) AND ((? = 1 AND `GrdAdd` IS NULL) OR (`GrdAdd` = ?)"& _ 
                ") AND ((? = 1 AND `GrdModi` IS NULL) OR (`GrdModi` = ?)) AND ((? = 1 AND `GrdDel"& _ 
                "` IS NULL) OR (`GrdDel` = ?)) AND ((? = 1 AND `SftAdd` IS NULL) OR (`SftAdd` = ?"& _ 
                ")) AND ((? = 1 AND `SftModi` IS NULL) OR (`SftModi` = ?)) AND ((? = 1 AND `SftDe"& _ 
                "l` IS NULL) OR (`SftDel` = ?)) AND ((? = 1 AND `EmpAdd` IS NULL) OR (`EmpAdd` = "& _ 
                "?)) AND ((? = 1 AND `EmpModi` IS NULL) OR (`EmpModi` = ?)) AND ((? = 1 AND `EmpD"& _ 
                "el` IS NULL) OR (`EmpDel` = ?)) AND ((? = 1 AND `DataMaintenance` IS NULL) OR (`"& _ 
                "DataMaintenance` = ?)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "USER_R")
            Me._adapter.UpdateCommand.Parameters.Add("USERDESCRIPRION", Global.System.Data.OleDb.OleDbType.WChar, 0, "USERDESCRIPRION")
            Me._adapter.UpdateCommand.Parameters.Add("PASSWORD", Global.System.Data.OleDb.OleDbType.WChar, 0, "PASSWORD")
            Me._adapter.UpdateCommand.Parameters.Add("AutoProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "AutoProcess")
            Me._adapter.UpdateCommand.Parameters.Add("DataProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "DataProcess")
            Me._adapter.UpdateCommand.Parameters.Add("Main", Global.System.Data.OleDb.OleDbType.WChar, 0, "Main")
            Me._adapter.UpdateCommand.Parameters.Add("V_Transaction", Global.System.Data.OleDb.OleDbType.WChar, 0, "V_Transaction")
            Me._adapter.UpdateCommand.Parameters.Add("Admin", Global.System.Data.OleDb.OleDbType.WChar, 0, "Admin")
            Me._adapter.UpdateCommand.Parameters.Add("Payroll", Global.System.Data.OleDb.OleDbType.WChar, 0, "Payroll")
            Me._adapter.UpdateCommand.Parameters.Add("Reports", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reports")
            Me._adapter.UpdateCommand.Parameters.Add("Leave", Global.System.Data.OleDb.OleDbType.WChar, 0, "Leave")
            Me._adapter.UpdateCommand.Parameters.Add("Company", Global.System.Data.OleDb.OleDbType.WChar, 0, "Company")
            Me._adapter.UpdateCommand.Parameters.Add("Department", Global.System.Data.OleDb.OleDbType.WChar, 0, "Department")
            Me._adapter.UpdateCommand.Parameters.Add("Section", Global.System.Data.OleDb.OleDbType.WChar, 0, "Section")
            Me._adapter.UpdateCommand.Parameters.Add("Grade", Global.System.Data.OleDb.OleDbType.WChar, 0, "Grade")
            Me._adapter.UpdateCommand.Parameters.Add("Category", Global.System.Data.OleDb.OleDbType.WChar, 0, "Category")
            Me._adapter.UpdateCommand.Parameters.Add("Shift", Global.System.Data.OleDb.OleDbType.WChar, 0, "Shift")
            Me._adapter.UpdateCommand.Parameters.Add("Employee", Global.System.Data.OleDb.OleDbType.WChar, 0, "Employee")
            Me._adapter.UpdateCommand.Parameters.Add("Visitor", Global.System.Data.OleDb.OleDbType.WChar, 0, "Visitor")
            Me._adapter.UpdateCommand.Parameters.Add("Reason_Card", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reason_Card")
            Me._adapter.UpdateCommand.Parameters.Add("Manual_Attendance", Global.System.Data.OleDb.OleDbType.WChar, 0, "Manual_Attendance")
            Me._adapter.UpdateCommand.Parameters.Add("OstoOt", Global.System.Data.OleDb.OleDbType.WChar, 0, "OstoOt")
            Me._adapter.UpdateCommand.Parameters.Add("ShiftChange", Global.System.Data.OleDb.OleDbType.WChar, 0, "ShiftChange")
            Me._adapter.UpdateCommand.Parameters.Add("HoliDay", Global.System.Data.OleDb.OleDbType.WChar, 0, "HoliDay")
            Me._adapter.UpdateCommand.Parameters.Add("LeaveMaster", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveMaster")
            Me._adapter.UpdateCommand.Parameters.Add("LeaveApplication", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveApplication")
            Me._adapter.UpdateCommand.Parameters.Add("LeaveAccural", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveAccural")
            Me._adapter.UpdateCommand.Parameters.Add("LeaveAccuralAuto", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveAccuralAuto")
            Me._adapter.UpdateCommand.Parameters.Add("TimeOfficeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "TimeOfficeSetup")
            Me._adapter.UpdateCommand.Parameters.Add("UserPrevilege", Global.System.Data.OleDb.OleDbType.WChar, 0, "UserPrevilege")
            Me._adapter.UpdateCommand.Parameters.Add("Verification", Global.System.Data.OleDb.OleDbType.WChar, 0, "Verification")
            Me._adapter.UpdateCommand.Parameters.Add("InstallationSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "InstallationSetup")
            Me._adapter.UpdateCommand.Parameters.Add("EmployeeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmployeeSetup")
            Me._adapter.UpdateCommand.Parameters.Add("ArearEntry", Global.System.Data.OleDb.OleDbType.WChar, 0, "ArearEntry")
            Me._adapter.UpdateCommand.Parameters.Add("Advance_Loan", Global.System.Data.OleDb.OleDbType.WChar, 0, "Advance_Loan")
            Me._adapter.UpdateCommand.Parameters.Add("Form16", Global.System.Data.OleDb.OleDbType.WChar, 0, "Form16")
            Me._adapter.UpdateCommand.Parameters.Add("Form16Return", Global.System.Data.OleDb.OleDbType.WChar, 0, "Form16Return")
            Me._adapter.UpdateCommand.Parameters.Add("payrollFormula", Global.System.Data.OleDb.OleDbType.WChar, 0, "payrollFormula")
            Me._adapter.UpdateCommand.Parameters.Add("PayrollSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, "PayrollSetup")
            Me._adapter.UpdateCommand.Parameters.Add("LoanAdjustment", Global.System.Data.OleDb.OleDbType.WChar, 0, "LoanAdjustment")
            Me._adapter.UpdateCommand.Parameters.Add("TimeOfficeReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "TimeOfficeReport")
            Me._adapter.UpdateCommand.Parameters.Add("VisitorReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "VisitorReport")
            Me._adapter.UpdateCommand.Parameters.Add("PayrollReport", Global.System.Data.OleDb.OleDbType.WChar, 0, "PayrollReport")
            Me._adapter.UpdateCommand.Parameters.Add("RegisterCreation", Global.System.Data.OleDb.OleDbType.WChar, 0, "RegisterCreation")
            Me._adapter.UpdateCommand.Parameters.Add("RegisterUpdation", Global.System.Data.OleDb.OleDbType.WChar, 0, "RegisterUpdation")
            Me._adapter.UpdateCommand.Parameters.Add("BackDateProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "BackDateProcess")
            Me._adapter.UpdateCommand.Parameters.Add("ReProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReProcess")
            Me._adapter.UpdateCommand.Parameters.Add("OTCAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OTCAL")
            Me._adapter.UpdateCommand.Parameters.Add("auth_comp", Global.System.Data.OleDb.OleDbType.WChar, 0, "auth_comp")
            Me._adapter.UpdateCommand.Parameters.Add("Auth_dept", Global.System.Data.OleDb.OleDbType.WChar, 0, "Auth_dept")
            Me._adapter.UpdateCommand.Parameters.Add("USERTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "USERTYPE")
            Me._adapter.UpdateCommand.Parameters.Add("paycode", Global.System.Data.OleDb.OleDbType.WChar, 0, "paycode")
            Me._adapter.UpdateCommand.Parameters.Add("CompAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompAdd")
            Me._adapter.UpdateCommand.Parameters.Add("CompModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompModi")
            Me._adapter.UpdateCommand.Parameters.Add("CompDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "CompDel")
            Me._adapter.UpdateCommand.Parameters.Add("DeptAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptAdd")
            Me._adapter.UpdateCommand.Parameters.Add("DeptModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptModi")
            Me._adapter.UpdateCommand.Parameters.Add("DeptDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeptDel")
            Me._adapter.UpdateCommand.Parameters.Add("CatAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatAdd")
            Me._adapter.UpdateCommand.Parameters.Add("CatModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatModi")
            Me._adapter.UpdateCommand.Parameters.Add("CatDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "CatDel")
            Me._adapter.UpdateCommand.Parameters.Add("SecAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecAdd")
            Me._adapter.UpdateCommand.Parameters.Add("SecModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecModi")
            Me._adapter.UpdateCommand.Parameters.Add("SecDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "SecDel")
            Me._adapter.UpdateCommand.Parameters.Add("GrdAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdAdd")
            Me._adapter.UpdateCommand.Parameters.Add("GrdModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdModi")
            Me._adapter.UpdateCommand.Parameters.Add("GrdDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "GrdDel")
            Me._adapter.UpdateCommand.Parameters.Add("SftAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftAdd")
            Me._adapter.UpdateCommand.Parameters.Add("SftModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftModi")
            Me._adapter.UpdateCommand.Parameters.Add("SftDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "SftDel")
            Me._adapter.UpdateCommand.Parameters.Add("EmpAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpAdd")
            Me._adapter.UpdateCommand.Parameters.Add("EmpModi", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpModi")
            Me._adapter.UpdateCommand.Parameters.Add("EmpDel", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmpDel")
            Me._adapter.UpdateCommand.Parameters.Add("DataMaintenance", Global.System.Data.OleDb.OleDbType.WChar, 0, "DataMaintenance")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USER_R", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_USERDESCRIPRION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USERDESCRIPRION", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_USERDESCRIPRION", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USERDESCRIPRION", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_PASSWORD", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PASSWORD", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PASSWORD", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PASSWORD", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_AutoProcess", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AutoProcess", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_AutoProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AutoProcess", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_DataProcess", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DataProcess", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DataProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DataProcess", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Main", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Main", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Main", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Main", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_V_Transaction", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "V_Transaction", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_V_Transaction", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "V_Transaction", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Admin", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Admin", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Admin", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Admin", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Payroll", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Payroll", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Payroll", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Payroll", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Reports", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Reports", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Reports", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Reports", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Leave", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Leave", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Leave", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Leave", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Company", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Company", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Company", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Company", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Department", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Department", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Department", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Department", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Section", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Section", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Section", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Section", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Grade", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Grade", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Grade", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Grade", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Category", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Category", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Category", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Category", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Shift", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Shift", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Shift", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Shift", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Employee", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Employee", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Employee", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Employee", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Visitor", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visitor", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Visitor", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Visitor", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Reason_Card", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Reason_Card", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Reason_Card", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Reason_Card", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Manual_Attendance", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Manual_Attendance", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Manual_Attendance", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Manual_Attendance", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OstoOt", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OstoOt", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OstoOt", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OstoOt", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_ShiftChange", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ShiftChange", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ShiftChange", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ShiftChange", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_HoliDay", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HoliDay", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_HoliDay", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HoliDay", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LeaveMaster", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveMaster", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LeaveMaster", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveMaster", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LeaveApplication", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveApplication", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LeaveApplication", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveApplication", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LeaveAccural", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveAccural", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LeaveAccural", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveAccural", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LeaveAccuralAuto", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveAccuralAuto", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LeaveAccuralAuto", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LeaveAccuralAuto", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_TimeOfficeSetup", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TimeOfficeSetup", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_TimeOfficeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TimeOfficeSetup", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_UserPrevilege", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "UserPrevilege", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_UserPrevilege", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "UserPrevilege", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Verification", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Verification", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Verification", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Verification", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_InstallationSetup", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "InstallationSetup", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_InstallationSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "InstallationSetup", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EmployeeSetup", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmployeeSetup", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EmployeeSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmployeeSetup", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_ArearEntry", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ArearEntry", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ArearEntry", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ArearEntry", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Advance_Loan", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Advance_Loan", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Advance_Loan", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Advance_Loan", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Form16", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Form16", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Form16", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Form16", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Form16Return", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Form16Return", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Form16Return", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Form16Return", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_payrollFormula", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "payrollFormula", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_payrollFormula", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "payrollFormula", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_PayrollSetup", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayrollSetup", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PayrollSetup", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayrollSetup", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LoanAdjustment", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LoanAdjustment", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LoanAdjustment", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LoanAdjustment", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_TimeOfficeReport", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TimeOfficeReport", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_TimeOfficeReport", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TimeOfficeReport", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_VisitorReport", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VisitorReport", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_VisitorReport", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VisitorReport", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_PayrollReport", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayrollReport", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PayrollReport", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PayrollReport", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_RegisterCreation", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterCreation", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_RegisterCreation", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterCreation", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_RegisterUpdation", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterUpdation", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_RegisterUpdation", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "RegisterUpdation", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_BackDateProcess", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "BackDateProcess", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_BackDateProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "BackDateProcess", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_ReProcess", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ReProcess", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ReProcess", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ReProcess", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OTCAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTCAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OTCAL", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTCAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_auth_comp", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "auth_comp", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_auth_comp", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "auth_comp", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_Auth_dept", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Auth_dept", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Auth_dept", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Auth_dept", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_USERTYPE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USERTYPE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_USERTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "USERTYPE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_paycode", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "paycode", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_paycode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "paycode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CompAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CompAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CompModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CompModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CompDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CompDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CompDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_DeptAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DeptAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_DeptModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DeptModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_DeptDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DeptDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DeptDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CatAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CatAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CatModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CatModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_CatDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CatDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CatDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SecAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SecAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SecModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SecModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SecDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SecDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SecDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_GrdAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_GrdAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_GrdModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_GrdModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_GrdDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_GrdDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GrdDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SftAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SftAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SftModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SftModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SftDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SftDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SftDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EmpAdd", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpAdd", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EmpAdd", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpAdd", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EmpModi", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpModi", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EmpModi", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpModi", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EmpDel", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpDel", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EmpDel", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EmpDel", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_DataMaintenance", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DataMaintenance", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DataMaintenance", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DataMaintenance", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `USER_R`, `USERDESCRIPRION`, `PASSWORD`, `AutoProcess`, `DataProcess`, `M"& _ 
                "ain`, `V_Transaction`, `Admin`, `Payroll`, `Reports`, `Leave`, `Company`, `Depar"& _ 
                "tment`, `Section`, `Grade`, `Category`, `Shift`, `Employee`, `Visitor`, `Reason_"& _ 
                "Card`, `Manual_Attendance`, `OstoOt`, `ShiftChange`, `HoliDay`, `LeaveMaster`, `"& _ 
                "LeaveApplication`, `LeaveAccural`, `LeaveAccuralAuto`, `TimeOfficeSetup`, `UserP"& _ 
                "revilege`, `Verification`, `InstallationSetup`, `EmployeeSetup`, `ArearEntry`, `"& _ 
                "Advance_Loan`, `Form16`, `Form16Return`, `payrollFormula`, `PayrollSetup`, `Loan"& _ 
                "Adjustment`, `TimeOfficeReport`, `VisitorReport`, `PayrollReport`, `RegisterCrea"& _ 
                "tion`, `RegisterUpdation`, `BackDateProcess`, `ReProcess`, `OTCAL`, `auth_comp`,"& _ 
                " `Auth_dept`, `USERTYPE`, `paycode`, `CompAdd`, `CompModi`, `CompDel`, `DeptAdd`"& _ 
                ", `DeptModi`, `DeptDel`, `CatAdd`, `CatModi`, `CatDel`, `SecAdd`, `SecModi`, `Se"& _ 
                "cDel`, `GrdAdd`, `GrdModi`, `GrdDel`, `SftAdd`, `SftModi`, `SftDel`, `EmpAdd`, `"& _ 
                "EmpModi`, `EmpDel`, `DataMaintenance` FROM `tblUser`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblUser1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblUser1DataTable) As Integer
            If (dataTable.GetChanges Is Nothing) Then
                Return 0
            End If
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
End Namespace
