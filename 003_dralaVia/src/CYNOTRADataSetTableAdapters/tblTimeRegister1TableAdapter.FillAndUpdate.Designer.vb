Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblTimeRegister1TableAdapter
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
            tableMapping.DataSetTable = "tblTimeRegister1"
            tableMapping.ColumnMappings.Add("PAYCODE", "PAYCODE")
            tableMapping.ColumnMappings.Add("DateOFFICE", "DateOFFICE")
            tableMapping.ColumnMappings.Add("SHIFTSTARTTIME", "SHIFTSTARTTIME")
            tableMapping.ColumnMappings.Add("SHIFTENDTIME", "SHIFTENDTIME")
            tableMapping.ColumnMappings.Add("LUNCHSTARTTIME", "LUNCHSTARTTIME")
            tableMapping.ColumnMappings.Add("LUNCHENDTIME", "LUNCHENDTIME")
            tableMapping.ColumnMappings.Add("HOURSWORKED", "HOURSWORKED")
            tableMapping.ColumnMappings.Add("EXCLUNCHHOURS", "EXCLUNCHHOURS")
            tableMapping.ColumnMappings.Add("OTDURATION", "OTDURATION")
            tableMapping.ColumnMappings.Add("OSDURATION", "OSDURATION")
            tableMapping.ColumnMappings.Add("OTAMOUNT", "OTAMOUNT")
            tableMapping.ColumnMappings.Add("EARLYARRIVAL", "EARLYARRIVAL")
            tableMapping.ColumnMappings.Add("EARLYDEPARTURE", "EARLYDEPARTURE")
            tableMapping.ColumnMappings.Add("LATEARRIVAL", "LATEARRIVAL")
            tableMapping.ColumnMappings.Add("LUNCHEARLYDEPARTURE", "LUNCHEARLYDEPARTURE")
            tableMapping.ColumnMappings.Add("LUNCHLATEARRIVAL", "LUNCHLATEARRIVAL")
            tableMapping.ColumnMappings.Add("TOTALLOSSHRS", "TOTALLOSSHRS")
            tableMapping.ColumnMappings.Add("STATUS", "STATUS")
            tableMapping.ColumnMappings.Add("LEAVETYPE1", "LEAVETYPE1")
            tableMapping.ColumnMappings.Add("LEAVETYPE2", "LEAVETYPE2")
            tableMapping.ColumnMappings.Add("FIRSTHALFLEAVECODE", "FIRSTHALFLEAVECODE")
            tableMapping.ColumnMappings.Add("SECONDHALFLEAVECODE", "SECONDHALFLEAVECODE")
            tableMapping.ColumnMappings.Add("REASON", "REASON")
            tableMapping.ColumnMappings.Add("SHIFT", "SHIFT")
            tableMapping.ColumnMappings.Add("SHIFTATTENDED", "SHIFTATTENDED")
            tableMapping.ColumnMappings.Add("IN1", "IN1")
            tableMapping.ColumnMappings.Add("IN2", "IN2")
            tableMapping.ColumnMappings.Add("OUT1", "OUT1")
            tableMapping.ColumnMappings.Add("OUT2", "OUT2")
            tableMapping.ColumnMappings.Add("IN1MANNUAL", "IN1MANNUAL")
            tableMapping.ColumnMappings.Add("IN2MANNUAL", "IN2MANNUAL")
            tableMapping.ColumnMappings.Add("OUT1MANNUAL", "OUT1MANNUAL")
            tableMapping.ColumnMappings.Add("OUT2MANNUAL", "OUT2MANNUAL")
            tableMapping.ColumnMappings.Add("LEAVEVALUE", "LEAVEVALUE")
            tableMapping.ColumnMappings.Add("PRESENTVALUE", "PRESENTVALUE")
            tableMapping.ColumnMappings.Add("ABSENTVALUE", "ABSENTVALUE")
            tableMapping.ColumnMappings.Add("HOLIDAY_VALUE", "HOLIDAY_VALUE")
            tableMapping.ColumnMappings.Add("WO_VALUE", "WO_VALUE")
            tableMapping.ColumnMappings.Add("OUTWORKDURATION", "OUTWORKDURATION")
            tableMapping.ColumnMappings.Add("LEAVETYPE", "LEAVETYPE")
            tableMapping.ColumnMappings.Add("LEAVECODE", "LEAVECODE")
            tableMapping.ColumnMappings.Add("LEAVEAMOUNT", "LEAVEAMOUNT")
            tableMapping.ColumnMappings.Add("LEAVEAMOUNT1", "LEAVEAMOUNT1")
            tableMapping.ColumnMappings.Add("LEAVEAMOUNT2", "LEAVEAMOUNT2")
            tableMapping.ColumnMappings.Add("FLAG", "FLAG")
            tableMapping.ColumnMappings.Add("LEAVEAPRDate", "LEAVEAPRDate")
            tableMapping.ColumnMappings.Add("VOUCHER_NO", "VOUCHER_NO")
            tableMapping.ColumnMappings.Add("ReasonCode", "ReasonCode")
            tableMapping.ColumnMappings.Add("AbsentSMS", "AbsentSMS")
            tableMapping.ColumnMappings.Add("LateSMS", "LateSMS")
            tableMapping.ColumnMappings.Add("InSMS", "InSMS")
            tableMapping.ColumnMappings.Add("OutSMS", "OutSMS")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblTimeRegister` WHERE ((`PAYCODE` = ?) AND (`DateOFFICE` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DateOFFICE", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DateOFFICE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblTimeRegister` (`PAYCODE`, `DateOFFICE`, `SHIFTSTARTTIME`, `SHIFT"& _ 
                "ENDTIME`, `LUNCHSTARTTIME`, `LUNCHENDTIME`, `HOURSWORKED`, `EXCLUNCHHOURS`, `OTD"& _ 
                "URATION`, `OSDURATION`, `OTAMOUNT`, `EARLYARRIVAL`, `EARLYDEPARTURE`, `LATEARRIV"& _ 
                "AL`, `LUNCHEARLYDEPARTURE`, `LUNCHLATEARRIVAL`, `TOTALLOSSHRS`, `STATUS`, `LEAVE"& _ 
                "TYPE1`, `LEAVETYPE2`, `FIRSTHALFLEAVECODE`, `SECONDHALFLEAVECODE`, `REASON`, `SH"& _ 
                "IFT`, `SHIFTATTENDED`, `IN1`, `IN2`, `OUT1`, `OUT2`, `IN1MANNUAL`, `IN2MANNUAL`,"& _ 
                " `OUT1MANNUAL`, `OUT2MANNUAL`, `LEAVEVALUE`, `PRESENTVALUE`, `ABSENTVALUE`, `HOL"& _ 
                "IDAY_VALUE`, `WO_VALUE`, `OUTWORKDURATION`, `LEAVETYPE`, `LEAVECODE`, `LEAVEAMOU"& _ 
                "NT`, `LEAVEAMOUNT1`, `LEAVEAMOUNT2`, `FLAG`, `LEAVEAPRDate`, `VOUCHER_NO`, `Reas"& _ 
                "onCode`, `AbsentSMS`, `LateSMS`, `InSMS`, `OutSMS`) VALUES (?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.InsertCommand.Parameters.Add("DateOFFICE", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFFICE")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "SHIFTSTARTTIME")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "SHIFTENDTIME")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHSTARTTIME")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHENDTIME")
            Me._adapter.InsertCommand.Parameters.Add("HOURSWORKED", Global.System.Data.OleDb.OleDbType.[Integer], 0, "HOURSWORKED")
            Me._adapter.InsertCommand.Parameters.Add("EXCLUNCHHOURS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EXCLUNCHHOURS")
            Me._adapter.InsertCommand.Parameters.Add("OTDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTDURATION")
            Me._adapter.InsertCommand.Parameters.Add("OSDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OSDURATION")
            Me._adapter.InsertCommand.Parameters.Add("OTAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTAMOUNT")
            Me._adapter.InsertCommand.Parameters.Add("EARLYARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EARLYARRIVAL")
            Me._adapter.InsertCommand.Parameters.Add("EARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EARLYDEPARTURE")
            Me._adapter.InsertCommand.Parameters.Add("LATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LATEARRIVAL")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHEARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHEARLYDEPARTURE")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHLATEARRIVAL")
            Me._adapter.InsertCommand.Parameters.Add("TOTALLOSSHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "TOTALLOSSHRS")
            Me._adapter.InsertCommand.Parameters.Add("STATUS", Global.System.Data.OleDb.OleDbType.WChar, 0, "STATUS")
            Me._adapter.InsertCommand.Parameters.Add("LEAVETYPE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE1")
            Me._adapter.InsertCommand.Parameters.Add("LEAVETYPE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE2")
            Me._adapter.InsertCommand.Parameters.Add("FIRSTHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIRSTHALFLEAVECODE")
            Me._adapter.InsertCommand.Parameters.Add("SECONDHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDHALFLEAVECODE")
            Me._adapter.InsertCommand.Parameters.Add("REASON", Global.System.Data.OleDb.OleDbType.WChar, 0, "REASON")
            Me._adapter.InsertCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTATTENDED", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTATTENDED")
            Me._adapter.InsertCommand.Parameters.Add("IN1", Global.System.Data.OleDb.OleDbType.[Date], 0, "IN1")
            Me._adapter.InsertCommand.Parameters.Add("IN2", Global.System.Data.OleDb.OleDbType.[Date], 0, "IN2")
            Me._adapter.InsertCommand.Parameters.Add("OUT1", Global.System.Data.OleDb.OleDbType.[Date], 0, "OUT1")
            Me._adapter.InsertCommand.Parameters.Add("OUT2", Global.System.Data.OleDb.OleDbType.[Date], 0, "OUT2")
            Me._adapter.InsertCommand.Parameters.Add("IN1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN1MANNUAL")
            Me._adapter.InsertCommand.Parameters.Add("IN2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN2MANNUAL")
            Me._adapter.InsertCommand.Parameters.Add("OUT1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUT1MANNUAL")
            Me._adapter.InsertCommand.Parameters.Add("OUT2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUT2MANNUAL")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEVALUE")
            Me._adapter.InsertCommand.Parameters.Add("PRESENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "PRESENTVALUE")
            Me._adapter.InsertCommand.Parameters.Add("ABSENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "ABSENTVALUE")
            Me._adapter.InsertCommand.Parameters.Add("HOLIDAY_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "HOLIDAY_VALUE")
            Me._adapter.InsertCommand.Parameters.Add("WO_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "WO_VALUE")
            Me._adapter.InsertCommand.Parameters.Add("OUTWORKDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OUTWORKDURATION")
            Me._adapter.InsertCommand.Parameters.Add("LEAVETYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE")
            Me._adapter.InsertCommand.Parameters.Add("LEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVECODE")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEAMOUNT1", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT1")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEAMOUNT2", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT2")
            Me._adapter.InsertCommand.Parameters.Add("FLAG", Global.System.Data.OleDb.OleDbType.WChar, 0, "FLAG")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEAPRDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LEAVEAPRDate")
            Me._adapter.InsertCommand.Parameters.Add("VOUCHER_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VOUCHER_NO")
            Me._adapter.InsertCommand.Parameters.Add("ReasonCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReasonCode")
            Me._adapter.InsertCommand.Parameters.Add("AbsentSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "AbsentSMS")
            Me._adapter.InsertCommand.Parameters.Add("LateSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "LateSMS")
            Me._adapter.InsertCommand.Parameters.Add("InSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "InSMS")
            Me._adapter.InsertCommand.Parameters.Add("OutSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "OutSMS")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblTimeRegister` SET `PAYCODE` = ?, `DateOFFICE` = ?, `SHIFTSTARTTIME` ="& _ 
                " ?, `SHIFTENDTIME` = ?, `LUNCHSTARTTIME` = ?, `LUNCHENDTIME` = ?, `HOURSWORKED` "& _ 
                "= ?, `EXCLUNCHHOURS` = ?, `OTDURATION` = ?, `OSDURATION` = ?, `OTAMOUNT` = ?, `E"& _ 
                "ARLYARRIVAL` = ?, `EARLYDEPARTURE` = ?, `LATEARRIVAL` = ?, `LUNCHEARLYDEPARTURE`"& _ 
                " = ?, `LUNCHLATEARRIVAL` = ?, `TOTALLOSSHRS` = ?, `STATUS` = ?, `LEAVETYPE1` = ?"& _ 
                ", `LEAVETYPE2` = ?, `FIRSTHALFLEAVECODE` = ?, `SECONDHALFLEAVECODE` = ?, `REASON"& _ 
                "` = ?, `SHIFT` = ?, `SHIFTATTENDED` = ?, `IN1` = ?, `IN2` = ?, `OUT1` = ?, `OUT2"& _ 
                "` = ?, `IN1MANNUAL` = ?, `IN2MANNUAL` = ?, `OUT1MANNUAL` = ?, `OUT2MANNUAL` = ?,"& _ 
                " `LEAVEVALUE` = ?, `PRESENTVALUE` = ?, `ABSENTVALUE` = ?, `HOLIDAY_VALUE` = ?, `"& _ 
                "WO_VALUE` = ?, `OUTWORKDURATION` = ?, `LEAVETYPE` = ?, `LEAVECODE` = ?, `LEAVEAM"& _ 
                "OUNT` = ?, `LEAVEAMOUNT1` = ?, `LEAVEAMOUNT2` = ?, `FLAG` = ?, `LEAVEAPRDate` = "& _ 
                "?, `VOUCHER_NO` = ?, `ReasonCode` = ?, `AbsentSMS` = ?, `LateSMS` = ?, `InSMS` ="& _ 
                " ?, `OutSMS` = ? WHERE ((`PAYCODE` = ?) AND (`DateOFFICE` = ?) AND ((? = 1 AND `"& _ 
                "SHIFTSTARTTIME` IS NULL) OR (`SHIFTSTARTTIME` = ?)) AND ((? = 1 AND `SHIFTENDTIM"& _ 
                "E` IS NULL) OR (`SHIFTENDTIME` = ?)) AND ((? = 1 AND `LUNCHSTARTTIME` IS NULL) O"& _ 
                "R (`LUNCHSTARTTIME` = ?)) AND ((? = 1 AND `LUNCHENDTIME` IS NULL) OR (`LUNCHENDT"& _ 
                "IME` = ?)) AND ((? = 1 AND `HOURSWORKED` IS NULL) OR (`HOURSWORKED` = ?)) AND (("& _ 
                "? = 1 AND `EXCLUNCHHOURS` IS NULL) OR (`EXCLUNCHHOURS` = ?)) AND ((? = 1 AND `OT"& _ 
                "DURATION` IS NULL) OR (`OTDURATION` = ?)) AND ((? = 1 AND `OSDURATION` IS NULL) "& _ 
                "OR (`OSDURATION` = ?)) AND ((? = 1 AND `OTAMOUNT` IS NULL) OR (`OTAMOUNT` = ?)) "& _ 
                "AND ((? = 1 AND `EARLYARRIVAL` IS NULL) OR (`EARLYARRIVAL` = ?)) AND ((? = 1 AND"& _ 
                " `EARLYDEPARTURE` IS NULL) OR (`EARLYDEPARTURE` = ?)) AND ((? = 1 AND `LATEARRIV"& _ 
                "AL` IS NULL) OR (`LATEARRIVAL` = ?)) AND ((? = 1 AND `LUNCHEARLYDEPARTURE` IS NU"& _ 
                "LL) OR (`LUNCHEARLYDEPARTURE` = ?)) AND ((? = 1 AND `LUNCHLATEARRIVAL` IS NULL) "& _ 
                "OR (`LUNCHLATEARRIVAL` = ?)) AND ((? = 1 AND `TOTALLOSSHRS` IS NULL) OR (`TOTALL"& _ 
                "OSSHRS` = ?)) AND ((? = 1 AND `STATUS` IS NULL) OR (`STATUS` = ?)) AND ((? = 1 A"& _ 
                "ND `LEAVETYPE1` IS NULL) OR (`LEAVETYPE1` = ?)) AND ((? = 1 AND `LEAVETYPE2` IS "& _ 
                "NULL) OR (`LEAVETYPE2` = ?)) AND ((? = 1 AND `FIRSTHALFLEAVECODE` IS NULL) OR (`"& _ 
                "FIRSTHALFLEAVECODE` = ?)) AND ((? = 1 AND `SECONDHALFLEAVECODE` IS NULL) OR (`SE"& _ 
                "CONDHALFLEAVECODE` = ?)) AND ((? = 1 AND `REASON` IS NULL) OR (`REASON` = ?)) AN"& _ 
                "D ((? = 1 AND `SHIFT` IS NULL) OR (`SHIFT` = ?)) AND ((? = 1 AND `SHIFTATTENDED`"& _ 
                " IS NULL) OR (`SHIFTATTENDED` = ?)) AND ((? = 1 AND `IN1` IS NULL) OR (`IN1` = ?"& _ 
                ")) AND ((? = 1 AND `IN2` IS NULL) OR (`IN2` = ?)) AND ((? = 1 AND `OUT1` IS NULL"& _ 
                ") OR (`OUT1` = ?)) AND ((? = 1 AND `OUT2` IS NULL) OR (`OUT2` = ?)) AND ((? = 1 "& _ 
                "AND `IN1MANNUAL` IS NULL) OR (`IN1MANNUAL` = ?)) AND ((? = 1 AND `IN2MANNUAL` IS"& _ 
                " NULL) OR (`IN2MANNUAL` = ?)) AND ((? = 1 AND `OUT1MANNUAL` IS NULL) OR (`OUT1MA"& _ 
                "NNUAL` = ?)) AND ((? = 1 AND `OUT2MANNUAL` IS NULL) OR (`OUT2MANNUAL` = ?)) AND "& _ 
                "((? = 1 AND `LEAVEVALUE` IS NULL) OR (`LEAVEVALUE` = ?)) AND ((? = 1 AND `PRESEN"& _ 
                "TVALUE` IS NULL) OR (`PRESENTVALUE` = ?)) AND ((? = 1 AND `ABSENTVALUE` IS NULL)"& _ 
                " OR (`ABSENTVALUE` = ?)) AND ((? = 1 AND `HOLIDAY_VALUE` IS NULL) OR (`HOLIDAY_V"& _ 
                "ALUE` = ?)) AND ((? = 1 AND `WO_VALUE` IS NULL) OR (`WO_VALUE` = ?)) AND ((? = 1"& _ 
                " AND `OUTWORKDURATION` IS NULL) OR (`OUTWORKDURATION` = ?)) AND ((? = 1 AND `LEA"& _ 
                "VETYPE` IS NULL) OR (`LEAVETYPE` = ?)) AND ((? = 1 AND `LEAVECODE` IS NULL) OR ("& _ 
                "`LEAVECODE` = ?)) AND ((? = 1 AND `LEAVEAMOUNT` IS NULL) OR (`LEAVEAMOUNT` = ?))"& _ 
                " AND ((? = 1 AND `LEAVEAMOUNT1` IS NULL) OR (`LEAVEAMOUNT1` = ?)) AND ((? = 1 AN"& _ 
                "D `LEAVEAMOUNT2` IS NULL) OR (`LEAVEAMOUNT2` = ?)) AND ((? = 1 AND `FLAG` IS NUL"& _ 
                "L) OR (`FLAG` = ?)) AND ((? = 1 AND `LEAVEAPRDate` IS NULL) OR (`LEAVEAPRDate` ="& _ 
                " ?)) AND ((? = 1 AND `VOUCHER_NO` IS NULL) OR (`VOUCHER_NO` = ?)) AND ((? = 1 AN"& _ 
                "D `ReasonCode` IS NULL) OR (`ReasonCode` = ?)) AND ((? = 1 AND `AbsentSMS` IS NU"& _ 
                "LL) OR (`AbsentSMS` = ?)) AND ((? = 1 AND `LateSMS` IS NULL) OR (`LateSMS` = ?))"& _ 
                " AND ((? = 1 AND `InSMS` IS NULL) OR (`InSMS` = ?)) AND ((? = 1 AND `OutSMS` IS "& _ 
                "NULL) OR (`OutSMS` = ?)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("DateOFFICE", Global.System.Data.OleDb.OleDbType.[Date], 0, "DateOFFICE")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "SHIFTSTARTTIME")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "SHIFTENDTIME")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHSTARTTIME")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHENDTIME")
            Me._adapter.UpdateCommand.Parameters.Add("HOURSWORKED", Global.System.Data.OleDb.OleDbType.[Integer], 0, "HOURSWORKED")
            Me._adapter.UpdateCommand.Parameters.Add("EXCLUNCHHOURS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EXCLUNCHHOURS")
            Me._adapter.UpdateCommand.Parameters.Add("OTDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTDURATION")
            Me._adapter.UpdateCommand.Parameters.Add("OSDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OSDURATION")
            Me._adapter.UpdateCommand.Parameters.Add("OTAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTAMOUNT")
            Me._adapter.UpdateCommand.Parameters.Add("EARLYARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EARLYARRIVAL")
            Me._adapter.UpdateCommand.Parameters.Add("EARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EARLYDEPARTURE")
            Me._adapter.UpdateCommand.Parameters.Add("LATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LATEARRIVAL")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHEARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHEARLYDEPARTURE")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHLATEARRIVAL")
            Me._adapter.UpdateCommand.Parameters.Add("TOTALLOSSHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "TOTALLOSSHRS")
            Me._adapter.UpdateCommand.Parameters.Add("STATUS", Global.System.Data.OleDb.OleDbType.WChar, 0, "STATUS")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVETYPE1", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE1")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVETYPE2", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE2")
            Me._adapter.UpdateCommand.Parameters.Add("FIRSTHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIRSTHALFLEAVECODE")
            Me._adapter.UpdateCommand.Parameters.Add("SECONDHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDHALFLEAVECODE")
            Me._adapter.UpdateCommand.Parameters.Add("REASON", Global.System.Data.OleDb.OleDbType.WChar, 0, "REASON")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTATTENDED", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTATTENDED")
            Me._adapter.UpdateCommand.Parameters.Add("IN1", Global.System.Data.OleDb.OleDbType.[Date], 0, "IN1")
            Me._adapter.UpdateCommand.Parameters.Add("IN2", Global.System.Data.OleDb.OleDbType.[Date], 0, "IN2")
            Me._adapter.UpdateCommand.Parameters.Add("OUT1", Global.System.Data.OleDb.OleDbType.[Date], 0, "OUT1")
            Me._adapter.UpdateCommand.Parameters.Add("OUT2", Global.System.Data.OleDb.OleDbType.[Date], 0, "OUT2")
            Me._adapter.UpdateCommand.Parameters.Add("IN1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN1MANNUAL")
            Me._adapter.UpdateCommand.Parameters.Add("IN2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN2MANNUAL")
            Me._adapter.UpdateCommand.Parameters.Add("OUT1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUT1MANNUAL")
            Me._adapter.UpdateCommand.Parameters.Add("OUT2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUT2MANNUAL")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEVALUE")
            Me._adapter.UpdateCommand.Parameters.Add("PRESENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "PRESENTVALUE")
            Me._adapter.UpdateCommand.Parameters.Add("ABSENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "ABSENTVALUE")
            Me._adapter.UpdateCommand.Parameters.Add("HOLIDAY_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "HOLIDAY_VALUE")
            Me._adapter.UpdateCommand.Parameters.Add("WO_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, "WO_VALUE")
            Me._adapter.UpdateCommand.Parameters.Add("OUTWORKDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OUTWORKDURATION")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVETYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVECODE")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEAMOUNT1", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT1")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEAMOUNT2", Global.System.Data.OleDb.OleDbType.[Double], 0, "LEAVEAMOUNT2")
            Me._adapter.UpdateCommand.Parameters.Add("FLAG", Global.System.Data.OleDb.OleDbType.WChar, 0, "FLAG")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEAPRDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LEAVEAPRDate")
            Me._adapter.UpdateCommand.Parameters.Add("VOUCHER_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VOUCHER_NO")
            Me._adapter.UpdateCommand.Parameters.Add("ReasonCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReasonCode")
            Me._adapter.UpdateCommand.Parameters.Add("AbsentSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "AbsentSMS")
            Me._adapter.UpdateCommand.Parameters.Add("LateSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "LateSMS")
            Me._adapter.UpdateCommand.Parameters.Add("InSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "InSMS")
            Me._adapter.UpdateCommand.Parameters.Add("OutSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, "OutSMS")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_DateOFFICE", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "DateOFFICE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SHIFTSTARTTIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTSTARTTIME", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFTSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTSTARTTIME", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SHIFTENDTIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTENDTIME", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFTENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTENDTIME", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LUNCHSTARTTIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHSTARTTIME", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LUNCHSTARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHSTARTTIME", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHENDTIME", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHENDTIME", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_HOURSWORKED", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HOURSWORKED", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_HOURSWORKED", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HOURSWORKED", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EXCLUNCHHOURS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EXCLUNCHHOURS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EXCLUNCHHOURS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EXCLUNCHHOURS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OTDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTDURATION", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OTDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTDURATION", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OSDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OSDURATION", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OSDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OSDURATION", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OTAMOUNT", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTAMOUNT", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OTAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OTAMOUNT", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EARLYARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EARLYARRIVAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EARLYARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EARLYARRIVAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_EARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EARLYDEPARTURE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_EARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "EARLYDEPARTURE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LATEARRIVAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LATEARRIVAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LUNCHEARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHEARLYDEPARTURE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LUNCHEARLYDEPARTURE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHEARLYDEPARTURE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LUNCHLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHLATEARRIVAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LUNCHLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LUNCHLATEARRIVAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_TOTALLOSSHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TOTALLOSSHRS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_TOTALLOSSHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "TOTALLOSSHRS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_STATUS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "STATUS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_STATUS", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "STATUS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVETYPE1", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE1", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVETYPE1", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE1", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVETYPE2", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE2", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVETYPE2", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE2", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_FIRSTHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FIRSTHALFLEAVECODE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_FIRSTHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FIRSTHALFLEAVECODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SECONDHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SECONDHALFLEAVECODE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SECONDHALFLEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SECONDHALFLEAVECODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_REASON", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "REASON", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_REASON", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "REASON", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SHIFT", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFT", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFT", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_SHIFTATTENDED", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTATTENDED", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFTATTENDED", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFTATTENDED", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_IN1", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN1", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_IN1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN1", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_IN2", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN2", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_IN2", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN2", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OUT1", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT1", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OUT1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT1", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OUT2", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT2", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OUT2", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT2", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_IN1MANNUAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN1MANNUAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_IN1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN1MANNUAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_IN2MANNUAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN2MANNUAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_IN2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "IN2MANNUAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OUT1MANNUAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT1MANNUAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OUT1MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT1MANNUAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OUT2MANNUAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT2MANNUAL", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OUT2MANNUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUT2MANNUAL", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVEVALUE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEVALUE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEVALUE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_PRESENTVALUE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PRESENTVALUE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PRESENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PRESENTVALUE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_ABSENTVALUE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ABSENTVALUE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ABSENTVALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ABSENTVALUE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_HOLIDAY_VALUE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HOLIDAY_VALUE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_HOLIDAY_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "HOLIDAY_VALUE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_WO_VALUE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WO_VALUE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_WO_VALUE", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "WO_VALUE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OUTWORKDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUTWORKDURATION", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OUTWORKDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OUTWORKDURATION", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVETYPE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVETYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVETYPE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVECODE", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVECODE", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVECODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVEAMOUNT", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEAMOUNT", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVEAMOUNT1", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT1", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEAMOUNT1", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT1", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVEAMOUNT2", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT2", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEAMOUNT2", Global.System.Data.OleDb.OleDbType.[Double], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAMOUNT2", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_FLAG", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FLAG", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_FLAG", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "FLAG", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LEAVEAPRDate", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAPRDate", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEAPRDate", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEAPRDate", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_VOUCHER_NO", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VOUCHER_NO", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_VOUCHER_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VOUCHER_NO", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_ReasonCode", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ReasonCode", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ReasonCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ReasonCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_AbsentSMS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AbsentSMS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_AbsentSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "AbsentSMS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_LateSMS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LateSMS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LateSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LateSMS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_InSMS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "InSMS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_InSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "InSMS", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_OutSMS", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OutSMS", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OutSMS", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OutSMS", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `PAYCODE`, `DateOFFICE`, `SHIFTSTARTTIME`, `SHIFTENDTIME`, `LUNCHSTARTTIM"& _ 
                "E`, `LUNCHENDTIME`, `HOURSWORKED`, `EXCLUNCHHOURS`, `OTDURATION`, `OSDURATION`, "& _ 
                "`OTAMOUNT`, `EARLYARRIVAL`, `EARLYDEPARTURE`, `LATEARRIVAL`, `LUNCHEARLYDEPARTUR"& _ 
                "E`, `LUNCHLATEARRIVAL`, `TOTALLOSSHRS`, `STATUS`, `LEAVETYPE1`, `LEAVETYPE2`, `F"& _ 
                "IRSTHALFLEAVECODE`, `SECONDHALFLEAVECODE`, `REASON`, `SHIFT`, `SHIFTATTENDED`, `"& _ 
                "IN1`, `IN2`, `OUT1`, `OUT2`, `IN1MANNUAL`, `IN2MANNUAL`, `OUT1MANNUAL`, `OUT2MAN"& _ 
                "NUAL`, `LEAVEVALUE`, `PRESENTVALUE`, `ABSENTVALUE`, `HOLIDAY_VALUE`, `WO_VALUE`,"& _ 
                " `OUTWORKDURATION`, `LEAVETYPE`, `LEAVECODE`, `LEAVEAMOUNT`, `LEAVEAMOUNT1`, `LE"& _ 
                "AVEAMOUNT2`, `FLAG`, `LEAVEAPRDate`, `VOUCHER_NO`, `ReasonCode`, `AbsentSMS`, `L"& _ 
                "ateSMS`, `InSMS`, `OutSMS` FROM `tblTimeRegister`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblTimeRegister1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblTimeRegister1DataTable) As Integer
            If (dataTable.GetChanges Is Nothing) Then
                Return 0
            End If
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        Public Overloads Overridable Function Update( _
                    ByVal PAYCODE As String, _
                    ByVal DateOFFICE As Date, _
                    ByVal SHIFTSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal SHIFTENDTIME As Global.System.Nullable(Of Date), _
                    ByVal LUNCHSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal LUNCHENDTIME As Global.System.Nullable(Of Date), _
                    ByVal HOURSWORKED As Global.System.Nullable(Of Integer), _
                    ByVal EXCLUNCHHOURS As Global.System.Nullable(Of Integer), _
                    ByVal OTDURATION As Global.System.Nullable(Of Integer), _
                    ByVal OSDURATION As Global.System.Nullable(Of Integer), _
                    ByVal OTAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal EARLYARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal EARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal LATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal TOTALLOSSHRS As Global.System.Nullable(Of Integer), _
                    ByVal STATUS As String, _
                    ByVal LEAVETYPE1 As String, _
                    ByVal LEAVETYPE2 As String, _
                    ByVal FIRSTHALFLEAVECODE As String, _
                    ByVal SECONDHALFLEAVECODE As String, _
                    ByVal REASON As String, _
                    ByVal SHIFT As String, _
                    ByVal SHIFTATTENDED As String, _
                    ByVal IN1 As Global.System.Nullable(Of Date), _
                    ByVal IN2 As Global.System.Nullable(Of Date), _
                    ByVal OUT1 As Global.System.Nullable(Of Date), _
                    ByVal OUT2 As Global.System.Nullable(Of Date), _
                    ByVal IN1MANNUAL As String, _
                    ByVal IN2MANNUAL As String, _
                    ByVal OUT1MANNUAL As String, _
                    ByVal OUT2MANNUAL As String, _
                    ByVal LEAVEVALUE As Global.System.Nullable(Of Double), _
                    ByVal PRESENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal ABSENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal HOLIDAY_VALUE As Global.System.Nullable(Of Double), _
                    ByVal WO_VALUE As Global.System.Nullable(Of Double), _
                    ByVal OUTWORKDURATION As Global.System.Nullable(Of Integer), _
                    ByVal LEAVETYPE As String, _
                    ByVal LEAVECODE As String, _
                    ByVal LEAVEAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal LEAVEAMOUNT1 As Global.System.Nullable(Of Double), _
                    ByVal LEAVEAMOUNT2 As Global.System.Nullable(Of Double), _
                    ByVal FLAG As String, _
                    ByVal LEAVEAPRDate As Global.System.Nullable(Of Date), _
                    ByVal VOUCHER_NO As String, _
                    ByVal ReasonCode As String, _
                    ByVal AbsentSMS As String, _
                    ByVal LateSMS As String, _
                    ByVal InSMS As String, _
                    ByVal OutSMS As String, _
                    ByVal Original_PAYCODE As String, _
                    ByVal Original_DateOFFICE As Date, _
                    ByVal Original_SHIFTSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_SHIFTENDTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_LUNCHSTARTTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_LUNCHENDTIME As Global.System.Nullable(Of Date), _
                    ByVal Original_HOURSWORKED As Global.System.Nullable(Of Integer), _
                    ByVal Original_EXCLUNCHHOURS As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_OSDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_OTAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal Original_EARLYARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_EARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal Original_LATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_LUNCHEARLYDEPARTURE As Global.System.Nullable(Of Integer), _
                    ByVal Original_LUNCHLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_TOTALLOSSHRS As Global.System.Nullable(Of Integer), _
                    ByVal Original_STATUS As String, _
                    ByVal Original_LEAVETYPE1 As String, _
                    ByVal Original_LEAVETYPE2 As String, _
                    ByVal Original_FIRSTHALFLEAVECODE As String, _
                    ByVal Original_SECONDHALFLEAVECODE As String, _
                    ByVal Original_REASON As String, _
                    ByVal Original_SHIFT As String, _
                    ByVal Original_SHIFTATTENDED As String, _
                    ByVal Original_IN1 As Global.System.Nullable(Of Date), _
                    ByVal Original_IN2 As Global.System.Nullable(Of Date), _
                    ByVal Original_OUT1 As Global.System.Nullable(Of Date), _
                    ByVal Original_OUT2 As Global.System.Nullable(Of Date), _
                    ByVal Original_IN1MANNUAL As String, _
                    ByVal Original_IN2MANNUAL As String, _
                    ByVal Original_OUT1MANNUAL As String, _
                    ByVal Original_OUT2MANNUAL As String, _
                    ByVal Original_LEAVEVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_PRESENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_ABSENTVALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_HOLIDAY_VALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_WO_VALUE As Global.System.Nullable(Of Double), _
                    ByVal Original_OUTWORKDURATION As Global.System.Nullable(Of Integer), _
                    ByVal Original_LEAVETYPE As String, _
                    ByVal Original_LEAVECODE As String, _
                    ByVal Original_LEAVEAMOUNT As Global.System.Nullable(Of Double), _
                    ByVal Original_LEAVEAMOUNT1 As Global.System.Nullable(Of Double), _
                    ByVal Original_LEAVEAMOUNT2 As Global.System.Nullable(Of Double), _
                    ByVal Original_FLAG As String, _
                    ByVal Original_LEAVEAPRDate As Global.System.Nullable(Of Date), _
                    ByVal Original_VOUCHER_NO As String, _
                    ByVal Original_ReasonCode As String, _
                    ByVal Original_AbsentSMS As String, _
                    ByVal Original_LateSMS As String, _
                    ByVal Original_InSMS As String, _
                    ByVal Original_OutSMS As String) As Integer
            Dim values() As Object = New Object() { _
                    PAYCODE, _
                    DateOFFICE, _
                    SHIFTSTARTTIME, _
                    SHIFTENDTIME, _
                    LUNCHSTARTTIME, _
                    LUNCHENDTIME, _
                    HOURSWORKED, _
                    EXCLUNCHHOURS, _
                    OTDURATION, _
                    OSDURATION, _
                    OTAMOUNT, _
                    EARLYARRIVAL, _
                    EARLYDEPARTURE, _
                    LATEARRIVAL, _
                    LUNCHEARLYDEPARTURE, _
                    LUNCHLATEARRIVAL, _
                    TOTALLOSSHRS, _
                    STATUS, _
                    LEAVETYPE1, _
                    LEAVETYPE2, _
                    FIRSTHALFLEAVECODE, _
                    SECONDHALFLEAVECODE, _
                    REASON, _
                    SHIFT, _
                    SHIFTATTENDED, _
                    IN1, _
                    IN2, _
                    OUT1, _
                    OUT2, _
                    IN1MANNUAL, _
                    IN2MANNUAL, _
                    OUT1MANNUAL, _
                    OUT2MANNUAL, _
                    LEAVEVALUE, _
                    PRESENTVALUE, _
                    ABSENTVALUE, _
                    HOLIDAY_VALUE, _
                    WO_VALUE, _
                    OUTWORKDURATION, _
                    LEAVETYPE, _
                    LEAVECODE, _
                    LEAVEAMOUNT, _
                    LEAVEAMOUNT1, _
                    LEAVEAMOUNT2, _
                    FLAG, _
                    LEAVEAPRDate, _
                    VOUCHER_NO, _
                    ReasonCode, _
                    AbsentSMS, _
                    LateSMS, _
                    InSMS, _
                    OutSMS, _
                    Original_PAYCODE, _
                    Original_DateOFFICE, _
                    Original_SHIFTSTARTTIME, _
                    Original_SHIFTENDTIME, _
                    Original_LUNCHSTARTTIME, _
                    Original_LUNCHENDTIME, _
                    Original_HOURSWORKED, _
                    Original_EXCLUNCHHOURS, _
                    Original_OTDURATION, _
                    Original_OSDURATION, _
                    Original_OTAMOUNT, _
                    Original_EARLYARRIVAL, _
                    Original_EARLYDEPARTURE, _
                    Original_LATEARRIVAL, _
                    Original_LUNCHEARLYDEPARTURE, _
                    Original_LUNCHLATEARRIVAL, _
                    Original_TOTALLOSSHRS, _
                    Original_STATUS, _
                    Original_LEAVETYPE1, _
                    Original_LEAVETYPE2, _
                    Original_FIRSTHALFLEAVECODE, _
                    Original_SECONDHALFLEAVECODE, _
                    Original_REASON, _
                    Original_SHIFT, _
                    Original_SHIFTATTENDED, _
                    Original_IN1, _
                    Original_IN2, _
                    Original_OUT1, _
                    Original_OUT2, _
                    Original_IN1MANNUAL, _
                    Original_IN2MANNUAL, _
                    Original_OUT1MANNUAL, _
                    Original_OUT2MANNUAL, _
                    Original_LEAVEVALUE, _
                    Original_PRESENTVALUE, _
                    Original_ABSENTVALUE, _
                    Original_HOLIDAY_VALUE, _
                    Original_WO_VALUE, _
                    Original_OUTWORKDURATION, _
                    Original_LEAVETYPE, _
                    Original_LEAVECODE, _
                    Original_LEAVEAMOUNT, _
                    Original_LEAVEAMOUNT1, _
                    Original_LEAVEAMOUNT2, _
                    Original_FLAG, _
                    Original_LEAVEAPRDate, _
                    Original_VOUCHER_NO, _
                    Original_ReasonCode, _
                    Original_AbsentSMS, _
                    Original_LateSMS, _
                    Original_InSMS, _
                    Original_OutSMS}
            Dim v As Integer = 0
            Dim i As Integer = 0
            Do While (i < Me.Adapter.UpdateCommand.Parameters.Count)
                If Me.Adapter.UpdateCommand.Parameters(i).SourceColumnNullMapping Then
                    Me.Adapter.UpdateCommand.Parameters(i).Value = CType(IIf((values(v) Is Nothing), 1, 0),Object)
                ElseIf (values(v) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Parameters(i).Value = Global.System.DBNull.Value
                    v = (v + 1)
                Else
                    Me.Adapter.UpdateCommand.Parameters(i).Value = values(v)
                    v = (v + 1)
                End If
                i = (i + 1)
            Loop
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
