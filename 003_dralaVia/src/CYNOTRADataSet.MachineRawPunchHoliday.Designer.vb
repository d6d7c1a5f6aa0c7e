Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblTimeRegister1DataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeRegister1Row)

        Friend Sub InitVars()
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnDateOFFICE = MyBase.Columns("DateOFFICE")
            Me.columnSHIFTSTARTTIME = MyBase.Columns("SHIFTSTARTTIME")
            Me.columnSHIFTENDTIME = MyBase.Columns("SHIFTENDTIME")
            Me.columnLUNCHSTARTTIME = MyBase.Columns("LUNCHSTARTTIME")
            Me.columnLUNCHENDTIME = MyBase.Columns("LUNCHENDTIME")
            Me.columnHOURSWORKED = MyBase.Columns("HOURSWORKED")
            Me.columnEXCLUNCHHOURS = MyBase.Columns("EXCLUNCHHOURS")
            Me.columnOTDURATION = MyBase.Columns("OTDURATION")
            Me.columnOSDURATION = MyBase.Columns("OSDURATION")
            Me.columnOTAMOUNT = MyBase.Columns("OTAMOUNT")
            Me.columnEARLYARRIVAL = MyBase.Columns("EARLYARRIVAL")
            Me.columnEARLYDEPARTURE = MyBase.Columns("EARLYDEPARTURE")
            Me.columnLATEARRIVAL = MyBase.Columns("LATEARRIVAL")
            Me.columnLUNCHEARLYDEPARTURE = MyBase.Columns("LUNCHEARLYDEPARTURE")
            Me.columnLUNCHLATEARRIVAL = MyBase.Columns("LUNCHLATEARRIVAL")
            Me.columnTOTALLOSSHRS = MyBase.Columns("TOTALLOSSHRS")
            Me.columnSTATUS = MyBase.Columns("STATUS")
            Me.columnLEAVETYPE1 = MyBase.Columns("LEAVETYPE1")
            Me.columnLEAVETYPE2 = MyBase.Columns("LEAVETYPE2")
            Me.columnFIRSTHALFLEAVECODE = MyBase.Columns("FIRSTHALFLEAVECODE")
            Me.columnSECONDHALFLEAVECODE = MyBase.Columns("SECONDHALFLEAVECODE")
            Me.columnREASON = MyBase.Columns("REASON")
            Me.columnSHIFT = MyBase.Columns("SHIFT")
            Me.columnSHIFTATTENDED = MyBase.Columns("SHIFTATTENDED")
            Me.columnIN1 = MyBase.Columns("IN1")
            Me.columnIN2 = MyBase.Columns("IN2")
            Me.columnOUT1 = MyBase.Columns("OUT1")
            Me.columnOUT2 = MyBase.Columns("OUT2")
            Me.columnIN1MANNUAL = MyBase.Columns("IN1MANNUAL")
            Me.columnIN2MANNUAL = MyBase.Columns("IN2MANNUAL")
            Me.columnOUT1MANNUAL = MyBase.Columns("OUT1MANNUAL")
            Me.columnOUT2MANNUAL = MyBase.Columns("OUT2MANNUAL")
            Me.columnLEAVEVALUE = MyBase.Columns("LEAVEVALUE")
            Me.columnPRESENTVALUE = MyBase.Columns("PRESENTVALUE")
            Me.columnABSENTVALUE = MyBase.Columns("ABSENTVALUE")
            Me.columnHOLIDAY_VALUE = MyBase.Columns("HOLIDAY_VALUE")
            Me.columnWO_VALUE = MyBase.Columns("WO_VALUE")
            Me.columnOUTWORKDURATION = MyBase.Columns("OUTWORKDURATION")
            Me.columnLEAVETYPE = MyBase.Columns("LEAVETYPE")
            Me.columnLEAVECODE = MyBase.Columns("LEAVECODE")
            Me.columnLEAVEAMOUNT = MyBase.Columns("LEAVEAMOUNT")
            Me.columnLEAVEAMOUNT1 = MyBase.Columns("LEAVEAMOUNT1")
            Me.columnLEAVEAMOUNT2 = MyBase.Columns("LEAVEAMOUNT2")
            Me.columnFLAG = MyBase.Columns("FLAG")
            Me.columnLEAVEAPRDate = MyBase.Columns("LEAVEAPRDate")
            Me.columnVOUCHER_NO = MyBase.Columns("VOUCHER_NO")
            Me.columnReasonCode = MyBase.Columns("ReasonCode")
            Me.columnAbsentSMS = MyBase.Columns("AbsentSMS")
            Me.columnLateSMS = MyBase.Columns("LateSMS")
            Me.columnInSMS = MyBase.Columns("InSMS")
            Me.columnOutSMS = MyBase.Columns("OutSMS")
        End Sub
    End Class

    Partial Public Class tblTimeRegister1Row
        Inherits Global.System.Data.DataRow

        Private tabletblTimeRegister1 As tblTimeRegister1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTimeRegister1 = CType(Me.Table,tblTimeRegister1DataTable)
        End Sub
    End Class

    Partial Public Class MachineRawPunchDataTable
        Inherits Global.System.Data.TypedTableBase(Of MachineRawPunchRow)

        Friend Sub InitVars()
            Me.columnCARDNO = MyBase.Columns("CARDNO")
            Me.columnOFFICEPUNCH = MyBase.Columns("OFFICEPUNCH")
            Me.columnP_DAY = MyBase.Columns("P_DAY")
            Me.columnISMANUAL = MyBase.Columns("ISMANUAL")
            Me.columnReasonCode = MyBase.Columns("ReasonCode")
            Me.columnMC_NO = MyBase.Columns("MC_NO")
            Me.columnINOUT = MyBase.Columns("INOUT")
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
        End Sub

        Private Sub InitClass()
            Me.columnCARDNO = New Global.System.Data.DataColumn("CARDNO", GetType(String))
            MyBase.Columns.Add(Me.columnCARDNO)
            Me.columnOFFICEPUNCH = New Global.System.Data.DataColumn("OFFICEPUNCH", GetType(Date))
            MyBase.Columns.Add(Me.columnOFFICEPUNCH)
            Me.columnP_DAY = New Global.System.Data.DataColumn("P_DAY", GetType(String))
            MyBase.Columns.Add(Me.columnP_DAY)
            Me.columnISMANUAL = New Global.System.Data.DataColumn("ISMANUAL", GetType(String))
            MyBase.Columns.Add(Me.columnISMANUAL)
            Me.columnReasonCode = New Global.System.Data.DataColumn("ReasonCode", GetType(String))
            MyBase.Columns.Add(Me.columnReasonCode)
            Me.columnMC_NO = New Global.System.Data.DataColumn("MC_NO", GetType(String))
            MyBase.Columns.Add(Me.columnMC_NO)
            Me.columnINOUT = New Global.System.Data.DataColumn("INOUT", GetType(String))
            MyBase.Columns.Add(Me.columnINOUT)
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnCARDNO.MaxLength = 12
            Me.columnP_DAY.MaxLength = 1
            Me.columnISMANUAL.MaxLength = 1
            Me.columnReasonCode.MaxLength = 3
            Me.columnMC_NO.MaxLength = 3
            Me.columnINOUT.MaxLength = 1
            Me.columnPAYCODE.MaxLength = 10
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MachineRawPunchRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MachineRawPunchRow)
        End Function
    End Class

    Partial Public Class MachineRawPunchRow
        Inherits Global.System.Data.DataRow

        Private tableMachineRawPunch As MachineRawPunchDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMachineRawPunch = CType(Me.Table,MachineRawPunchDataTable)
        End Sub
    End Class

    Partial Public Class MachineRawPunch1DataTable
        Inherits Global.System.Data.TypedTableBase(Of MachineRawPunch1Row)

        Private columnCARDNO As Global.System.Data.DataColumn

        Private columnOFFICEPUNCH As Global.System.Data.DataColumn

        Private columnP_DAY As Global.System.Data.DataColumn

        Private columnISMANUAL As Global.System.Data.DataColumn

        Private columnReasonCode As Global.System.Data.DataColumn

        Private columnMC_NO As Global.System.Data.DataColumn

        Private columnINOUT As Global.System.Data.DataColumn

        Private columnPAYCODE As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MachineRawPunch1"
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
            Me.columnCARDNO = MyBase.Columns("CARDNO")
            Me.columnOFFICEPUNCH = MyBase.Columns("OFFICEPUNCH")
            Me.columnP_DAY = MyBase.Columns("P_DAY")
            Me.columnISMANUAL = MyBase.Columns("ISMANUAL")
            Me.columnReasonCode = MyBase.Columns("ReasonCode")
            Me.columnMC_NO = MyBase.Columns("MC_NO")
            Me.columnINOUT = MyBase.Columns("INOUT")
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
        End Sub

        Private Sub InitClass()
            Me.columnCARDNO = New Global.System.Data.DataColumn("CARDNO", GetType(String))
            MyBase.Columns.Add(Me.columnCARDNO)
            Me.columnOFFICEPUNCH = New Global.System.Data.DataColumn("OFFICEPUNCH", GetType(Date))
            MyBase.Columns.Add(Me.columnOFFICEPUNCH)
            Me.columnP_DAY = New Global.System.Data.DataColumn("P_DAY", GetType(String))
            MyBase.Columns.Add(Me.columnP_DAY)
            Me.columnISMANUAL = New Global.System.Data.DataColumn("ISMANUAL", GetType(String))
            MyBase.Columns.Add(Me.columnISMANUAL)
            Me.columnReasonCode = New Global.System.Data.DataColumn("ReasonCode", GetType(String))
            MyBase.Columns.Add(Me.columnReasonCode)
            Me.columnMC_NO = New Global.System.Data.DataColumn("MC_NO", GetType(String))
            MyBase.Columns.Add(Me.columnMC_NO)
            Me.columnINOUT = New Global.System.Data.DataColumn("INOUT", GetType(String))
            MyBase.Columns.Add(Me.columnINOUT)
            Me.columnPAYCODE = New Global.System.Data.DataColumn("PAYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnPAYCODE)
            Me.columnCARDNO.MaxLength = 12
            Me.columnP_DAY.MaxLength = 1
            Me.columnISMANUAL.MaxLength = 1
            Me.columnReasonCode.MaxLength = 3
            Me.columnMC_NO.MaxLength = 3
            Me.columnINOUT.MaxLength = 1
            Me.columnPAYCODE.MaxLength = 10
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MachineRawPunch1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MachineRawPunch1Row)
        End Function
    End Class

    Partial Public Class MachineRawPunch1Row
        Inherits Global.System.Data.DataRow

        Private tableMachineRawPunch1 As MachineRawPunch1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMachineRawPunch1 = CType(Me.Table,MachineRawPunch1DataTable)
        End Sub
    End Class

    Partial Public Class HolidayDataTable
        Inherits Global.System.Data.TypedTableBase(Of HolidayRow)

        Private columnHDate As Global.System.Data.DataColumn

        Private columnHOLIDAY As Global.System.Data.DataColumn

        Private columnADJUSTMENTHOLIDAY As Global.System.Data.DataColumn

        Private columnOT_FACTOR As Global.System.Data.DataColumn

        Private columnCOMPANYCODE As Global.System.Data.DataColumn

        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn

        Private columnBRANCHCODE As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Holiday"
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
            Me.columnHDate = MyBase.Columns("HDate")
            Me.columnHOLIDAY = MyBase.Columns("HOLIDAY")
            Me.columnADJUSTMENTHOLIDAY = MyBase.Columns("ADJUSTMENTHOLIDAY")
            Me.columnOT_FACTOR = MyBase.Columns("OT_FACTOR")
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnBRANCHCODE = MyBase.Columns("BRANCHCODE")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnHDate = New Global.System.Data.DataColumn("HDate", GetType(Date))
            MyBase.Columns.Add(Me.columnHDate)
            Me.columnHOLIDAY = New Global.System.Data.DataColumn("HOLIDAY", GetType(String))
            MyBase.Columns.Add(Me.columnHOLIDAY)
            Me.columnADJUSTMENTHOLIDAY = New Global.System.Data.DataColumn("ADJUSTMENTHOLIDAY", GetType(Date))
            MyBase.Columns.Add(Me.columnADJUSTMENTHOLIDAY)
            Me.columnOT_FACTOR = New Global.System.Data.DataColumn("OT_FACTOR", GetType(Double))
            MyBase.Columns.Add(Me.columnOT_FACTOR)
            Me.columnCOMPANYCODE = New Global.System.Data.DataColumn("COMPANYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYCODE)
            Me.columnDEPARTMENTCODE = New Global.System.Data.DataColumn("DEPARTMENTCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTCODE)
            Me.columnBRANCHCODE = New Global.System.Data.DataColumn("BRANCHCODE", GetType(String))
            MyBase.Columns.Add(Me.columnBRANCHCODE)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnHOLIDAY.MaxLength = 50
            Me.columnCOMPANYCODE.MaxLength = 5
            Me.columnDEPARTMENTCODE.MaxLength = 3
            Me.columnBRANCHCODE.MaxLength = 3
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HolidayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HolidayRow)
        End Function
    End Class

    Partial Public Class HolidayRow
        Inherits Global.System.Data.DataRow

        Private tableHoliday As HolidayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHoliday = CType(Me.Table,HolidayDataTable)
        End Sub
    End Class

    Partial Public Class Holiday1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Holiday1Row)

        Private columnHDate As Global.System.Data.DataColumn

        Private columnHOLIDAY As Global.System.Data.DataColumn

        Private columnADJUSTMENTHOLIDAY As Global.System.Data.DataColumn

        Private columnOT_FACTOR As Global.System.Data.DataColumn

        Private columnCOMPANYCODE As Global.System.Data.DataColumn

        Private columnDEPARTMENTCODE As Global.System.Data.DataColumn

        Private columnBRANCHCODE As Global.System.Data.DataColumn

        Private columnLastModifiedBy As Global.System.Data.DataColumn

        Private columnLastModifiedDate As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Holiday1"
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
            Me.columnHDate = MyBase.Columns("HDate")
            Me.columnHOLIDAY = MyBase.Columns("HOLIDAY")
            Me.columnADJUSTMENTHOLIDAY = MyBase.Columns("ADJUSTMENTHOLIDAY")
            Me.columnOT_FACTOR = MyBase.Columns("OT_FACTOR")
            Me.columnCOMPANYCODE = MyBase.Columns("COMPANYCODE")
            Me.columnDEPARTMENTCODE = MyBase.Columns("DEPARTMENTCODE")
            Me.columnBRANCHCODE = MyBase.Columns("BRANCHCODE")
            Me.columnLastModifiedBy = MyBase.Columns("LastModifiedBy")
            Me.columnLastModifiedDate = MyBase.Columns("LastModifiedDate")
        End Sub

        Private Sub InitClass()
            Me.columnHDate = New Global.System.Data.DataColumn("HDate", GetType(Date))
            MyBase.Columns.Add(Me.columnHDate)
            Me.columnHOLIDAY = New Global.System.Data.DataColumn("HOLIDAY", GetType(String))
            MyBase.Columns.Add(Me.columnHOLIDAY)
            Me.columnADJUSTMENTHOLIDAY = New Global.System.Data.DataColumn("ADJUSTMENTHOLIDAY", GetType(Date))
            MyBase.Columns.Add(Me.columnADJUSTMENTHOLIDAY)
            Me.columnOT_FACTOR = New Global.System.Data.DataColumn("OT_FACTOR", GetType(Double))
            MyBase.Columns.Add(Me.columnOT_FACTOR)
            Me.columnCOMPANYCODE = New Global.System.Data.DataColumn("COMPANYCODE", GetType(String))
            MyBase.Columns.Add(Me.columnCOMPANYCODE)
            Me.columnDEPARTMENTCODE = New Global.System.Data.DataColumn("DEPARTMENTCODE", GetType(String))
            MyBase.Columns.Add(Me.columnDEPARTMENTCODE)
            Me.columnBRANCHCODE = New Global.System.Data.DataColumn("BRANCHCODE", GetType(String))
            MyBase.Columns.Add(Me.columnBRANCHCODE)
            Me.columnLastModifiedBy = New Global.System.Data.DataColumn("LastModifiedBy", GetType(String))
            MyBase.Columns.Add(Me.columnLastModifiedBy)
            Me.columnLastModifiedDate = New Global.System.Data.DataColumn("LastModifiedDate", GetType(Date))
            MyBase.Columns.Add(Me.columnLastModifiedDate)
            Me.columnHOLIDAY.MaxLength = 50
            Me.columnCOMPANYCODE.MaxLength = 5
            Me.columnDEPARTMENTCODE.MaxLength = 3
            Me.columnBRANCHCODE.MaxLength = 3
            Me.columnLastModifiedBy.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Holiday1Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Holiday1Row)
        End Function
    End Class

    Partial Public Class Holiday1Row
        Inherits Global.System.Data.DataRow

        Private tableHoliday1 As Holiday1DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHoliday1 = CType(Me.Table,Holiday1DataTable)
        End Sub
    End Class
End Class
