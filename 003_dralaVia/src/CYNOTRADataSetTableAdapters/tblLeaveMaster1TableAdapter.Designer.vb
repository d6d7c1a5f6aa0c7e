Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblLeaveMaster1TableAdapter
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
            tableMapping.DataSetTable = "tblLeaveMaster1"
            tableMapping.ColumnMappings.Add("LEAVEFIELD", "LEAVEFIELD")
            tableMapping.ColumnMappings.Add("LEAVECODE", "LEAVECODE")
            tableMapping.ColumnMappings.Add("LEAVEDESCRIPTION", "LEAVEDESCRIPTION")
            tableMapping.ColumnMappings.Add("ISOFFINCLUDE", "ISOFFINCLUDE")
            tableMapping.ColumnMappings.Add("ISHOLIDAYINCLUDE", "ISHOLIDAYINCLUDE")
            tableMapping.ColumnMappings.Add("ISLEAVEACCRUAL", "ISLEAVEACCRUAL")
            tableMapping.ColumnMappings.Add("LEAVETYPE", "LEAVETYPE")
            tableMapping.ColumnMappings.Add("SMIN", "SMIN")
            tableMapping.ColumnMappings.Add("SMAX", "SMAX")
            tableMapping.ColumnMappings.Add("PRESENT", "PRESENT")
            tableMapping.ColumnMappings.Add("LEAVE", "LEAVE")
            tableMapping.ColumnMappings.Add("LEAVELIMIT", "LEAVELIMIT")
            tableMapping.ColumnMappings.Add("FIXED", "FIXED")
            tableMapping.ColumnMappings.Add("isMonthly", "isMonthly")
            tableMapping.ColumnMappings.Add("isCompOffType", "isCompOffType")
            tableMapping.ColumnMappings.Add("ExpiryDays", "ExpiryDays")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblLeaveMaster` WHERE ((`LEAVEFIELD` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEFIELD", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEFIELD", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblLeaveMaster` (`LEAVEFIELD`, `LEAVECODE`, `LEAVEDESCRIPTION`, `IS"& _ 
                "OFFINCLUDE`, `ISHOLIDAYINCLUDE`, `ISLEAVEACCRUAL`, `LEAVETYPE`, `SMIN`, `SMAX`, "& _ 
                "`PRESENT`, `LEAVE`, `LEAVELIMIT`, `FIXED`, `isMonthly`, `isCompOffType`, `Expiry"& _ 
                "Days`, `LastModifiedBy`, `LastModifiedDate`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("LEAVEFIELD", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVEFIELD")
            Me._adapter.InsertCommand.Parameters.Add("LEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVECODE")
            Me._adapter.InsertCommand.Parameters.Add("LEAVEDESCRIPTION", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVEDESCRIPTION")
            Me._adapter.InsertCommand.Parameters.Add("ISOFFINCLUDE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOFFINCLUDE")
            Me._adapter.InsertCommand.Parameters.Add("ISHOLIDAYINCLUDE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHOLIDAYINCLUDE")
            Me._adapter.InsertCommand.Parameters.Add("ISLEAVEACCRUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISLEAVEACCRUAL")
            Me._adapter.InsertCommand.Parameters.Add("LEAVETYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE")
            Me._adapter.InsertCommand.Parameters.Add("SMIN", Global.System.Data.OleDb.OleDbType.Numeric, 0, "SMIN")
            Me._adapter.InsertCommand.Parameters.Add("SMAX", Global.System.Data.OleDb.OleDbType.Numeric, 0, "SMAX")
            Me._adapter.InsertCommand.Parameters.Add("PRESENT", Global.System.Data.OleDb.OleDbType.Numeric, 0, "PRESENT")
            Me._adapter.InsertCommand.Parameters.Add("LEAVE", Global.System.Data.OleDb.OleDbType.Numeric, 0, "LEAVE")
            Me._adapter.InsertCommand.Parameters.Add("LEAVELIMIT", Global.System.Data.OleDb.OleDbType.Numeric, 0, "LEAVELIMIT")
            Me._adapter.InsertCommand.Parameters.Add("FIXED", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIXED")
            Me._adapter.InsertCommand.Parameters.Add("isMonthly", Global.System.Data.OleDb.OleDbType.WChar, 0, "isMonthly")
            Me._adapter.InsertCommand.Parameters.Add("isCompOffType", Global.System.Data.OleDb.OleDbType.WChar, 0, "isCompOffType")
            Me._adapter.InsertCommand.Parameters.Add("ExpiryDays", Global.System.Data.OleDb.OleDbType.BigInt, 0, "ExpiryDays")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblLeaveMaster` SET `LEAVEFIELD` = ?, `LEAVECODE` = ?, `LEAVEDESCRIPTION"& _ 
                "` = ?, `ISOFFINCLUDE` = ?, `ISHOLIDAYINCLUDE` = ?, `ISLEAVEACCRUAL` = ?, `LEAVET"& _ 
                "YPE` = ?, `SMIN` = ?, `SMAX` = ?, `PRESENT` = ?, `LEAVE` = ?, `LEAVELIMIT` = ?, "& _ 
                "`FIXED` = ?, `isMonthly` = ?, `isCompOffType` = ?, `ExpiryDays` = ?, `LastModifi"& _ 
                "edBy` = ?, `LastModifiedDate` = ? WHERE ((`LEAVEFIELD` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEFIELD", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVEFIELD")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVECODE")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVEDESCRIPTION", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVEDESCRIPTION")
            Me._adapter.UpdateCommand.Parameters.Add("ISOFFINCLUDE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISOFFINCLUDE")
            Me._adapter.UpdateCommand.Parameters.Add("ISHOLIDAYINCLUDE", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISHOLIDAYINCLUDE")
            Me._adapter.UpdateCommand.Parameters.Add("ISLEAVEACCRUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISLEAVEACCRUAL")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVETYPE", Global.System.Data.OleDb.OleDbType.WChar, 0, "LEAVETYPE")
            Me._adapter.UpdateCommand.Parameters.Add("SMIN", Global.System.Data.OleDb.OleDbType.Numeric, 0, "SMIN")
            Me._adapter.UpdateCommand.Parameters.Add("SMAX", Global.System.Data.OleDb.OleDbType.Numeric, 0, "SMAX")
            Me._adapter.UpdateCommand.Parameters.Add("PRESENT", Global.System.Data.OleDb.OleDbType.Numeric, 0, "PRESENT")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVE", Global.System.Data.OleDb.OleDbType.Numeric, 0, "LEAVE")
            Me._adapter.UpdateCommand.Parameters.Add("LEAVELIMIT", Global.System.Data.OleDb.OleDbType.Numeric, 0, "LEAVELIMIT")
            Me._adapter.UpdateCommand.Parameters.Add("FIXED", Global.System.Data.OleDb.OleDbType.WChar, 0, "FIXED")
            Me._adapter.UpdateCommand.Parameters.Add("isMonthly", Global.System.Data.OleDb.OleDbType.WChar, 0, "isMonthly")
            Me._adapter.UpdateCommand.Parameters.Add("isCompOffType", Global.System.Data.OleDb.OleDbType.WChar, 0, "isCompOffType")
            Me._adapter.UpdateCommand.Parameters.Add("ExpiryDays", Global.System.Data.OleDb.OleDbType.BigInt, 0, "ExpiryDays")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_LEAVEFIELD", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "LEAVEFIELD", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `LEAVEFIELD`, `LEAVECODE`, `LEAVEDESCRIPTION`, `ISOFFINCLUDE`, `ISHOLIDAY"& _ 
                "INCLUDE`, `ISLEAVEACCRUAL`, `LEAVETYPE`, `SMIN`, `SMAX`, `PRESENT`, `LEAVE`, `LE"& _ 
                "AVELIMIT`, `FIXED`, `isMonthly`, `isCompOffType`, `ExpiryDays`, `LastModifiedBy`"& _ 
                ", `LastModifiedDate` FROM `tblLeaveMaster`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblLeaveMaster1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblLeaveMaster1DataTable) As Integer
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
