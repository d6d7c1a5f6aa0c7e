Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class TblEmployee1TableAdapter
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
            tableMapping.DataSetTable = "TblEmployee1"
            tableMapping.ColumnMappings.Add("ACTIVE", "ACTIVE")
            tableMapping.ColumnMappings.Add("PAYCODE", "PAYCODE")
            tableMapping.ColumnMappings.Add("EMPNAME", "EMPNAME")
            tableMapping.ColumnMappings.Add("GUARDIANNAME", "GUARDIANNAME")
            tableMapping.ColumnMappings.Add("DateOFBIRTH", "DateOFBIRTH")
            tableMapping.ColumnMappings.Add("DateOFJOIN", "DateOFJOIN")
            tableMapping.ColumnMappings.Add("PRESENTCARDNO", "PRESENTCARDNO")
            tableMapping.ColumnMappings.Add("COMPANYCODE", "COMPANYCODE")
            tableMapping.ColumnMappings.Add("DEPARTMENTCODE", "DEPARTMENTCODE")
            tableMapping.ColumnMappings.Add("CAT", "CAT")
            tableMapping.ColumnMappings.Add("SEX", "SEX")
            tableMapping.ColumnMappings.Add("ISMARRIED", "ISMARRIED")
            tableMapping.ColumnMappings.Add("BUS", "BUS")
            tableMapping.ColumnMappings.Add("QUALIFICATION", "QUALIFICATION")
            tableMapping.ColumnMappings.Add("EXPERIENCE", "EXPERIENCE")
            tableMapping.ColumnMappings.Add("DESIGNATION", "DESIGNATION")
            tableMapping.ColumnMappings.Add("ADDRESS1", "ADDRESS1")
            tableMapping.ColumnMappings.Add("PINCODE1", "PINCODE1")
            tableMapping.ColumnMappings.Add("TELEPHONE1", "TELEPHONE1")
            tableMapping.ColumnMappings.Add("E_MAIL1", "E_MAIL1")
            tableMapping.ColumnMappings.Add("ADDRESS2", "ADDRESS2")
            tableMapping.ColumnMappings.Add("PINCODE2", "PINCODE2")
            tableMapping.ColumnMappings.Add("TELEPHONE2", "TELEPHONE2")
            tableMapping.ColumnMappings.Add("BLOODGROUP", "BLOODGROUP")
            tableMapping.ColumnMappings.Add("EMPPHOTO", "EMPPHOTO")
            tableMapping.ColumnMappings.Add("EMPSIGNATURE", "EMPSIGNATURE")
            tableMapping.ColumnMappings.Add("DivisionCode", "DivisionCode")
            tableMapping.ColumnMappings.Add("GradeCode", "GradeCode")
            tableMapping.ColumnMappings.Add("Leavingdate", "Leavingdate")
            tableMapping.ColumnMappings.Add("LeavingReason", "LeavingReason")
            tableMapping.ColumnMappings.Add("VehicleNo", "VehicleNo")
            tableMapping.ColumnMappings.Add("PFNO", "PFNO")
            tableMapping.ColumnMappings.Add("PF_NO", "PF_NO")
            tableMapping.ColumnMappings.Add("ESINO", "ESINO")
            tableMapping.ColumnMappings.Add("AUTHORISEDMACHINE", "AUTHORISEDMACHINE")
            tableMapping.ColumnMappings.Add("EMPTYPE", "EMPTYPE")
            tableMapping.ColumnMappings.Add("BankAcc", "BankAcc")
            tableMapping.ColumnMappings.Add("bankCODE", "bankCODE")
            tableMapping.ColumnMappings.Add("Reporting1", "Reporting1")
            tableMapping.ColumnMappings.Add("Reporting2", "Reporting2")
            tableMapping.ColumnMappings.Add("BRANCHCODE", "BRANCHCODE")
            tableMapping.ColumnMappings.Add("DESPANSARYCODE", "DESPANSARYCODE")
            tableMapping.ColumnMappings.Add("ValidityStartDate", "ValidityStartDate")
            tableMapping.ColumnMappings.Add("ValidityEndDate", "ValidityEndDate")
            tableMapping.ColumnMappings.Add("EmployeeGroupId", "EmployeeGroupId")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            tableMapping.ColumnMappings.Add("MachineCard", "MachineCard")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `TblEmployee` WHERE ((`PAYCODE` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `TblEmployee` (`ACTIVE`, `PAYCODE`, `EMPNAME`, `GUARDIANNAME`, `Date"& _ 
                "OFBIRTH`, `DateOFJOIN`, `PRESENTCARDNO`, `COMPANYCODE`, `DEPARTMENTCODE`, `CAT`,"& _ 
                " `SEX`, `ISMARRIED`, `BUS`, `QUALIFICATION`, `EXPERIENCE`, `DESIGNATION`, `ADDRE"& _ 
                "SS1`, `PINCODE1`, `TELEPHONE1`, `E_MAIL1`, `ADDRESS2`, `PINCODE2`, `TELEPHONE2`,"& _ 
                " `BLOODGROUP`, `EMPPHOTO`, `EMPSIGNATURE`, `DivisionCode`, `GradeCode`, `Leaving"& _ 
                "date`, `LeavingReason`, `VehicleNo`, `PFNO`, `PF_NO`, `ESINO`, `AUTHORISEDMACHIN"& _ 
                "E`, `EMPTYPE`, `BankAcc`, `bankCODE`, `Reporting1`, `Reporting2`, `BRANCHCODE`, "& _ 
                "`DESPANSARYCODE`, `ValidityStartDate`, `ValidityEndDate`, `EmployeeGroupId`, `La"& _ 
                "stModifiedBy`, `LastModifiedDate`, `MachineCard`) VALUES (?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("ACTIVE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ACTIVE")
            Me._adapter.InsertCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.InsertCommand.Parameters.Add("EMPNAME", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPNAME")
            Me._adapter.InsertCommand.Parameters.Add("GUARDIANNAME", Global.System.Data.OleDb.OleDbType.WChar, 0, "GUARDIANNAME")
            Me._adapter.InsertCommand.Parameters.Add("DateOFBIRTH", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFBIRTH")
            Me._adapter.InsertCommand.Parameters.Add("DateOFJOIN", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFJOIN")
            Me._adapter.InsertCommand.Parameters.Add("PRESENTCARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "PRESENTCARDNO")
            Me._adapter.InsertCommand.Parameters.Add("COMPANYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "COMPANYCODE")
            Me._adapter.InsertCommand.Parameters.Add("DEPARTMENTCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "DEPARTMENTCODE")
            Me._adapter.InsertCommand.Parameters.Add("CAT", Global.System.Data.OleDb.OleDbType.WChar, 0, "CAT")
            Me._adapter.InsertCommand.Parameters.Add("SEX", Global.System.Data.OleDb.OleDbType.WChar, 0, "SEX")
            Me._adapter.InsertCommand.Parameters.Add("ISMARRIED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISMARRIED")
            Me._adapter.InsertCommand.Parameters.Add("BUS", Global.System.Data.OleDb.OleDbType.WChar, 0, "BUS")
            Me._adapter.InsertCommand.Parameters.Add("QUALIFICATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "QUALIFICATION")
            Me._adapter.InsertCommand.Parameters.Add("EXPERIENCE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EXPERIENCE")
            Me._adapter.InsertCommand.Parameters.Add("DESIGNATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "DESIGNATION")
            Me._adapter.InsertCommand.Parameters.Add("ADDRESS1", Global.System.Data.OleDb.OleDbType.WChar, 0, "ADDRESS1")
            Me._adapter.InsertCommand.Parameters.Add("PINCODE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "PINCODE1")
            Me._adapter.InsertCommand.Parameters.Add("TELEPHONE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "TELEPHONE1")
            Me._adapter.InsertCommand.Parameters.Add("E_MAIL1", Global.System.Data.OleDb.OleDbType.WChar, 0, "E_MAIL1")
            Me._adapter.InsertCommand.Parameters.Add("ADDRESS2", Global.System.Data.OleDb.OleDbType.WChar, 0, "ADDRESS2")
            Me._adapter.InsertCommand.Parameters.Add("PINCODE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "PINCODE2")
            Me._adapter.InsertCommand.Parameters.Add("TELEPHONE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "TELEPHONE2")
            Me._adapter.InsertCommand.Parameters.Add("BLOODGROUP", Global.System.Data.OleDb.OleDbType.WChar, 0, "BLOODGROUP")
            Me._adapter.InsertCommand.Parameters.Add("EMPPHOTO", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPPHOTO")
            Me._adapter.InsertCommand.Parameters.Add("EMPSIGNATURE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPSIGNATURE")
            Me._adapter.InsertCommand.Parameters.Add("DivisionCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "DivisionCode")
            Me._adapter.InsertCommand.Parameters.Add("GradeCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "GradeCode")
            Me._adapter.InsertCommand.Parameters.Add("Leavingdate", Global.System.Data.OleDb.OleDbType.[Date], 0, "Leavingdate")
            Me._adapter.InsertCommand.Parameters.Add("LeavingReason", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeavingReason")
            Me._adapter.InsertCommand.Parameters.Add("VehicleNo", Global.System.Data.OleDb.OleDbType.WChar, 0, "VehicleNo")
            Me._adapter.InsertCommand.Parameters.Add("PFNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "PFNO")
            Me._adapter.InsertCommand.Parameters.Add("PF_NO", Global.System.Data.OleDb.OleDbType.Numeric, 0, "PF_NO")
            Me._adapter.InsertCommand.Parameters.Add("ESINO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ESINO")
            Me._adapter.InsertCommand.Parameters.Add("AUTHORISEDMACHINE", Global.System.Data.OleDb.OleDbType.WChar, 0, "AUTHORISEDMACHINE")
            Me._adapter.InsertCommand.Parameters.Add("EMPTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPTYPE")
            Me._adapter.InsertCommand.Parameters.Add("BankAcc", Global.System.Data.OleDb.OleDbType.WChar, 0, "BankAcc")
            Me._adapter.InsertCommand.Parameters.Add("bankCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "bankCODE")
            Me._adapter.InsertCommand.Parameters.Add("Reporting1", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reporting1")
            Me._adapter.InsertCommand.Parameters.Add("Reporting2", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reporting2")
            Me._adapter.InsertCommand.Parameters.Add("BRANCHCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "BRANCHCODE")
            Me._adapter.InsertCommand.Parameters.Add("DESPANSARYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "DESPANSARYCODE")
            Me._adapter.InsertCommand.Parameters.Add("ValidityStartDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "ValidityStartDate")
            Me._adapter.InsertCommand.Parameters.Add("ValidityEndDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "ValidityEndDate")
            Me._adapter.InsertCommand.Parameters.Add("EmployeeGroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmployeeGroupId")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.InsertCommand.Parameters.Add("MachineCard", Global.System.Data.OleDb.OleDbType.WChar, 0, "MachineCard")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `TblEmployee` SET `ACTIVE` = ?, `PAYCODE` = ?, `EMPNAME` = ?, `GUARDIANNA"& _ 
                "ME` = ?, `DateOFBIRTH` = ?, `DateOFJOIN` = ?, `PRESENTCARDNO` = ?, `COMPANYCODE`"& _ 
                " = ?, `DEPARTMENTCODE` = ?, `CAT` = ?, `SEX` = ?, `ISMARRIED` = ?, `BUS` = ?, `Q"& _ 
                "UALIFICATION` = ?, `EXPERIENCE` = ?, `DESIGNATION` = ?, `ADDRESS1` = ?, `PINCODE"& _ 
                "1` = ?, `TELEPHONE1` = ?, `E_MAIL1` = ?, `ADDRESS2` = ?, `PINCODE2` = ?, `TELEPH"& _ 
                "ONE2` = ?, `BLOODGROUP` = ?, `EMPPHOTO` = ?, `EMPSIGNATURE` = ?, `DivisionCode` "& _ 
                "= ?, `GradeCode` = ?, `Leavingdate` = ?, `LeavingReason` = ?, `VehicleNo` = ?, `"& _ 
                "PFNO` = ?, `PF_NO` = ?, `ESINO` = ?, `AUTHORISEDMACHINE` = ?, `EMPTYPE` = ?, `Ba"& _ 
                "nkAcc` = ?, `bankCODE` = ?, `Reporting1` = ?, `Reporting2` = ?, `BRANCHCODE` = ?"& _ 
                ", `DESPANSARYCODE` = ?, `ValidityStartDate` = ?, `ValidityEndDate` = ?, `Employe"& _ 
                "eGroupId` = ?, `LastModifiedBy` = ?, `LastModifiedDate` = ?, `MachineCard` = ? W"& _ 
                "HERE ((`PAYCODE` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("ACTIVE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ACTIVE")
            Me._adapter.UpdateCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("EMPNAME", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPNAME")
            Me._adapter.UpdateCommand.Parameters.Add("GUARDIANNAME", Global.System.Data.OleDb.OleDbType.WChar, 0, "GUARDIANNAME")
            Me._adapter.UpdateCommand.Parameters.Add("DateOFBIRTH", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFBIRTH")
            Me._adapter.UpdateCommand.Parameters.Add("DateOFJOIN", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFJOIN")
            Me._adapter.UpdateCommand.Parameters.Add("PRESENTCARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "PRESENTCARDNO")
            Me._adapter.UpdateCommand.Parameters.Add("COMPANYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "COMPANYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("DEPARTMENTCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "DEPARTMENTCODE")
            Me._adapter.UpdateCommand.Parameters.Add("CAT", Global.System.Data.OleDb.OleDbType.WChar, 0, "CAT")
            Me._adapter.UpdateCommand.Parameters.Add("SEX", Global.System.Data.OleDb.OleDbType.WChar, 0, "SEX")
            Me._adapter.UpdateCommand.Parameters.Add("ISMARRIED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISMARRIED")
            Me._adapter.UpdateCommand.Parameters.Add("BUS", Global.System.Data.OleDb.OleDbType.WChar, 0, "BUS")
            Me._adapter.UpdateCommand.Parameters.Add("QUALIFICATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "QUALIFICATION")
            Me._adapter.UpdateCommand.Parameters.Add("EXPERIENCE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EXPERIENCE")
            Me._adapter.UpdateCommand.Parameters.Add("DESIGNATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "DESIGNATION")
            Me._adapter.UpdateCommand.Parameters.Add("ADDRESS1", Global.System.Data.OleDb.OleDbType.WChar, 0, "ADDRESS1")
            Me._adapter.UpdateCommand.Parameters.Add("PINCODE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "PINCODE1")
            Me._adapter.UpdateCommand.Parameters.Add("TELEPHONE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "TELEPHONE1")
            Me._adapter.UpdateCommand.Parameters.Add("E_MAIL1", Global.System.Data.OleDb.OleDbType.WChar, 0, "E_MAIL1")
            Me._adapter.UpdateCommand.Parameters.Add("ADDRESS2", Global.System.Data.OleDb.OleDbType.WChar, 0, "ADDRESS2")
            Me._adapter.UpdateCommand.Parameters.Add("PINCODE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "PINCODE2")
            Me._adapter.UpdateCommand.Parameters.Add("TELEPHONE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "TELEPHONE2")
            Me._adapter.UpdateCommand.Parameters.Add("BLOODGROUP", Global.System.Data.OleDb.OleDbType.WChar, 0, "BLOODGROUP")
            Me._adapter.UpdateCommand.Parameters.Add("EMPPHOTO", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPPHOTO")
            Me._adapter.UpdateCommand.Parameters.Add("EMPSIGNATURE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPSIGNATURE")
            Me._adapter.UpdateCommand.Parameters.Add("DivisionCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "DivisionCode")
            Me._adapter.UpdateCommand.Parameters.Add("GradeCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "GradeCode")
            Me._adapter.UpdateCommand.Parameters.Add("Leavingdate", Global.System.Data.OleDb.OleDbType.[Date], 0, "Leavingdate")
            Me._adapter.UpdateCommand.Parameters.Add("LeavingReason", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeavingReason")
            Me._adapter.UpdateCommand.Parameters.Add("VehicleNo", Global.System.Data.OleDb.OleDbType.WChar, 0, "VehicleNo")
            Me._adapter.UpdateCommand.Parameters.Add("PFNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "PFNO")
            Me._adapter.UpdateCommand.Parameters.Add("PF_NO", Global.System.Data.OleDb.OleDbType.Numeric, 0, "PF_NO")
            Me._adapter.UpdateCommand.Parameters.Add("ESINO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ESINO")
            Me._adapter.UpdateCommand.Parameters.Add("AUTHORISEDMACHINE", Global.System.Data.OleDb.OleDbType.WChar, 0, "AUTHORISEDMACHINE")
            Me._adapter.UpdateCommand.Parameters.Add("EMPTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPTYPE")
            Me._adapter.UpdateCommand.Parameters.Add("BankAcc", Global.System.Data.OleDb.OleDbType.WChar, 0, "BankAcc")
            Me._adapter.UpdateCommand.Parameters.Add("bankCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "bankCODE")
            Me._adapter.UpdateCommand.Parameters.Add("Reporting1", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reporting1")
            Me._adapter.UpdateCommand.Parameters.Add("Reporting2", Global.System.Data.OleDb.OleDbType.WChar, 0, "Reporting2")
            Me._adapter.UpdateCommand.Parameters.Add("BRANCHCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "BRANCHCODE")
            Me._adapter.UpdateCommand.Parameters.Add("DESPANSARYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "DESPANSARYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("ValidityStartDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "ValidityStartDate")
            Me._adapter.UpdateCommand.Parameters.Add("ValidityEndDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "ValidityEndDate")
            Me._adapter.UpdateCommand.Parameters.Add("EmployeeGroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, "EmployeeGroupId")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add("MachineCard", Global.System.Data.OleDb.OleDbType.WChar, 0, "MachineCard")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `ACTIVE`, `PAYCODE`, `EMPNAME`, `GUARDIANNAME`, `DateOFBIRTH`, `DateOFJOI"& _ 
                "N`, `PRESENTCARDNO`, `COMPANYCODE`, `DEPARTMENTCODE`, `CAT`, `SEX`, `ISMARRIED`,"& _ 
                " `BUS`, `QUALIFICATION`, `EXPERIENCE`, `DESIGNATION`, `ADDRESS1`, `PINCODE1`, `T"& _ 
                "ELEPHONE1`, `E_MAIL1`, `ADDRESS2`, `PINCODE2`, `TELEPHONE2`, `BLOODGROUP`, `EMPP"& _ 
                "HOTO`, `EMPSIGNATURE`, `DivisionCode`, `GradeCode`, `Leavingdate`, `LeavingReaso"& _ 
                "n`, `VehicleNo`, `PFNO`, `PF_NO`, `ESINO`, `AUTHORISEDMACHINE`, `EMPTYPE`, `Bank"& _ 
                "Acc`, `bankCODE`, `Reporting1`, `Reporting2`, `BRANCHCODE`, `DESPANSARYCODE`, `V"& _ 
                "alidityStartDate`, `ValidityEndDate`, `EmployeeGroupId`, `LastModifiedBy`, `Last"& _ 
                "ModifiedDate`, `MachineCard` FROM `TblEmployee`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.TblEmployee1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.TblEmployee1DataTable) As Integer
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
