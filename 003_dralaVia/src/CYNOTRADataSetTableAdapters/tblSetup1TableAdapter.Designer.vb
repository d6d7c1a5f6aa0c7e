Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblSetup1TableAdapter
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
            tableMapping.DataSetTable = "tblSetup1"
            tableMapping.ColumnMappings.Add("SETUPID", "SETUPID")
            tableMapping.ColumnMappings.Add("PERMISLATEARR", "PERMISLATEARR")
            tableMapping.ColumnMappings.Add("PERMISEARLYDEP", "PERMISEARLYDEP")
            tableMapping.ColumnMappings.Add("DUPLICATECHECKMIN", "DUPLICATECHECKMIN")
            tableMapping.ColumnMappings.Add("ISOVERSTAY", "ISOVERSTAY")
            tableMapping.ColumnMappings.Add("S_END", "S_END")
            tableMapping.ColumnMappings.Add("S_OUT", "S_OUT")
            tableMapping.ColumnMappings.Add("ISOTOUTMINUSSHIFTENDTIME", "ISOTOUTMINUSSHIFTENDTIME")
            tableMapping.ColumnMappings.Add("ISOTWRKGHRSMINUSSHIFTHRS", "ISOTWRKGHRSMINUSSHIFTHRS")
            tableMapping.ColumnMappings.Add("ISOTEARLYCOMEPLUSLATEDEP", "ISOTEARLYCOMEPLUSLATEDEP")
            tableMapping.ColumnMappings.Add("ISOTALL", "ISOTALL")
            tableMapping.ColumnMappings.Add("ISOTEARLYCOMING", "ISOTEARLYCOMING")
            tableMapping.ColumnMappings.Add("OTEARLYDUR", "OTEARLYDUR")
            tableMapping.ColumnMappings.Add("OTLATECOMINGDUR", "OTLATECOMINGDUR")
            tableMapping.ColumnMappings.Add("OTRESTRICTENDDUR", "OTRESTRICTENDDUR")
            tableMapping.ColumnMappings.Add("OTEARLYDEPARTUREDUR", "OTEARLYDEPARTUREDUR")
            tableMapping.ColumnMappings.Add("DEDUCTWOOT", "DEDUCTWOOT")
            tableMapping.ColumnMappings.Add("DEDUCTHOLIDAYOT", "DEDUCTHOLIDAYOT")
            tableMapping.ColumnMappings.Add("ISPRESENTONWOPRESENT", "ISPRESENTONWOPRESENT")
            tableMapping.ColumnMappings.Add("ISPRESENTONHLDPRESENT", "ISPRESENTONHLDPRESENT")
            tableMapping.ColumnMappings.Add("MAXWRKDURATION", "MAXWRKDURATION")
            tableMapping.ColumnMappings.Add("TIME1", "TIME1")
            tableMapping.ColumnMappings.Add("CHECKLATE", "CHECKLATE")
            tableMapping.ColumnMappings.Add("CHECKEARLY", "CHECKEARLY")
            tableMapping.ColumnMappings.Add("TIME_1", "TIME_1")
            tableMapping.ColumnMappings.Add("HALF", "HALF")
            tableMapping.ColumnMappings.Add("SHORT1", "SHORT1")
            tableMapping.ColumnMappings.Add("ISAUTOABSENT", "ISAUTOABSENT")
            tableMapping.ColumnMappings.Add("AUTOSHIFT_LOW", "AUTOSHIFT_LOW")
            tableMapping.ColumnMappings.Add("AUTOSHIFT_UP", "AUTOSHIFT_UP")
            tableMapping.ColumnMappings.Add("ISAUTOSHIFT", "ISAUTOSHIFT")
            tableMapping.ColumnMappings.Add("ISHALFDAY", "ISHALFDAY")
            tableMapping.ColumnMappings.Add("ISSHORT", "ISSHORT")
            tableMapping.ColumnMappings.Add("TWO", "TWO")
            tableMapping.ColumnMappings.Add("WOINCLUDE", "WOINCLUDE")
            tableMapping.ColumnMappings.Add("IsOutWork", "IsOutWork")
            tableMapping.ColumnMappings.Add("NightShiftFourPunch", "NightShiftFourPunch")
            tableMapping.ColumnMappings.Add("LinesPerPage", "LinesPerPage")
            tableMapping.ColumnMappings.Add("SkipAfterDepartment", "SkipAfterDepartment")
            tableMapping.ColumnMappings.Add("meals_rate", "meals_rate")
            tableMapping.ColumnMappings.Add("INOUT", "INOUT")
            tableMapping.ColumnMappings.Add("SMART", "SMART")
            tableMapping.ColumnMappings.Add("ISHELP", "ISHELP")
            tableMapping.ColumnMappings.Add("ATT_ACC", "ATT_ACC")
            tableMapping.ColumnMappings.Add("OTROUND", "OTROUND")
            tableMapping.ColumnMappings.Add("PREWO", "PREWO")
            tableMapping.ColumnMappings.Add("ISAWA", "ISAWA")
            tableMapping.ColumnMappings.Add("ISPREWO", "ISPREWO")
            tableMapping.ColumnMappings.Add("LeaveFinancialYear", "LeaveFinancialYear")
            tableMapping.ColumnMappings.Add("Online", "Online")
            tableMapping.ColumnMappings.Add("AutoDownload", "AutoDownload")
            tableMapping.ColumnMappings.Add("MIS", "MIS")
            tableMapping.ColumnMappings.Add("OwMinus", "OwMinus")
            tableMapping.ColumnMappings.Add("LateVerification", "LateVerification")
            tableMapping.ColumnMappings.Add("SMSPassword", "SMSPassword")
            tableMapping.ColumnMappings.Add("SMSUserID", "SMSUserID")
            tableMapping.ColumnMappings.Add("SMSMessage", "SMSMessage")
            tableMapping.ColumnMappings.Add("isNepali", "isNepali")
            tableMapping.ColumnMappings.Add("TimerDur", "TimerDur")
            tableMapping.ColumnMappings.Add("BackDays", "BackDays")
            tableMapping.ColumnMappings.Add("BioPort", "BioPort")
            tableMapping.ColumnMappings.Add("ZKPort", "ZKPort")
            tableMapping.ColumnMappings.Add("canteen", "canteen")
            tableMapping.ColumnMappings.Add("visitor", "visitor")
            tableMapping.ColumnMappings.Add("CreateEmpPunchDwnld", "CreateEmpPunchDwnld")
            tableMapping.ColumnMappings.Add("StartRealTime", "StartRealTime")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblSetup` (`SETUPID`, `PERMISLATEARR`, `PERMISEARLYDEP`, `DUPLICATE"& _ 
                "CHECKMIN`, `ISOVERSTAY`, `S_END`, `S_OUT`, `ISOTOUTMINUSSHIFTENDTIME`, `ISOTWRKG"& _ 
                "HRSMINUSSHIFTHRS`, `ISOTEARLYCOMEPLUSLATEDEP`, `ISOTALL`, `ISOTEARLYCOMING`, `OT"& _ 
                "EARLYDUR`, `OTLATECOMINGDUR`, `OTRESTRICTENDDUR`, `OTEARLYDEPARTUREDUR`, `DEDUCT"& _ 
                "WOOT`, `DEDUCTHOLIDAYOT`, `ISPRESENTONWOPRESENT`, `ISPRESENTONHLDPRESENT`, `MAXW"& _ 
                "RKDURATION`, `TIME1`, `CHECKLATE`, `CHECKEARLY`, `TIME_1`, `HALF`, `SHORT1`, `IS"& _ 
                "AUTOABSENT`, `AUTOSHIFT_LOW`, `AUTOSHIFT_UP`, `ISAUTOSHIFT`, `ISHALFDAY`, `ISSHO"& _ 
                "RT`, `TWO`, `WOINCLUDE`, `IsOutWork`, `NightShiftFourPunch`, `LinesPerPage`, `Sk"& _ 
                "ipAfterDepartment`, `meals_rate`, `INOUT`, `SMART`, `ISHELP`, `ATT_ACC`, `OTROUN"& _ 
                "D`, `PREWO`, `ISAWA`, `ISPREWO`, `LeaveFinancialYear`, `Online`, `AutoDownload`,"& _ 
                " `MIS`, `OwMinus`, `LateVerification`, `SMSPassword`, `SMSUserID`, `SMSMessage`,"& _ 
                " `isNepali`, `TimerDur`, `BackDays`, `BioPort`, `ZKPort`, `canteen`, `visitor`, "& _ 
                "`CreateEmpPunchDwnld`, `StartRealTime`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("SETUPID", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SETUPID")
            Me._adapter.InsertCommand.Parameters.Add("PERMISLATEARR", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISLATEARR")
            Me._adapter.InsertCommand.Parameters.Add("PERMISEARLYDEP", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISEARLYDEP")
            Me._adapter.InsertCommand.Parameters.Add("DUPLICATECHECKMIN", Global.System.Data.OleDb.OleDbType.[Integer], 0, "DUPLICATECHECKMIN")
            Me._adapter.InsertCommand.Parameters.Add("ISOVERSTAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOVERSTAY")
            Me._adapter.InsertCommand.Parameters.Add("S_END", Global.System.Data.OleDb.OleDbType.[Date], 0, "S_END")
            Me._adapter.InsertCommand.Parameters.Add("S_OUT", Global.System.Data.OleDb.OleDbType.[Date], 0, "S_OUT")
            Me._adapter.InsertCommand.Parameters.Add("ISOTOUTMINUSSHIFTENDTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOTOUTMINUSSHIFTENDTIME")
            Me._adapter.InsertCommand.Parameters.Add("ISOTWRKGHRSMINUSSHIFTHRS", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOTWRKGHRSMINUSSHIFTHRS")
            Me._adapter.InsertCommand.Parameters.Add("ISOTEARLYCOMEPLUSLATEDEP", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOTEARLYCOMEPLUSLATEDEP")
            Me._adapter.InsertCommand.Parameters.Add("ISOTALL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOTALL")
            Me._adapter.InsertCommand.Parameters.Add("ISOTEARLYCOMING", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOTEARLYCOMING")
            Me._adapter.InsertCommand.Parameters.Add("OTEARLYDUR", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTEARLYDUR")
            Me._adapter.InsertCommand.Parameters.Add("OTLATECOMINGDUR", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTLATECOMINGDUR")
            Me._adapter.InsertCommand.Parameters.Add("OTRESTRICTENDDUR", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTRESTRICTENDDUR")
            Me._adapter.InsertCommand.Parameters.Add("OTEARLYDEPARTUREDUR", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTEARLYDEPARTUREDUR")
            Me._adapter.InsertCommand.Parameters.Add("DEDUCTWOOT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "DEDUCTWOOT")
            Me._adapter.InsertCommand.Parameters.Add("DEDUCTHOLIDAYOT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "DEDUCTHOLIDAYOT")
            Me._adapter.InsertCommand.Parameters.Add("ISPRESENTONWOPRESENT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISPRESENTONWOPRESENT")
            Me._adapter.InsertCommand.Parameters.Add("ISPRESENTONHLDPRESENT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISPRESENTONHLDPRESENT")
            Me._adapter.InsertCommand.Parameters.Add("MAXWRKDURATION", Global.System.Data.OleDb.OleDbType.[Double], 0, "MAXWRKDURATION")
            Me._adapter.InsertCommand.Parameters.Add("TIME1", Global.System.Data.OleDb.OleDbType.[Double], 0, "TIME1")
            Me._adapter.InsertCommand.Parameters.Add("CHECKLATE", Global.System.Data.OleDb.OleDbType.[Integer], 0, "CHECKLATE")
            Me._adapter.InsertCommand.Parameters.Add("CHECKEARLY", Global.System.Data.OleDb.OleDbType.[Integer], 0, "CHECKEARLY")
            Me._adapter.InsertCommand.Parameters.Add("TIME_1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "TIME_1")
            Me._adapter.InsertCommand.Parameters.Add("HALF", Global.System.Data.OleDb.OleDbType.[Integer], 0, "HALF")
            Me._adapter.InsertCommand.Parameters.Add("SHORT1", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SHORT1")
            Me._adapter.InsertCommand.Parameters.Add("ISAUTOABSENT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISAUTOABSENT")
            Me._adapter.InsertCommand.Parameters.Add("AUTOSHIFT_LOW", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AUTOSHIFT_LOW")
            Me._adapter.InsertCommand.Parameters.Add("AUTOSHIFT_UP", Global.System.Data.OleDb.OleDbType.[Integer], 0, "AUTOSHIFT_UP")
            Me._adapter.InsertCommand.Parameters.Add("ISAUTOSHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISAUTOSHIFT")
            Me._adapter.InsertCommand.Parameters.Add("ISHALFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHALFDAY")
            Me._adapter.InsertCommand.Parameters.Add("ISSHORT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISSHORT")
            Me._adapter.InsertCommand.Parameters.Add("TWO", Global.System.Data.OleDb.OleDbType.WChar, 0, "TWO")
            Me._adapter.InsertCommand.Parameters.Add("WOINCLUDE", Global.System.Data.OleDb.OleDbType.WChar, 0, "WOINCLUDE")
            Me._adapter.InsertCommand.Parameters.Add("IsOutWork", Global.System.Data.OleDb.OleDbType.WChar, 0, "IsOutWork")
            Me._adapter.InsertCommand.Parameters.Add("NightShiftFourPunch", Global.System.Data.OleDb.OleDbType.WChar, 0, "NightShiftFourPunch")
            Me._adapter.InsertCommand.Parameters.Add("LinesPerPage", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LinesPerPage")
            Me._adapter.InsertCommand.Parameters.Add("SkipAfterDepartment", Global.System.Data.OleDb.OleDbType.WChar, 0, "SkipAfterDepartment")
            Me._adapter.InsertCommand.Parameters.Add("meals_rate", Global.System.Data.OleDb.OleDbType.[Double], 0, "meals_rate")
            Me._adapter.InsertCommand.Parameters.Add("INOUT", Global.System.Data.OleDb.OleDbType.WChar, 0, "INOUT")
            Me._adapter.InsertCommand.Parameters.Add("SMART", Global.System.Data.OleDb.OleDbType.WChar, 0, "SMART")
            Me._adapter.InsertCommand.Parameters.Add("ISHELP", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHELP")
            Me._adapter.InsertCommand.Parameters.Add("ATT_ACC", Global.System.Data.OleDb.OleDbType.WChar, 0, "ATT_ACC")
            Me._adapter.InsertCommand.Parameters.Add("OTROUND", Global.System.Data.OleDb.OleDbType.WChar, 0, "OTROUND")
            Me._adapter.InsertCommand.Parameters.Add("PREWO", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PREWO")
            Me._adapter.InsertCommand.Parameters.Add("ISAWA", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISAWA")
            Me._adapter.InsertCommand.Parameters.Add("ISPREWO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISPREWO")
            Me._adapter.InsertCommand.Parameters.Add("LeaveFinancialYear", Global.System.Data.OleDb.OleDbType.WChar, 0, "LeaveFinancialYear")
            Me._adapter.InsertCommand.Parameters.Add("Online", Global.System.Data.OleDb.OleDbType.WChar, 0, "Online")
            Me._adapter.InsertCommand.Parameters.Add("AutoDownload", Global.System.Data.OleDb.OleDbType.WChar, 0, "AutoDownload")
            Me._adapter.InsertCommand.Parameters.Add("MIS", Global.System.Data.OleDb.OleDbType.WChar, 0, "MIS")
            Me._adapter.InsertCommand.Parameters.Add("OwMinus", Global.System.Data.OleDb.OleDbType.WChar, 0, "OwMinus")
            Me._adapter.InsertCommand.Parameters.Add("LateVerification", Global.System.Data.OleDb.OleDbType.WChar, 0, "LateVerification")
            Me._adapter.InsertCommand.Parameters.Add("SMSPassword", Global.System.Data.OleDb.OleDbType.WChar, 0, "SMSPassword")
            Me._adapter.InsertCommand.Parameters.Add("SMSUserID", Global.System.Data.OleDb.OleDbType.WChar, 0, "SMSUserID")
            Me._adapter.InsertCommand.Parameters.Add("SMSMessage", Global.System.Data.OleDb.OleDbType.WChar, 0, "SMSMessage")
            Me._adapter.InsertCommand.Parameters.Add("isNepali", Global.System.Data.OleDb.OleDbType.WChar, 0, "isNepali")
            Me._adapter.InsertCommand.Parameters.Add("TimerDur", Global.System.Data.OleDb.OleDbType.WChar, 0, "TimerDur")
            Me._adapter.InsertCommand.Parameters.Add("BackDays", Global.System.Data.OleDb.OleDbType.WChar, 0, "BackDays")
            Me._adapter.InsertCommand.Parameters.Add("BioPort", Global.System.Data.OleDb.OleDbType.WChar, 0, "BioPort")
            Me._adapter.InsertCommand.Parameters.Add("ZKPort", Global.System.Data.OleDb.OleDbType.WChar, 0, "ZKPort")
            Me._adapter.InsertCommand.Parameters.Add("canteen", Global.System.Data.OleDb.OleDbType.WChar, 0, "canteen")
            Me._adapter.InsertCommand.Parameters.Add("visitor", Global.System.Data.OleDb.OleDbType.WChar, 0, "visitor")
            Me._adapter.InsertCommand.Parameters.Add("CreateEmpPunchDwnld", Global.System.Data.OleDb.OleDbType.WChar, 0, "CreateEmpPunchDwnld")
            Me._adapter.InsertCommand.Parameters.Add("StartRealTime", Global.System.Data.OleDb.OleDbType.WChar, 0, "StartRealTime")
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `SETUPID`, `PERMISLATEARR`, `PERMISEARLYDEP`, `DUPLICATECHECKMIN`, `ISOVE"& _ 
                "RSTAY`, `S_END`, `S_OUT`, `ISOTOUTMINUSSHIFTENDTIME`, `ISOTWRKGHRSMINUSSHIFTHRS`"& _ 
                ", `ISOTEARLYCOMEPLUSLATEDEP`, `ISOTALL`, `ISOTEARLYCOMING`, `OTEARLYDUR`, `OTLAT"& _ 
                "ECOMINGDUR`, `OTRESTRICTENDDUR`, `OTEARLYDEPARTUREDUR`, `DEDUCTWOOT`, `DEDUCTHOL"& _ 
                "IDAYOT`, `ISPRESENTONWOPRESENT`, `ISPRESENTONHLDPRESENT`, `MAXWRKDURATION`, `TIM"& _ 
                "E1`, `CHECKLATE`, `CHECKEARLY`, `TIME_1`, `HALF`, `SHORT1`, `ISAUTOABSENT`, `AUT"& _ 
                "OSHIFT_LOW`, `AUTOSHIFT_UP`, `ISAUTOSHIFT`, `ISHALFDAY`, `ISSHORT`, `TWO`, `WOIN"& _ 
                "CLUDE`, `IsOutWork`, `NightShiftFourPunch`, `LinesPerPage`, `SkipAfterDepartment"& _ 
                "`, `meals_rate`, `INOUT`, `SMART`, `ISHELP`, `ATT_ACC`, `OTROUND`, `PREWO`, `ISA"& _ 
                "WA`, `ISPREWO`, `LeaveFinancialYear`, `Online`, `AutoDownload`, `MIS`, `OwMinus`"& _ 
                ", `LateVerification`, `SMSPassword`, `SMSUserID`, `SMSMessage`, `isNepali`, `Tim"& _ 
                "erDur`, `BackDays`, `BioPort`, `ZKPort`, `canteen`, `visitor`, `CreateEmpPunchDw"& _ 
                "nld`, `StartRealTime` FROM `tblSetup`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblSetup1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblSetup1DataTable) As Integer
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
