Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class EmployeeGroup1TableAdapter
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
            tableMapping.DataSetTable = "EmployeeGroup1"
            tableMapping.ColumnMappings.Add("GroupId", "GroupId")
            tableMapping.ColumnMappings.Add("GroupName", "GroupName")
            tableMapping.ColumnMappings.Add("Branch", "Branch")
            tableMapping.ColumnMappings.Add("SHIFT", "SHIFT")
            tableMapping.ColumnMappings.Add("SHIFTTYPE", "SHIFTTYPE")
            tableMapping.ColumnMappings.Add("SHIFTPATTERN", "SHIFTPATTERN")
            tableMapping.ColumnMappings.Add("SHIFTREMAINDAYS", "SHIFTREMAINDAYS")
            tableMapping.ColumnMappings.Add("LASTSHIFTPERFORMED", "LASTSHIFTPERFORMED")
            tableMapping.ColumnMappings.Add("ISAUTOSHIFT", "ISAUTOSHIFT")
            tableMapping.ColumnMappings.Add("AUTH_SHIFTS", "AUTH_SHIFTS")
            tableMapping.ColumnMappings.Add("FIRSTOFFDAY", "FIRSTOFFDAY")
            tableMapping.ColumnMappings.Add("SECONDOFFTYPE", "SECONDOFFTYPE")
            tableMapping.ColumnMappings.Add("HALFDAYSHIFT", "HALFDAYSHIFT")
            tableMapping.ColumnMappings.Add("SECONDOFFDAY", "SECONDOFFDAY")
            tableMapping.ColumnMappings.Add("ALTERNATE_OFF_DAYS", "ALTERNATE_OFF_DAYS")
            tableMapping.ColumnMappings.Add("INONLY", "INONLY")
            tableMapping.ColumnMappings.Add("ISPUNCHALL", "ISPUNCHALL")
            tableMapping.ColumnMappings.Add("ISOUTWORK", "ISOUTWORK")
            tableMapping.ColumnMappings.Add("TWO", "TWO")
            tableMapping.ColumnMappings.Add("ISTIMELOSSALLOWED", "ISTIMELOSSALLOWED")
            tableMapping.ColumnMappings.Add("CDAYS", "CDAYS")
            tableMapping.ColumnMappings.Add("ISROUNDTHECLOCKWORK", "ISROUNDTHECLOCKWORK")
            tableMapping.ColumnMappings.Add("ISOT", "ISOT")
            tableMapping.ColumnMappings.Add("OTRATE", "OTRATE")
            tableMapping.ColumnMappings.Add("PERMISLATEARRIVAL", "PERMISLATEARRIVAL")
            tableMapping.ColumnMappings.Add("PERMISEARLYDEPRT", "PERMISEARLYDEPRT")
            tableMapping.ColumnMappings.Add("MAXDAYMIN", "MAXDAYMIN")
            tableMapping.ColumnMappings.Add("ISOS", "ISOS")
            tableMapping.ColumnMappings.Add("TIME", "TIME")
            tableMapping.ColumnMappings.Add("SHORT", "SHORT")
            tableMapping.ColumnMappings.Add("HALF", "HALF")
            tableMapping.ColumnMappings.Add("ISHALFDAY", "ISHALFDAY")
            tableMapping.ColumnMappings.Add("ISSHORT", "ISSHORT")
            tableMapping.ColumnMappings.Add("LateVerification", "LateVerification")
            tableMapping.ColumnMappings.Add("EveryInterval", "EveryInterval")
            tableMapping.ColumnMappings.Add("DeductFrom", "DeductFrom")
            tableMapping.ColumnMappings.Add("FromLeave", "FromLeave")
            tableMapping.ColumnMappings.Add("LateDays", "LateDays")
            tableMapping.ColumnMappings.Add("DeductDay", "DeductDay")
            tableMapping.ColumnMappings.Add("MaxLateDur", "MaxLateDur")
            tableMapping.ColumnMappings.Add("PunchRequiredInDay", "PunchRequiredInDay")
            tableMapping.ColumnMappings.Add("SinglePunchOnly", "SinglePunchOnly")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `EmployeeGroup` WHERE ((`GroupId` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_GroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GroupId", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `EmployeeGroup` (`GroupId`, `GroupName`, `Branch`, `SHIFT`, `SHIFTTY"& _ 
                "PE`, `SHIFTPATTERN`, `SHIFTREMAINDAYS`, `LASTSHIFTPERFORMED`, `ISAUTOSHIFT`, `AU"& _ 
                "TH_SHIFTS`, `FIRSTOFFDAY`, `SECONDOFFTYPE`, `HALFDAYSHIFT`, `SECONDOFFDAY`, `ALT"& _ 
                "ERNATE_OFF_DAYS`, `INONLY`, `ISPUNCHALL`, `ISOUTWORK`, `TWO`, `ISTIMELOSSALLOWED"& _ 
                "`, `CDAYS`, `ISROUNDTHECLOCKWORK`, `ISOT`, `OTRATE`, `PERMISLATEARRIVAL`, `PERMI"& _ 
                "SEARLYDEPRT`, `MAXDAYMIN`, `ISOS`, `TIME`, `SHORT`, `HALF`, `ISHALFDAY`, `ISSHOR"& _ 
                "T`, `LateVerification`, `EveryInterval`, `DeductFrom`, `FromLeave`, `LateDays`, "& _ 
                "`DeductDay`, `MaxLateDur`, `PunchRequiredInDay`, `SinglePunchOnly`, `LastModifie"& _ 
                "dBy`, `LastModifiedDate`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("GroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, "GroupId")
            Me._adapter.InsertCommand.Parameters.Add("GroupName", Global.System.Data.OleDb.OleDbType.WChar, 0, "GroupName")
            Me._adapter.InsertCommand.Parameters.Add("Branch", Global.System.Data.OleDb.OleDbType.WChar, 0, "Branch")
            Me._adapter.InsertCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTTYPE")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTPATTERN", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTPATTERN")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTREMAINDAYS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SHIFTREMAINDAYS")
            Me._adapter.InsertCommand.Parameters.Add("LASTSHIFTPERFORMED", Global.System.Data.OleDb.OleDbType.WChar, 0, "LASTSHIFTPERFORMED")
            Me._adapter.InsertCommand.Parameters.Add("ISAUTOSHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISAUTOSHIFT")
            Me._adapter.InsertCommand.Parameters.Add("AUTH_SHIFTS", Global.System.Data.OleDb.OleDbType.WChar, 0, "AUTH_SHIFTS")
            Me._adapter.InsertCommand.Parameters.Add("FIRSTOFFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIRSTOFFDAY")
            Me._adapter.InsertCommand.Parameters.Add("SECONDOFFTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDOFFTYPE")
            Me._adapter.InsertCommand.Parameters.Add("HALFDAYSHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "HALFDAYSHIFT")
            Me._adapter.InsertCommand.Parameters.Add("SECONDOFFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDOFFDAY")
            Me._adapter.InsertCommand.Parameters.Add("ALTERNATE_OFF_DAYS", Global.System.Data.OleDb.OleDbType.WChar, 0, "ALTERNATE_OFF_DAYS")
            Me._adapter.InsertCommand.Parameters.Add("INONLY", Global.System.Data.OleDb.OleDbType.WChar, 0, "INONLY")
            Me._adapter.InsertCommand.Parameters.Add("ISPUNCHALL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISPUNCHALL")
            Me._adapter.InsertCommand.Parameters.Add("ISOUTWORK", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOUTWORK")
            Me._adapter.InsertCommand.Parameters.Add("TWO", Global.System.Data.OleDb.OleDbType.WChar, 0, "TWO")
            Me._adapter.InsertCommand.Parameters.Add("ISTIMELOSSALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISTIMELOSSALLOWED")
            Me._adapter.InsertCommand.Parameters.Add("CDAYS", Global.System.Data.OleDb.OleDbType.[Double], 0, "CDAYS")
            Me._adapter.InsertCommand.Parameters.Add("ISROUNDTHECLOCKWORK", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISROUNDTHECLOCKWORK")
            Me._adapter.InsertCommand.Parameters.Add("ISOT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOT")
            Me._adapter.InsertCommand.Parameters.Add("OTRATE", Global.System.Data.OleDb.OleDbType.WChar, 0, "OTRATE")
            Me._adapter.InsertCommand.Parameters.Add("PERMISLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISLATEARRIVAL")
            Me._adapter.InsertCommand.Parameters.Add("PERMISEARLYDEPRT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISEARLYDEPRT")
            Me._adapter.InsertCommand.Parameters.Add("MAXDAYMIN", Global.System.Data.OleDb.OleDbType.[Double], 0, "MAXDAYMIN")
            Me._adapter.InsertCommand.Parameters.Add("ISOS", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOS")
            Me._adapter.InsertCommand.Parameters.Add("TIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, "TIME")
            Me._adapter.InsertCommand.Parameters.Add("SHORT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SHORT")
            Me._adapter.InsertCommand.Parameters.Add("HALF", Global.System.Data.OleDb.OleDbType.[Integer], 0, "HALF")
            Me._adapter.InsertCommand.Parameters.Add("ISHALFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHALFDAY")
            Me._adapter.InsertCommand.Parameters.Add("ISSHORT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISSHORT")
            Me._adapter.InsertCommand.Parameters.Add("LateVerification", Global.System.Data.OleDb.OleDbType.WChar, 0, "LateVerification")
            Me._adapter.InsertCommand.Parameters.Add("EveryInterval", Global.System.Data.OleDb.OleDbType.WChar, 0, "EveryInterval")
            Me._adapter.InsertCommand.Parameters.Add("DeductFrom", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeductFrom")
            Me._adapter.InsertCommand.Parameters.Add("FromLeave", Global.System.Data.OleDb.OleDbType.WChar, 0, "FromLeave")
            Me._adapter.InsertCommand.Parameters.Add("LateDays", Global.System.Data.OleDb.OleDbType.[Double], 0, "LateDays")
            Me._adapter.InsertCommand.Parameters.Add("DeductDay", Global.System.Data.OleDb.OleDbType.[Double], 0, "DeductDay")
            Me._adapter.InsertCommand.Parameters.Add("MaxLateDur", Global.System.Data.OleDb.OleDbType.[Double], 0, "MaxLateDur")
            Me._adapter.InsertCommand.Parameters.Add("PunchRequiredInDay", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PunchRequiredInDay")
            Me._adapter.InsertCommand.Parameters.Add("SinglePunchOnly", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SinglePunchOnly")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `EmployeeGroup` SET `GroupId` = ?, `GroupName` = ?, `Branch` = ?, `SHIFT`"& _ 
                " = ?, `SHIFTTYPE` = ?, `SHIFTPATTERN` = ?, `SHIFTREMAINDAYS` = ?, `LASTSHIFTPERF"& _ 
                "ORMED` = ?, `ISAUTOSHIFT` = ?, `AUTH_SHIFTS` = ?, `FIRSTOFFDAY` = ?, `SECONDOFFT"& _ 
                "YPE` = ?, `HALFDAYSHIFT` = ?, `SECONDOFFDAY` = ?, `ALTERNATE_OFF_DAYS` = ?, `INO"& _ 
                "NLY` = ?, `ISPUNCHALL` = ?, `ISOUTWORK` = ?, `TWO` = ?, `ISTIMELOSSALLOWED` = ?,"& _ 
                " `CDAYS` = ?, `ISROUNDTHECLOCKWORK` = ?, `ISOT` = ?, `OTRATE` = ?, `PERMISLATEAR"& _ 
                "RIVAL` = ?, `PERMISEARLYDEPRT` = ?, `MAXDAYMIN` = ?, `ISOS` = ?, `TIME` = ?, `SH"& _ 
                "ORT` = ?, `HALF` = ?, `ISHALFDAY` = ?, `ISSHORT` = ?, `LateVerification` = ?, `E"& _ 
                "veryInterval` = ?, `DeductFrom` = ?, `FromLeave` = ?, `LateDays` = ?, `DeductDay"& _ 
                "` = ?, `MaxLateDur` = ?, `PunchRequiredInDay` = ?, `SinglePunchOnly` = ?, `LastM"& _ 
                "odifiedBy` = ?, `LastModifiedDate` = ? WHERE ((`GroupId` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("GroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, "GroupId")
            Me._adapter.UpdateCommand.Parameters.Add("GroupName", Global.System.Data.OleDb.OleDbType.WChar, 0, "GroupName")
            Me._adapter.UpdateCommand.Parameters.Add("Branch", Global.System.Data.OleDb.OleDbType.WChar, 0, "Branch")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTTYPE")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTPATTERN", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTPATTERN")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTREMAINDAYS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SHIFTREMAINDAYS")
            Me._adapter.UpdateCommand.Parameters.Add("LASTSHIFTPERFORMED", Global.System.Data.OleDb.OleDbType.WChar, 0, "LASTSHIFTPERFORMED")
            Me._adapter.UpdateCommand.Parameters.Add("ISAUTOSHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISAUTOSHIFT")
            Me._adapter.UpdateCommand.Parameters.Add("AUTH_SHIFTS", Global.System.Data.OleDb.OleDbType.WChar, 0, "AUTH_SHIFTS")
            Me._adapter.UpdateCommand.Parameters.Add("FIRSTOFFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIRSTOFFDAY")
            Me._adapter.UpdateCommand.Parameters.Add("SECONDOFFTYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDOFFTYPE")
            Me._adapter.UpdateCommand.Parameters.Add("HALFDAYSHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "HALFDAYSHIFT")
            Me._adapter.UpdateCommand.Parameters.Add("SECONDOFFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "SECONDOFFDAY")
            Me._adapter.UpdateCommand.Parameters.Add("ALTERNATE_OFF_DAYS", Global.System.Data.OleDb.OleDbType.WChar, 0, "ALTERNATE_OFF_DAYS")
            Me._adapter.UpdateCommand.Parameters.Add("INONLY", Global.System.Data.OleDb.OleDbType.WChar, 0, "INONLY")
            Me._adapter.UpdateCommand.Parameters.Add("ISPUNCHALL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISPUNCHALL")
            Me._adapter.UpdateCommand.Parameters.Add("ISOUTWORK", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOUTWORK")
            Me._adapter.UpdateCommand.Parameters.Add("TWO", Global.System.Data.OleDb.OleDbType.WChar, 0, "TWO")
            Me._adapter.UpdateCommand.Parameters.Add("ISTIMELOSSALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISTIMELOSSALLOWED")
            Me._adapter.UpdateCommand.Parameters.Add("CDAYS", Global.System.Data.OleDb.OleDbType.[Double], 0, "CDAYS")
            Me._adapter.UpdateCommand.Parameters.Add("ISROUNDTHECLOCKWORK", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISROUNDTHECLOCKWORK")
            Me._adapter.UpdateCommand.Parameters.Add("ISOT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOT")
            Me._adapter.UpdateCommand.Parameters.Add("OTRATE", Global.System.Data.OleDb.OleDbType.WChar, 0, "OTRATE")
            Me._adapter.UpdateCommand.Parameters.Add("PERMISLATEARRIVAL", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISLATEARRIVAL")
            Me._adapter.UpdateCommand.Parameters.Add("PERMISEARLYDEPRT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PERMISEARLYDEPRT")
            Me._adapter.UpdateCommand.Parameters.Add("MAXDAYMIN", Global.System.Data.OleDb.OleDbType.[Double], 0, "MAXDAYMIN")
            Me._adapter.UpdateCommand.Parameters.Add("ISOS", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOS")
            Me._adapter.UpdateCommand.Parameters.Add("TIME", Global.System.Data.OleDb.OleDbType.[Integer], 0, "TIME")
            Me._adapter.UpdateCommand.Parameters.Add("SHORT", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SHORT")
            Me._adapter.UpdateCommand.Parameters.Add("HALF", Global.System.Data.OleDb.OleDbType.[Integer], 0, "HALF")
            Me._adapter.UpdateCommand.Parameters.Add("ISHALFDAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHALFDAY")
            Me._adapter.UpdateCommand.Parameters.Add("ISSHORT", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISSHORT")
            Me._adapter.UpdateCommand.Parameters.Add("LateVerification", Global.System.Data.OleDb.OleDbType.WChar, 0, "LateVerification")
            Me._adapter.UpdateCommand.Parameters.Add("EveryInterval", Global.System.Data.OleDb.OleDbType.WChar, 0, "EveryInterval")
            Me._adapter.UpdateCommand.Parameters.Add("DeductFrom", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeductFrom")
            Me._adapter.UpdateCommand.Parameters.Add("FromLeave", Global.System.Data.OleDb.OleDbType.WChar, 0, "FromLeave")
            Me._adapter.UpdateCommand.Parameters.Add("LateDays", Global.System.Data.OleDb.OleDbType.[Double], 0, "LateDays")
            Me._adapter.UpdateCommand.Parameters.Add("DeductDay", Global.System.Data.OleDb.OleDbType.[Double], 0, "DeductDay")
            Me._adapter.UpdateCommand.Parameters.Add("MaxLateDur", Global.System.Data.OleDb.OleDbType.[Double], 0, "MaxLateDur")
            Me._adapter.UpdateCommand.Parameters.Add("PunchRequiredInDay", Global.System.Data.OleDb.OleDbType.[Integer], 0, "PunchRequiredInDay")
            Me._adapter.UpdateCommand.Parameters.Add("SinglePunchOnly", Global.System.Data.OleDb.OleDbType.[Integer], 0, "SinglePunchOnly")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_GroupId", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "GroupId", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `GroupId`, `GroupName`, `Branch`, `SHIFT`, `SHIFTTYPE`, `SHIFTPATTERN`, `"& _ 
                "SHIFTREMAINDAYS`, `LASTSHIFTPERFORMED`, `ISAUTOSHIFT`, `AUTH_SHIFTS`, `FIRSTOFFD"& _ 
                "AY`, `SECONDOFFTYPE`, `HALFDAYSHIFT`, `SECONDOFFDAY`, `ALTERNATE_OFF_DAYS`, `INO"& _ 
                "NLY`, `ISPUNCHALL`, `ISOUTWORK`, `TWO`, `ISTIMELOSSALLOWED`, `CDAYS`, `ISROUNDTH"& _ 
                "ECLOCKWORK`, `ISOT`, `OTRATE`, `PERMISLATEARRIVAL`, `PERMISEARLYDEPRT`, `MAXDAYM"& _ 
                "IN`, `ISOS`, `TIME`, `SHORT`, `HALF`, `ISHALFDAY`, `ISSHORT`, `LateVerification`"& _ 
                ", `EveryInterval`, `DeductFrom`, `FromLeave`, `LateDays`, `DeductDay`, `MaxLateD"& _ 
                "ur`, `PunchRequiredInDay`, `SinglePunchOnly`, `LastModifiedBy`, `LastModifiedDat"& _ 
                "e` FROM `EmployeeGroup`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.EmployeeGroup1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.EmployeeGroup1DataTable) As Integer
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
