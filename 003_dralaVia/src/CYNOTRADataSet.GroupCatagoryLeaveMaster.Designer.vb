Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblDESPANSARY1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDESPANSARY1Row)

        Private columnDESPANSARYCODE As Global.System.Data.DataColumn

        Private columnDESPANSARYNAME As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblDESPANSARY1"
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
            Me.columnDESPANSARYCODE = MyBase.Columns("DESPANSARYCODE")
            Me.columnDESPANSARYNAME = MyBase.Columns("DESPANSARYNAME")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnDESPANSARYCODE = New Global.System.Data.DataColumn("DESPANSARYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDESPANSARYCODE)
            Me.columnDESPANSARYNAME = New Global.System.Data.DataColumn("DESPANSARYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnDESPANSARYNAME)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDESPANSARYCODE}, true))
            Me.columnDESPANSARYCODE.AllowDBNull = false
            Me.columnDESPANSARYCODE.Unique = true
            Me.columnDESPANSARYCODE.MaxLength = 3
            Me.columnDESPANSARYNAME.MaxLength = 50
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDESPANSARY1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDESPANSARY1Row)
        End Function
    End Class

    Partial Public Class tblDESPANSARY1Row
        Inherits Global.System.Data.DataRow

        Private tabletblDESPANSARY1 As tblDESPANSARY1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDESPANSARY1 = CType(Me.Table,tblDESPANSARY1DataTable)
        End Sub
    End Class

    Partial Public Class EmployeeGroupDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeGroupRow)

        Private columnGroupId As Global.System.Data.DataColumn

        Private columnGroupName As Global.System.Data.DataColumn

        Private columnBranch As Global.System.Data.DataColumn

        Private columnSHIFT As Global.System.Data.DataColumn

        Private columnSHIFTTYPE As Global.System.Data.DataColumn

        Private columnSHIFTPATTERN As Global.System.Data.DataColumn

        Private columnSHIFTREMAINDAYS As Global.System.Data.DataColumn

        Private columnLASTSHIFTPERFORMED As Global.System.Data.DataColumn

        Private columnISAUTOSHIFT As Global.System.Data.DataColumn

        Private columnAUTH_SHIFTS As Global.System.Data.DataColumn

        Private columnFIRSTOFFDAY As Global.System.Data.DataColumn

        Private columnSECONDOFFTYPE As Global.System.Data.DataColumn

        Private columnHALFDAYSHIFT As Global.System.Data.DataColumn

        Private columnSECONDOFFDAY As Global.System.Data.DataColumn

        Private columnALTERNATE_OFF_DAYS As Global.System.Data.DataColumn

        Private columnINONLY As Global.System.Data.DataColumn

        Private columnISPUNCHALL As Global.System.Data.DataColumn

        Private columnISTIMELOSSALLOWED As Global.System.Data.DataColumn

        Private columnCDAYS As Global.System.Data.DataColumn

        Private columnISROUNDTHECLOCKWORK As Global.System.Data.DataColumn

        Private columnISOT As Global.System.Data.DataColumn

        Private columnOTRATE As Global.System.Data.DataColumn

        Private columnPERMISLATEARRIVAL As Global.System.Data.DataColumn

        Private columnPERMISEARLYDEPRT As Global.System.Data.DataColumn

        Private columnMAXDAYMIN As Global.System.Data.DataColumn

        Private columnISOS As Global.System.Data.DataColumn

        Private columnTIME As Global.System.Data.DataColumn

        Private columnSHORT As Global.System.Data.DataColumn

        Private columnHALF As Global.System.Data.DataColumn

        Private columnISHALFDAY As Global.System.Data.DataColumn

        Private columnISSHORT As Global.System.Data.DataColumn

        Private columnTWO As Global.System.Data.DataColumn

        Private columnLateVerification As Global.System.Data.DataColumn

        Private columnEveryInterval As Global.System.Data.DataColumn

        Private columnDeductFrom As Global.System.Data.DataColumn

        Private columnFromLeave As Global.System.Data.DataColumn

        Private columnFromLeave1 As Global.System.Data.DataColumn

        Private columnLateDays As Global.System.Data.DataColumn

        Private columnDeductDay As Global.System.Data.DataColumn

        Private columnMaxLateDur As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Private columnISOUTWORK As Global.System.Data.DataColumn

        Private columnPunchRequiredInDay As Global.System.Data.DataColumn

        Private columnSinglePunchOnly As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "EmployeeGroup"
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

        Public Event EmployeeGroupRowChanged As EmployeeGroupRowChangeEventHandler

        Public Event EmployeeGroupRowChanging As EmployeeGroupRowChangeEventHandler

        Public Event EmployeeGroupRowDeleted As EmployeeGroupRowChangeEventHandler

        Public Event EmployeeGroupRowDeleting As EmployeeGroupRowChangeEventHandler
    End Class

    Partial Public Class EmployeeGroupRow
        Inherits Global.System.Data.DataRow

        Private tableEmployeeGroup As EmployeeGroupDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeGroup = CType(Me.Table,EmployeeGroupDataTable)
        End Sub
    End Class

    Partial Public Class EmployeeGroup1DataTable
        Inherits Global.System.Data.TypedTableBase(Of EmployeeGroup1Row)

        Friend Sub InitVars()
            Me.columnGroupId = MyBase.Columns("GroupId")
            Me.columnGroupName = MyBase.Columns("GroupName")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnSHIFT = MyBase.Columns("SHIFT")
            Me.columnSHIFTTYPE = MyBase.Columns("SHIFTTYPE")
            Me.columnSHIFTPATTERN = MyBase.Columns("SHIFTPATTERN")
            Me.columnSHIFTREMAINDAYS = MyBase.Columns("SHIFTREMAINDAYS")
            Me.columnLASTSHIFTPERFORMED = MyBase.Columns("LASTSHIFTPERFORMED")
            Me.columnISAUTOSHIFT = MyBase.Columns("ISAUTOSHIFT")
            Me.columnAUTH_SHIFTS = MyBase.Columns("AUTH_SHIFTS")
            Me.columnFIRSTOFFDAY = MyBase.Columns("FIRSTOFFDAY")
            Me.columnSECONDOFFTYPE = MyBase.Columns("SECONDOFFTYPE")
            Me.columnHALFDAYSHIFT = MyBase.Columns("HALFDAYSHIFT")
            Me.columnSECONDOFFDAY = MyBase.Columns("SECONDOFFDAY")
            Me.columnALTERNATE_OFF_DAYS = MyBase.Columns("ALTERNATE_OFF_DAYS")
            Me.columnINONLY = MyBase.Columns("INONLY")
            Me.columnISPUNCHALL = MyBase.Columns("ISPUNCHALL")
            Me.columnISOUTWORK = MyBase.Columns("ISOUTWORK")
            Me.columnTWO = MyBase.Columns("TWO")
            Me.columnISTIMELOSSALLOWED = MyBase.Columns("ISTIMELOSSALLOWED")
            Me.columnCDAYS = MyBase.Columns("CDAYS")
            Me.columnISROUNDTHECLOCKWORK = MyBase.Columns("ISROUNDTHECLOCKWORK")
            Me.columnISOT = MyBase.Columns("ISOT")
            Me.columnOTRATE = MyBase.Columns("OTRATE")
            Me.columnPERMISLATEARRIVAL = MyBase.Columns("PERMISLATEARRIVAL")
            Me.columnPERMISEARLYDEPRT = MyBase.Columns("PERMISEARLYDEPRT")
            Me.columnMAXDAYMIN = MyBase.Columns("MAXDAYMIN")
            Me.columnISOS = MyBase.Columns("ISOS")
            Me.columnTIME = MyBase.Columns("TIME")
            Me.columnSHORT = MyBase.Columns("SHORT")
            Me.columnHALF = MyBase.Columns("HALF")
            Me.columnISHALFDAY = MyBase.Columns("ISHALFDAY")
            Me.columnISSHORT = MyBase.Columns("ISSHORT")
            Me.columnLateVerification = MyBase.Columns("LateVerification")
            Me.columnEveryInterval = MyBase.Columns("EveryInterval")
            Me.columnDeductFrom = MyBase.Columns("DeductFrom")
            Me.columnFromLeave = MyBase.Columns("FromLeave")
            Me.columnLateDays = MyBase.Columns("LateDays")
            Me.columnDeductDay = MyBase.Columns("DeductDay")
            Me.columnMaxLateDur = MyBase.Columns("MaxLateDur")
            Me.columnPunchRequiredInDay = MyBase.Columns("PunchRequiredInDay")
            Me.columnSinglePunchOnly = MyBase.Columns("SinglePunchOnly")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub
    End Class

    Partial Public Class EmployeeGroup1Row
        Inherits Global.System.Data.DataRow

        Private tableEmployeeGroup1 As EmployeeGroup1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployeeGroup1 = CType(Me.Table,EmployeeGroup1DataTable)
        End Sub
    End Class

    Partial Public Class tblCatagoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCatagoryRow)

        Friend Sub InitVars()
            Me.columnCAT = MyBase.Columns("CAT")
            Me.columnCATAGORYNAME = MyBase.Columns("CATAGORYNAME")
            Me.columnLateVerification = MyBase.Columns("LateVerification")
            Me.columnEveryInterval = MyBase.Columns("EveryInterval")
            Me.columnDeductFrom = MyBase.Columns("DeductFrom")
            Me.columnFromLeave = MyBase.Columns("FromLeave")
            Me.columnFromLeave1 = MyBase.Columns("FromLeave1")
            Me.columnLateDays = MyBase.Columns("LateDays")
            Me.columnDeductDay = MyBase.Columns("DeductDay")
            Me.columnMaxLateDur = MyBase.Columns("MaxLateDur")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnCAT = New Global.System.Data.DataColumn("CAT", GetType(String))
            MyBase.Columns.Add(Me.columnCAT)
            Me.columnCATAGORYNAME = New Global.System.Data.DataColumn("CATAGORYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnCATAGORYNAME)
            Me.columnLateVerification = New Global.System.Data.DataColumn("LateVerification", GetType(String))
            MyBase.Columns.Add(Me.columnLateVerification)
            Me.columnEveryInterval = New Global.System.Data.DataColumn("EveryInterval", GetType(String))
            MyBase.Columns.Add(Me.columnEveryInterval)
            Me.columnDeductFrom = New Global.System.Data.DataColumn("DeductFrom", GetType(String))
            MyBase.Columns.Add(Me.columnDeductFrom)
            Me.columnFromLeave = New Global.System.Data.DataColumn("FromLeave", GetType(String))
            MyBase.Columns.Add(Me.columnFromLeave)
            Me.columnFromLeave1 = New Global.System.Data.DataColumn("FromLeave1", GetType(String))
            MyBase.Columns.Add(Me.columnFromLeave1)
            Me.columnLateDays = New Global.System.Data.DataColumn("LateDays", GetType(Double))
            MyBase.Columns.Add(Me.columnLateDays)
            Me.columnDeductDay = New Global.System.Data.DataColumn("DeductDay", GetType(Double))
            MyBase.Columns.Add(Me.columnDeductDay)
            Me.columnMaxLateDur = New Global.System.Data.DataColumn("MaxLateDur", GetType(Double))
            MyBase.Columns.Add(Me.columnMaxLateDur)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCAT}, true))
            Me.columnCAT.AllowDBNull = false
            Me.columnCAT.Unique = true
            Me.columnCAT.MaxLength = 3
            Me.columnCATAGORYNAME.MaxLength = 35
            Me.columnLateVerification.MaxLength = 1
            Me.columnEveryInterval.MaxLength = 1
            Me.columnDeductFrom.MaxLength = 1
            Me.columnFromLeave.MaxLength = 3
            Me.columnFromLeave1.MaxLength = 3
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCatagoryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCatagoryRow)
        End Function
    End Class

    Partial Public Class tblCatagoryRow
        Inherits Global.System.Data.DataRow

        Private tabletblCatagory As tblCatagoryDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblCatagory = CType(Me.Table,tblCatagoryDataTable)
        End Sub
    End Class

    Partial Public Class tblCatagory1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblCatagory1Row)

        Private columnCAT As Global.System.Data.DataColumn

        Private columnCATAGORYNAME As Global.System.Data.DataColumn

        Private columnLateVerification As Global.System.Data.DataColumn

        Private columnEveryInterval As Global.System.Data.DataColumn

        Private columnDeductFrom As Global.System.Data.DataColumn

        Private columnFromLeave As Global.System.Data.DataColumn

        Private columnFromLeave1 As Global.System.Data.DataColumn

        Private columnLateDays As Global.System.Data.DataColumn

        Private columnDeductDay As Global.System.Data.DataColumn

        Private columnMaxLateDur As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblCatagory1"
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
            Me.columnCAT = MyBase.Columns("CAT")
            Me.columnCATAGORYNAME = MyBase.Columns("CATAGORYNAME")
            Me.columnLateVerification = MyBase.Columns("LateVerification")
            Me.columnEveryInterval = MyBase.Columns("EveryInterval")
            Me.columnDeductFrom = MyBase.Columns("DeductFrom")
            Me.columnFromLeave = MyBase.Columns("FromLeave")
            Me.columnFromLeave1 = MyBase.Columns("FromLeave1")
            Me.columnLateDays = MyBase.Columns("LateDays")
            Me.columnDeductDay = MyBase.Columns("DeductDay")
            Me.columnMaxLateDur = MyBase.Columns("MaxLateDur")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnCAT = New Global.System.Data.DataColumn("CAT", GetType(String))
            MyBase.Columns.Add(Me.columnCAT)
            Me.columnCATAGORYNAME = New Global.System.Data.DataColumn("CATAGORYNAME", GetType(String))
            MyBase.Columns.Add(Me.columnCATAGORYNAME)
            Me.columnLateVerification = New Global.System.Data.DataColumn("LateVerification", GetType(String))
            MyBase.Columns.Add(Me.columnLateVerification)
            Me.columnEveryInterval = New Global.System.Data.DataColumn("EveryInterval", GetType(String))
            MyBase.Columns.Add(Me.columnEveryInterval)
            Me.columnDeductFrom = New Global.System.Data.DataColumn("DeductFrom", GetType(String))
            MyBase.Columns.Add(Me.columnDeductFrom)
            Me.columnFromLeave = New Global.System.Data.DataColumn("FromLeave", GetType(String))
            MyBase.Columns.Add(Me.columnFromLeave)
            Me.columnFromLeave1 = New Global.System.Data.DataColumn("FromLeave1", GetType(String))
            MyBase.Columns.Add(Me.columnFromLeave1)
            Me.columnLateDays = New Global.System.Data.DataColumn("LateDays", GetType(Double))
            MyBase.Columns.Add(Me.columnLateDays)
            Me.columnDeductDay = New Global.System.Data.DataColumn("DeductDay", GetType(Double))
            MyBase.Columns.Add(Me.columnDeductDay)
            Me.columnMaxLateDur = New Global.System.Data.DataColumn("MaxLateDur", GetType(Double))
            MyBase.Columns.Add(Me.columnMaxLateDur)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCAT}, true))
            Me.columnCAT.AllowDBNull = false
            Me.columnCAT.Unique = true
            Me.columnCAT.MaxLength = 3
            Me.columnCATAGORYNAME.MaxLength = 35
            Me.columnLateVerification.MaxLength = 1
            Me.columnEveryInterval.MaxLength = 1
            Me.columnDeductFrom.MaxLength = 1
            Me.columnFromLeave.MaxLength = 3
            Me.columnFromLeave1.MaxLength = 3
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblCatagory1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblCatagory1Row)
        End Function
    End Class

    Partial Public Class tblCatagory1Row
        Inherits Global.System.Data.DataRow

        Private tabletblCatagory1 As tblCatagory1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblCatagory1 = CType(Me.Table,tblCatagory1DataTable)
        End Sub
    End Class

    Partial Public Class tblLeaveMasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLeaveMasterRow)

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
            Me.TableName = "tblLeaveMaster"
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
            Return New tblLeaveMasterRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLeaveMasterRow)
        End Function
    End Class

    Partial Public Class tblLeaveMasterRow
        Inherits Global.System.Data.DataRow

        Private tabletblLeaveMaster As tblLeaveMasterDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLeaveMaster = CType(Me.Table,tblLeaveMasterDataTable)
        End Sub
    End Class
End Class
