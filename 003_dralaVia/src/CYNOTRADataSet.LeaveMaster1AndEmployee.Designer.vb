Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblLeaveMaster1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLeaveMaster1Row)

        Private columnLEAVEFIELD As Global.System.Data.DataColumn

        Private columnLEAVECODE As Global.System.Data.DataColumn

        Private columnLEAVEDESCRIPTION As Global.System.Data.DataColumn

        Private columnISOFFINCLUDE As Global.System.Data.DataColumn

        Private columnISHOLIDAYINCLUDE As Global.System.Data.DataColumn

        Private columnISLEAVEACCRUAL As Global.System.Data.DataColumn

        Private columnLEAVETYPE As Global.System.Data.DataColumn

        Private columnSMIN As Global.System.Data.DataColumn

        Private columnSMAX As Global.System.Data.DataColumn

        Private columnPRESENT As Global.System.Data.DataColumn

        Private columnLEAVE As Global.System.Data.DataColumn

        Private columnLEAVELIMIT As Global.System.Data.DataColumn

        Private columnFIXED As Global.System.Data.DataColumn

        Private columnisMonthly As Global.System.Data.DataColumn

        Private columnisCompOffType As Global.System.Data.DataColumn

        Private columnExpiryDays As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblLeaveMaster1"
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
            Me.columnLEAVEFIELD = MyBase.Columns("LEAVEFIELD")
            Me.columnLEAVECODE = MyBase.Columns("LEAVECODE")
            Me.columnLEAVEDESCRIPTION = MyBase.Columns("LEAVEDESCRIPTION")
            Me.columnISOFFINCLUDE = MyBase.Columns("ISOFFINCLUDE")
            Me.columnISHOLIDAYINCLUDE = MyBase.Columns("ISHOLIDAYINCLUDE")
            Me.columnISLEAVEACCRUAL = MyBase.Columns("ISLEAVEACCRUAL")
            Me.columnLEAVETYPE = MyBase.Columns("LEAVETYPE")
            Me.columnSMIN = MyBase.Columns("SMIN")
            Me.columnSMAX = MyBase.Columns("SMAX")
            Me.columnPRESENT = MyBase.Columns("PRESENT")
            Me.columnLEAVE = MyBase.Columns("LEAVE")
            Me.columnLEAVELIMIT = MyBase.Columns("LEAVELIMIT")
            Me.columnFIXED = MyBase.Columns("FIXED")
            Me.columnisMonthly = MyBase.Columns("isMonthly")
            Me.columnisCompOffType = MyBase.Columns("isCompOffType")
            Me.columnExpiryDays = MyBase.Columns("ExpiryDays")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnLEAVEFIELD = New Global.System.Data.DataColumn("LEAVEFIELD", GetType(String))
            MyBase.Columns.Add(Me.columnLEAVEFIELD)
            Me.columnLEAVECODE = New Global.System.Data.DataColumn("LEAVECODE", GetType(String))
            MyBase.Columns.Add(Me.columnLEAVECODE)
            Me.columnLEAVEDESCRIPTION = New Global.System.Data.DataColumn("LEAVEDESCRIPTION", GetType(String))
            MyBase.Columns.Add(Me.columnLEAVEDESCRIPTION)
            Me.columnISOFFINCLUDE = New Global.System.Data.DataColumn("ISOFFINCLUDE", GetType(String))
            MyBase.Columns.Add(Me.columnISOFFINCLUDE)
            Me.columnISHOLIDAYINCLUDE = New Global.System.Data.DataColumn("ISHOLIDAYINCLUDE", GetType(String))
            MyBase.Columns.Add(Me.columnISHOLIDAYINCLUDE)
            Me.columnISLEAVEACCRUAL = New Global.System.Data.DataColumn("ISLEAVEACCRUAL", GetType(String))
            MyBase.Columns.Add(Me.columnISLEAVEACCRUAL)
            Me.columnLEAVETYPE = New Global.System.Data.DataColumn("LEAVETYPE", GetType(String))
            MyBase.Columns.Add(Me.columnLEAVETYPE)
            Me.columnSMIN = New Global.System.Data.DataColumn("SMIN", GetType(Decimal))
            MyBase.Columns.Add(Me.columnSMIN)
            Me.columnSMAX = New Global.System.Data.DataColumn("SMAX", GetType(Decimal))
            MyBase.Columns.Add(Me.columnSMAX)
            Me.columnPRESENT = New Global.System.Data.DataColumn("PRESENT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnPRESENT)
            Me.columnLEAVE = New Global.System.Data.DataColumn("LEAVE", GetType(Decimal))
            MyBase.Columns.Add(Me.columnLEAVE)
            Me.columnLEAVELIMIT = New Global.System.Data.DataColumn("LEAVELIMIT", GetType(Decimal))
            MyBase.Columns.Add(Me.columnLEAVELIMIT)
            Me.columnFIXED = New Global.System.Data.DataColumn("FIXED", GetType(String))
            MyBase.Columns.Add(Me.columnFIXED)
            Me.columnisMonthly = New Global.System.Data.DataColumn("isMonthly", GetType(String))
            MyBase.Columns.Add(Me.columnisMonthly)
            Me.columnisCompOffType = New Global.System.Data.DataColumn("isCompOffType", GetType(String))
            MyBase.Columns.Add(Me.columnisCompOffType)
            Me.columnExpiryDays = New Global.System.Data.DataColumn("ExpiryDays", GetType(Long))
            MyBase.Columns.Add(Me.columnExpiryDays)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLEAVEFIELD}, true))
            Me.columnLEAVEFIELD.AllowDBNull = false
            Me.columnLEAVEFIELD.Unique = true
            Me.columnLEAVEFIELD.MaxLength = 3
            Me.columnLEAVECODE.MaxLength = 3
            Me.columnLEAVEDESCRIPTION.MaxLength = 50
            Me.columnISOFFINCLUDE.MaxLength = 1
            Me.columnISHOLIDAYINCLUDE.MaxLength = 1
            Me.columnISLEAVEACCRUAL.MaxLength = 1
            Me.columnLEAVETYPE.MaxLength = 1
            Me.columnFIXED.MaxLength = 1
            Me.columnisMonthly.MaxLength = 1
            Me.columnisCompOffType.MaxLength = 1
            Me.columnLastModifiedBy.MaxLength = 2147483647
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLeaveMaster1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLeaveMaster1Row)
        End Function
    End Class

    Partial Public Class tblLeaveMaster1Row
        Inherits Global.System.Data.DataRow

        Private tabletblLeaveMaster1 As tblLeaveMaster1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLeaveMaster1 = CType(Me.Table,tblLeaveMaster1DataTable)
        End Sub
    End Class

    Partial Public Class TblEmployeeDataTable
        Inherits Global.System.Data.TypedTableBase(Of TblEmployeeRow)

        Private columnACTIVE As Global.System.Data.DataColumn

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnEMPNAME As Global.System.Data.DataColumn

        Private columnGUARDIANNAME As Global.System.Data.DataColumn

        Private columnDateOFBIRTH As Global.System.Data.DataColumn

        Private columnDateOFJOIN As Global.System.Data.DataColumn

        Private columnPRESENTCARDNO As Global.System.Data.DataColumn

        Private columnCOMPANYCODE As Global.System.Data.DataColumn

        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn

        Private columnCAT As Global.System.Data.DataColumn

        Private columnSEX As Global.System.Data.DataColumn

        Private columnISMARRIED As Global.System.Data.DataColumn

        Private columnBUS As Global.System.Data.DataColumn

        Private columnQUALIFICATION As Global.System.Data.DataColumn

        Private columnEXPERIENCE As Global.System.Data.DataColumn

        Private columnDESIGNATION As Global.System.Data.DataColumn

        Private columnADDRESS1 As Global.System.Data.DataColumn

        Private columnPINCODE1 As Global.System.Data.DataColumn

        Private columnTELEPHONE1 As Global.System.Data.DataColumn

        Private columnE_MAIL1 As Global.System.Data.DataColumn

        Private columnADDRESS2 As Global.System.Data.DataColumn

        Private columnPINCODE2 As Global.System.Data.DataColumn

        Private columnTELEPHONE2 As Global.System.Data.DataColumn

        Private columnBLOODGROUP As Global.System.Data.DataColumn

        Private columnEMPPHOTO As Global.System.Data.DataColumn

        Private columnEMPSIGNATURE As Global.System.Data.DataColumn

        Private columnDivisionCode As Global.System.Data.DataColumn

        Private columnGradeCode As Global.System.Data.DataColumn

        Private columnLeavingdate As Global.System.Data.DataColumn

        Private columnLeavingReason As Global.System.Data.DataColumn

        Private columnVehicleNo As Global.System.Data.DataColumn

        Private columnPFNO As Global.System.Data.DataColumn

        Private columnPF_NO As Global.System.Data.DataColumn

        Private columnESINO As Global.System.Data.DataColumn

        Private columnAUTHORISEDMACHINE As Global.System.Data.DataColumn

        Private columnEMPTYPE As Global.System.Data.DataColumn

        Private columnBankAcc As Global.System.Data.DataColumn

        Private columnbankCODE As Global.System.Data.DataColumn

        Private columnReporting1 As Global.System.Data.DataColumn

        Private columnReporting2 As Global.System.Data.DataColumn

        Private columnBRANCHCODE As Global.System.Data.DataColumn

        Private columnDESPANSARYCODE As Global.System.Data.DataColumn

        Private columnValidityStartDate As Global.System.Data.DataColumn

        Private columnValidityEndDate As Global.System.Data.DataColumn

        Private columnEmployeeGroupId As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Private columnMachineCard As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TblEmployee"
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

        Public Event TblEmployeeRowChanged As TblEmployeeRowChangeEventHandler

        Public Event TblEmployeeRowChanging As TblEmployeeRowChangeEventHandler

        Public Event TblEmployeeRowDeleted As TblEmployeeRowChangeEventHandler

        Public Event TblEmployeeRowDeleting As TblEmployeeRowChangeEventHandler

        Friend Sub InitVars()
            Me.columnACTIVE = MyBase.Columns("ACTIVE")
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnEMPNAME = MyBase.Columns("EMPNAME")
            Me.columnGUARDIANNAME = MyBase.Columns("GUARDIANNAME")
            Me.columnDateOFBIRTH = MyBase.Columns("DateOFBIRTH")
            Me.columnDateOFJOIN = MyBase.Columns("DateOFJOIN")
            Me.columnPRESENTCARDNO = MyBase.Columns("PRESENTCARDNO")
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnCAT = MyBase.Columns("CAT")
            Me.columnSEX = MyBase.Columns("SEX")
            Me.columnISMARRIED = MyBase.Columns("ISMARRIED")
            Me.columnBUS = MyBase.Columns("BUS")
            Me.columnQUALIFICATION = MyBase.Columns("QUALIFICATION")
            Me.columnEXPERIENCE = MyBase.Columns("EXPERIENCE")
            Me.columnDESIGNATION = MyBase.Columns("DESIGNATION")
            Me.columnADDRESS1 = MyBase.Columns("ADDRESS1")
            Me.columnPINCODE1 = MyBase.Columns("PINCODE1")
            Me.columnTELEPHONE1 = MyBase.Columns("TELEPHONE1")
            Me.columnE_MAIL1 = MyBase.Columns("E_MAIL1")
            Me.columnADDRESS2 = MyBase.Columns("ADDRESS2")
            Me.columnPINCODE2 = MyBase.Columns("PINCODE2")
            Me.columnTELEPHONE2 = MyBase.Columns("TELEPHONE2")
            Me.columnBLOODGROUP = MyBase.Columns("BLOODGROUP")
            Me.columnEMPPHOTO = MyBase.Columns("EMPPHOTO")
            Me.columnEMPSIGNATURE = MyBase.Columns("EMPSIGNATURE")
            Me.columnDivisionCode = MyBase.Columns("DivisionCode")
            Me.columnGradeCode = MyBase.Columns("GradeCode")
            Me.columnLeavingdate = MyBase.Columns("Leavingdate")
            Me.columnLeavingReason = MyBase.Columns("LeavingReason")
            Me.columnVehicleNo = MyBase.Columns("VehicleNo")
            Me.columnPFNO = MyBase.Columns("PFNO")
            Me.columnPF_NO = MyBase.Columns("PF_NO")
            Me.columnESINO = MyBase.Columns("ESINO")
            Me.columnAUTHORISEDMACHINE = MyBase.Columns("AUTHORISEDMACHINE")
            Me.columnEMPTYPE = MyBase.Columns("EMPTYPE")
            Me.columnBankAcc = MyBase.Columns("BankAcc")
            Me.columnbankCODE = MyBase.Columns("bankCODE")
            Me.columnReporting1 = MyBase.Columns("Reporting1")
            Me.columnReporting2 = MyBase.Columns("Reporting2")
            Me.columnBRANCHCODE = MyBase.Columns("BRANCHCODE")
            Me.columnDESPANSARYCODE = MyBase.Columns("DESPANSARYCODE")
            Me.columnValidityStartDate = MyBase.Columns("ValidityStartDate")
            Me.columnValidityEndDate = MyBase.Columns("ValidityEndDate")
            Me.columnEmployeeGroupId = MyBase.Columns("EmployeeGroupId")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnMachineCard = MyBase.Columns("MachineCard")
        End Sub
    End Class

    Partial Public Class TblEmployeeRow
        Inherits Global.System.Data.DataRow

        Private tableTblEmployee As TblEmployeeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTblEmployee = CType(Me.Table,TblEmployeeDataTable)
        End Sub
    End Class

    Partial Public Class TblEmployee1DataTable
        Inherits Global.System.Data.TypedTableBase(Of TblEmployee1Row)

        Public ReadOnly Property TELEPHONE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTELEPHONE2
            End Get
        End Property

        Public ReadOnly Property BLOODGROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLOODGROUP
            End Get
        End Property

        Public ReadOnly Property EMPPHOTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPPHOTO
            End Get
        End Property

        Public ReadOnly Property EMPSIGNATUREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPSIGNATURE
            End Get
        End Property

        Public ReadOnly Property DivisionCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDivisionCode
            End Get
        End Property

        Public ReadOnly Property GradeCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGradeCode
            End Get
        End Property

        Public ReadOnly Property LeavingdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeavingdate
            End Get
        End Property

        Public ReadOnly Property LeavingReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeavingReason
            End Get
        End Property

        Public ReadOnly Property VehicleNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVehicleNo
            End Get
        End Property

        Public ReadOnly Property PFNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFNO
            End Get
        End Property

        Public ReadOnly Property PF_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPF_NO
            End Get
        End Property

        Public ReadOnly Property ESINOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESINO
            End Get
        End Property

        Public ReadOnly Property AUTHORISEDMACHINEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTHORISEDMACHINE
            End Get
        End Property

        Public ReadOnly Property EMPTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPTYPE
            End Get
        End Property

        Public ReadOnly Property BankAccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankAcc
            End Get
        End Property

        Public ReadOnly Property bankCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankCODE
            End Get
        End Property

        Public ReadOnly Property Reporting1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReporting1
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnACTIVE = MyBase.Columns("ACTIVE")
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnEMPNAME = MyBase.Columns("EMPNAME")
            Me.columnGUARDIANNAME = MyBase.Columns("GUARDIANNAME")
            Me.columnDateOFBIRTH = MyBase.Columns("DateOFBIRTH")
            Me.columnDateOFJOIN = MyBase.Columns("DateOFJOIN")
            Me.columnPRESENTCARDNO = MyBase.Columns("PRESENTCARDNO")
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnCAT = MyBase.Columns("CAT")
            Me.columnSEX = MyBase.Columns("SEX")
            Me.columnISMARRIED = MyBase.Columns("ISMARRIED")
            Me.columnBUS = MyBase.Columns("BUS")
            Me.columnQUALIFICATION = MyBase.Columns("QUALIFICATION")
            Me.columnEXPERIENCE = MyBase.Columns("EXPERIENCE")
            Me.columnDESIGNATION = MyBase.Columns("DESIGNATION")
            Me.columnADDRESS1 = MyBase.Columns("ADDRESS1")
            Me.columnPINCODE1 = MyBase.Columns("PINCODE1")
            Me.columnTELEPHONE1 = MyBase.Columns("TELEPHONE1")
            Me.columnE_MAIL1 = MyBase.Columns("E_MAIL1")
            Me.columnADDRESS2 = MyBase.Columns("ADDRESS2")
            Me.columnPINCODE2 = MyBase.Columns("PINCODE2")
            Me.columnTELEPHONE2 = MyBase.Columns("TELEPHONE2")
            Me.columnBLOODGROUP = MyBase.Columns("BLOODGROUP")
            Me.columnEMPPHOTO = MyBase.Columns("EMPPHOTO")
            Me.columnEMPSIGNATURE = MyBase.Columns("EMPSIGNATURE")
            Me.columnDivisionCode = MyBase.Columns("DivisionCode")
            Me.columnGradeCode = MyBase.Columns("GradeCode")
            Me.columnLeavingdate = MyBase.Columns("Leavingdate")
            Me.columnLeavingReason = MyBase.Columns("LeavingReason")
            Me.columnVehicleNo = MyBase.Columns("VehicleNo")
            Me.columnPFNO = MyBase.Columns("PFNO")
            Me.columnPF_NO = MyBase.Columns("PF_NO")
            Me.columnESINO = MyBase.Columns("ESINO")
            Me.columnAUTHORISEDMACHINE = MyBase.Columns("AUTHORISEDMACHINE")
            Me.columnEMPTYPE = MyBase.Columns("EMPTYPE")
            Me.columnBankAcc = MyBase.Columns("BankAcc")
            Me.columnbankCODE = MyBase.Columns("bankCODE")
            Me.columnReporting1 = MyBase.Columns("Reporting1")
            Me.columnReporting2 = MyBase.Columns("Reporting2")
            Me.columnBRANCHCODE = MyBase.Columns("BRANCHCODE")
            Me.columnDESPANSARYCODE = MyBase.Columns("DESPANSARYCODE")
            Me.columnValidityStartDate = MyBase.Columns("ValidityStartDate")
            Me.columnValidityEndDate = MyBase.Columns("ValidityEndDate")
            Me.columnEmployeeGroupId = MyBase.Columns("EmployeeGroupId")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnMachineCard = MyBase.Columns("MachineCard")
        End Sub
    End Class

    Partial Public Class TblEmployee1Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTblEmployee1 = CType(Me.Table,TblEmployee1DataTable)
        End Sub
    End Class

    Partial Public Class LeaveApplication1DataTable
        Inherits Global.System.Data.TypedTableBase(Of LeaveApplication1Row)

        Friend Sub InitVars()
            Me.columnPayCode = MyBase.Columns("PayCode")
            Me.columnLeaveCode = MyBase.Columns("LeaveCode")
            Me.columnForDate = MyBase.Columns("ForDate")
            Me.columnAppliedFor = MyBase.Columns("AppliedFor")
            Me.columnHalfType = MyBase.Columns("HalfType")
            Me.columnReason = MyBase.Columns("Reason")
            Me.columnApprovedDate = MyBase.Columns("ApprovedDate")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
            Me.columnVOUCHER_NO = MyBase.Columns("VOUCHER_NO")
            Me.columnDays = MyBase.Columns("Days")
        End Sub

        Private Sub InitClass()
            Me.columnPayCode = New Global.System.Data.DataColumn("PayCode", GetType(String))
            MyBase.Columns.Add(Me.columnPayCode)
            Me.columnLeaveCode = New Global.System.Data.DataColumn("LeaveCode", GetType(String))
            MyBase.Columns.Add(Me.columnLeaveCode)
            Me.columnForDate = New Global.System.Data.DataColumn("ForDate", GetType(Date))
            MyBase.Columns.Add(Me.columnForDate)
            Me.columnAppliedFor = New Global.System.Data.DataColumn("AppliedFor", GetType(String))
            MyBase.Columns.Add(Me.columnAppliedFor)
            Me.columnHalfType = New Global.System.Data.DataColumn("HalfType", GetType(String))
            MyBase.Columns.Add(Me.columnHalfType)
            Me.columnReason = New Global.System.Data.DataColumn("Reason", GetType(String))
            MyBase.Columns.Add(Me.columnReason)
            Me.columnApprovedDate = New Global.System.Data.DataColumn("ApprovedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnApprovedDate)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnVOUCHER_NO = New Global.System.Data.DataColumn("VOUCHER_NO", GetType(String))
            MyBase.Columns.Add(Me.columnVOUCHER_NO)
            Me.columnDays = New Global.System.Data.DataColumn("Days", GetType(String))
            MyBase.Columns.Add(Me.columnDays)
            Me.columnPayCode.MaxLength = 10
            Me.columnLeaveCode.MaxLength = 3
            Me.columnAppliedFor.MaxLength = 50
            Me.columnHalfType.MaxLength = 50
            Me.columnReason.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
            Me.columnVOUCHER_NO.MaxLength = 50
            Me.columnDays.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LeaveApplication1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LeaveApplication1Row)
        End Function
    End Class

    Partial Public Class LeaveApplication1Row
        Inherits Global.System.Data.DataRow

        Private tableLeaveApplication1 As LeaveApplication1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLeaveApplication1 = CType(Me.Table,LeaveApplication1DataTable)
        End Sub
    End Class
End Class
