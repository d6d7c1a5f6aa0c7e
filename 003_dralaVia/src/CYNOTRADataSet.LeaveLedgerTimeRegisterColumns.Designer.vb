Option Strict Off
Option Explicit On

Partial Public Class CYNOTRADataSet
    Inherits Global.System.Data.DataSet

    Partial Public Class tblLeaveLedgerDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLeaveLedgerRow)

        Private columnPAYCODE As Global.System.Data.DataColumn

        Private columnL01 As Global.System.Data.DataColumn

        Private columnL02 As Global.System.Data.DataColumn

        Private columnL03 As Global.System.Data.DataColumn

        Private columnL04 As Global.System.Data.DataColumn

        Private columnL05 As Global.System.Data.DataColumn

        Private columnL06 As Global.System.Data.DataColumn

        Private columnL07 As Global.System.Data.DataColumn

        Private columnL08 As Global.System.Data.DataColumn

        Private columnL09 As Global.System.Data.DataColumn

        Private columnL10 As Global.System.Data.DataColumn

        Private columnL11 As Global.System.Data.DataColumn

        Private columnL12 As Global.System.Data.DataColumn

        Private columnL13 As Global.System.Data.DataColumn

        Private columnL14 As Global.System.Data.DataColumn

        Private columnL15 As Global.System.Data.DataColumn

        Private columnL16 As Global.System.Data.DataColumn

        Private columnL17 As Global.System.Data.DataColumn

        Private columnL18 As Global.System.Data.DataColumn

        Private columnL19 As Global.System.Data.DataColumn

        Private columnL20 As Global.System.Data.DataColumn

        Private columnL01_ADD As Global.System.Data.DataColumn

        Private columnL02_ADD As Global.System.Data.DataColumn

        Private columnL03_ADD As Global.System.Data.DataColumn

        Private columnL04_ADD As Global.System.Data.DataColumn

        Private columnL05_ADD As Global.System.Data.DataColumn

        Private columnL06_ADD As Global.System.Data.DataColumn

        Private columnL07_ADD As Global.System.Data.DataColumn

        Private columnL08_ADD As Global.System.Data.DataColumn

        Private columnL09_ADD As Global.System.Data.DataColumn

        Private columnL10_ADD As Global.System.Data.DataColumn

        Private columnL11_ADD As Global.System.Data.DataColumn

        Private columnL12_ADD As Global.System.Data.DataColumn

        Private columnL13_ADD As Global.System.Data.DataColumn

        Private columnL14_ADD As Global.System.Data.DataColumn

        Private columnL15_ADD As Global.System.Data.DataColumn

        Private columnL16_ADD As Global.System.Data.DataColumn

        Private columnL17_ADD As Global.System.Data.DataColumn

        Private columnL18_ADD As Global.System.Data.DataColumn

        Private columnL19_ADD As Global.System.Data.DataColumn

        Private columnL20_ADD As Global.System.Data.DataColumn

        Private columnLYEAR As Global.System.Data.DataColumn

        Private columnACC_FLAG As Global.System.Data.DataColumn

        Private columnL01_CASH As Global.System.Data.DataColumn

        Private columnL02_CASH As Global.System.Data.DataColumn

        Private columnL03_CASH As Global.System.Data.DataColumn

        Private columnL04_CASH As Global.System.Data.DataColumn

        Private columnL05_CASH As Global.System.Data.DataColumn

        Private columnL06_CASH As Global.System.Data.DataColumn

        Private columnL07_CASH As Global.System.Data.DataColumn

        Private columnL08_CASH As Global.System.Data.DataColumn

        Private columnL09_CASH As Global.System.Data.DataColumn

        Private columnL10_CASH As Global.System.Data.DataColumn

        Private columnL11_CASH As Global.System.Data.DataColumn

        Private columnL12_CASH As Global.System.Data.DataColumn

        Private columnL13_CASH As Global.System.Data.DataColumn

        Private columnL14_CASH As Global.System.Data.DataColumn

        Private columnL15_CASH As Global.System.Data.DataColumn

        Private columnL16_CASH As Global.System.Data.DataColumn

        Private columnL17_CASH As Global.System.Data.DataColumn

        Private columnL18_CASH As Global.System.Data.DataColumn

        Private columnL19_CASH As Global.System.Data.DataColumn

        Private columnL20_CASH As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tblLeaveLedger"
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

        Public ReadOnly Property L06Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL06
            End Get
        End Property

        Public ReadOnly Property L07Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL07
            End Get
        End Property

        Public ReadOnly Property L08Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL08
            End Get
        End Property

        Public ReadOnly Property L09Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL09
            End Get
        End Property

        Public ReadOnly Property L10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL10
            End Get
        End Property

        Public ReadOnly Property L11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL11
            End Get
        End Property

        Public ReadOnly Property L12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL12
            End Get
        End Property

        Public ReadOnly Property L13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL13
            End Get
        End Property

        Public ReadOnly Property L14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL14
            End Get
        End Property

        Public ReadOnly Property L15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL15
            End Get
        End Property

        Public ReadOnly Property L16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL16
            End Get
        End Property

        Public ReadOnly Property L17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL17
            End Get
        End Property

        Public ReadOnly Property L18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL18
            End Get
        End Property

        Public ReadOnly Property L19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL19
            End Get
        End Property

        Public ReadOnly Property L20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnL20
            End Get
        End Property

        Public ReadOnly Property L01_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL01_ADD
            End Get
        End Property

        Public ReadOnly Property L02_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL02_ADD
            End Get
        End Property

        Public ReadOnly Property L03_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL03_ADD
            End Get
        End Property

        Public ReadOnly Property L04_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL04_ADD
            End Get
        End Property

        Public ReadOnly Property L05_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL05_ADD
            End Get
        End Property

        Public ReadOnly Property L06_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL06_ADD
            End Get
        End Property

        Public ReadOnly Property L07_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL07_ADD
            End Get
        End Property

        Public ReadOnly Property L08_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL08_ADD
            End Get
        End Property

        Public ReadOnly Property L09_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL09_ADD
            End Get
        End Property

        Public ReadOnly Property L10_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL10_ADD
            End Get
        End Property

        Public ReadOnly Property L11_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL11_ADD
            End Get
        End Property

        Public ReadOnly Property L12_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL12_ADD
            End Get
        End Property

        Public ReadOnly Property L13_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL13_ADD
            End Get
        End Property

        Public ReadOnly Property L14_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL14_ADD
            End Get
        End Property

        Public ReadOnly Property L15_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL15_ADD
            End Get
        End Property

        Public ReadOnly Property L16_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL16_ADD
            End Get
        End Property

        Public ReadOnly Property L17_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL17_ADD
            End Get
        End Property

        Public ReadOnly Property L18_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL18_ADD
            End Get
        End Property

        Public ReadOnly Property L19_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL19_ADD
            End Get
        End Property

        Public ReadOnly Property L20_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL20_ADD
            End Get
        End Property

        Public ReadOnly Property LYEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLYEAR
            End Get
        End Property

        Public ReadOnly Property ACC_FLAGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACC_FLAG
            End Get
        End Property

        Public ReadOnly Property L01_CASHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnL01_CASH
            End Get
        End Property

        Public Event tblLeaveLedgerRowChanged As tblLeaveLedgerRowChangeEventHandler

        Public Event tblLeaveLedgerRowChanging As tblLeaveLedgerRowChangeEventHandler

        Public Event tblLeaveLedgerRowDeleted As tblLeaveLedgerRowChangeEventHandler

        Public Event tblLeaveLedgerRowDeleting As tblLeaveLedgerRowChangeEventHandler

        Friend Sub InitVars()
            Me.columnPAYCODE = MyBase.Columns("PAYCODE")
            Me.columnL01 = MyBase.Columns("L01")
            Me.columnL02 = MyBase.Columns("L02")
            Me.columnL03 = MyBase.Columns("L03")
            Me.columnL04 = MyBase.Columns("L04")
            Me.columnL05 = MyBase.Columns("L05")
            Me.columnL06 = MyBase.Columns("L06")
            Me.columnL07 = MyBase.Columns("L07")
            Me.columnL08 = MyBase.Columns("L08")
            Me.columnL09 = MyBase.Columns("L09")
            Me.columnL10 = MyBase.Columns("L10")
            Me.columnL11 = MyBase.Columns("L11")
            Me.columnL12 = MyBase.Columns("L12")
            Me.columnL13 = MyBase.Columns("L13")
            Me.columnL14 = MyBase.Columns("L14")
            Me.columnL15 = MyBase.Columns("L15")
            Me.columnL16 = MyBase.Columns("L16")
            Me.columnL17 = MyBase.Columns("L17")
            Me.columnL18 = MyBase.Columns("L18")
            Me.columnL19 = MyBase.Columns("L19")
            Me.columnL20 = MyBase.Columns("L20")
            Me.columnL01_ADD = MyBase.Columns("L01_ADD")
            Me.columnL02_ADD = MyBase.Columns("L02_ADD")
            Me.columnL03_ADD = MyBase.Columns("L03_ADD")
            Me.columnL04_ADD = MyBase.Columns("L04_ADD")
            Me.columnL05_ADD = MyBase.Columns("L05_ADD")
            Me.columnL06_ADD = MyBase.Columns("L06_ADD")
            Me.columnL07_ADD = MyBase.Columns("L07_ADD")
            Me.columnL08_ADD = MyBase.Columns("L08_ADD")
            Me.columnL09_ADD = MyBase.Columns("L09_ADD")
            Me.columnL10_ADD = MyBase.Columns("L10_ADD")
            Me.columnL11_ADD = MyBase.Columns("L11_ADD")
            Me.columnL12_ADD = MyBase.Columns("L12_ADD")
            Me.columnL13_ADD = MyBase.Columns("L13_ADD")
            Me.columnL14_ADD = MyBase.Columns("L14_ADD")
            Me.columnL15_ADD = MyBase.Columns("L15_ADD")
            Me.columnL16_ADD = MyBase.Columns("L16_ADD")
            Me.columnL17_ADD = MyBase.Columns("L17_ADD")
            Me.columnL18_ADD = MyBase.Columns("L18_ADD")
            Me.columnL19_ADD = MyBase.Columns("L19_ADD")
            Me.columnL20_ADD = MyBase.Columns("L20_ADD")
            Me.columnLYEAR = MyBase.Columns("LYEAR")
            Me.columnACC_FLAG = MyBase.Columns("ACC_FLAG")
            Me.columnL01_CASH = MyBase.Columns("L01_CASH")
            Me.columnL02_CASH = MyBase.Columns("L02_CASH")
            Me.columnL03_CASH = MyBase.Columns("L03_CASH")
            Me.columnL04_CASH = MyBase.Columns("L04_CASH")
            Me.columnL05_CASH = MyBase.Columns("L05_CASH")
            Me.columnL06_CASH = MyBase.Columns("L06_CASH")
            Me.columnL07_CASH = MyBase.Columns("L07_CASH")
            Me.columnL08_CASH = MyBase.Columns("L08_CASH")
            Me.columnL09_CASH = MyBase.Columns("L09_CASH")
            Me.columnL10_CASH = MyBase.Columns("L10_CASH")
            Me.columnL11_CASH = MyBase.Columns("L11_CASH")
            Me.columnL12_CASH = MyBase.Columns("L12_CASH")
            Me.columnL13_CASH = MyBase.Columns("L13_CASH")
            Me.columnL14_CASH = MyBase.Columns("L14_CASH")
            Me.columnL15_CASH = MyBase.Columns("L15_CASH")
            Me.columnL16_CASH = MyBase.Columns("L16_CASH")
            Me.columnL17_CASH = MyBase.Columns("L17_CASH")
            Me.columnL18_CASH = MyBase.Columns("L18_CASH")
            Me.columnL19_CASH = MyBase.Columns("L19_CASH")
            Me.columnL20_CASH = MyBase.Columns("L20_CASH")
        End Sub
    End Class

    Partial Public Class tblLeaveLedgerRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLeaveLedger = CType(Me.Table,tblLeaveLedgerDataTable)
        End Sub
    End Class

    Partial Public Class tblTimeRegisterDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTimeRegisterRow)

        Public ReadOnly Property LEAVETYPE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEAVETYPE2
            End Get
        End Property

        Public ReadOnly Property FIRSTHALFLEAVECODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIRSTHALFLEAVECODE
            End Get
        End Property

        Public ReadOnly Property SECONDHALFLEAVECODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECONDHALFLEAVECODE
            End Get
        End Property

        Public ReadOnly Property REASONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREASON
            End Get
        End Property

        Public ReadOnly Property SHIFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIFT
            End Get
        End Property

        Public ReadOnly Property SHIFTATTENDEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHIFTATTENDED
            End Get
        End Property

        Public ReadOnly Property IN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN1
            End Get
        End Property

        Public ReadOnly Property IN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN2
            End Get
        End Property

        Public ReadOnly Property OUT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUT1
            End Get
        End Property

        Public ReadOnly Property OUT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUT2
            End Get
        End Property

        Public ReadOnly Property IN1MANNUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN1MANNUAL
            End Get
        End Property

        Public ReadOnly Property IN2MANNUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN2MANNUAL
            End Get
        End Property

        Public ReadOnly Property OUT1MANNUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUT1MANNUAL
            End Get
        End Property

        Public ReadOnly Property OUT2MANNUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUT2MANNUAL
            End Get
        End Property

        Public ReadOnly Property LEAVEVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEAVEVALUE
            End Get
        End Property

        Public ReadOnly Property PRESENTVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRESENTVALUE
            End Get
        End Property

        Public ReadOnly Property ABSENTVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABSENTVALUE
            End Get
        End Property

        Public ReadOnly Property HOLIDAY_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOLIDAY_VALUE
            End Get
        End Property

        Public ReadOnly Property WO_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWO_VALUE
            End Get
        End Property

        Public ReadOnly Property OUTWORKDURATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOUTWORKDURATION
            End Get
        End Property

        Public ReadOnly Property LEAVETYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEAVETYPE
            End Get
        End Property

        Public ReadOnly Property LEAVECODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEAVECODE
            End Get
        End Property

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
            Me.columnManOTDuration = MyBase.Columns("ManOTDuration")
            Me.columnOTApprove = MyBase.Columns("OTApprove")
        End Sub
    End Class

    Partial Public Class tblTimeRegisterRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTimeRegister = CType(Me.Table,tblTimeRegisterDataTable)
        End Sub
    End Class
End Class
