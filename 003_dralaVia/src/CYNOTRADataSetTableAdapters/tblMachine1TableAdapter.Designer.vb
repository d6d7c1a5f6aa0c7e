Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblMachine1TableAdapter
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
            tableMapping.DataSetTable = "tblMachine1"
            tableMapping.ColumnMappings.Add("A_R", "A_R")
            tableMapping.ColumnMappings.Add("IN_OUT", "IN_OUT")
            tableMapping.ColumnMappings.Add("LOCATION", "LOCATION")
            tableMapping.ColumnMappings.Add("branch", "branch")
            tableMapping.ColumnMappings.Add("commkey", "commkey")
            tableMapping.ColumnMappings.Add("MAC_ADDRESS", "MAC_ADDRESS")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            tableMapping.ColumnMappings.Add("DeviceType", "DeviceType")
            tableMapping.ColumnMappings.Add("Purpose", "Purpose")
            tableMapping.ColumnMappings.Add("UserCount", "UserCount")
            tableMapping.ColumnMappings.Add("FPCount", "FPCount")
            tableMapping.ColumnMappings.Add("FaceCount", "FaceCount")
            tableMapping.ColumnMappings.Add("AttLogCount", "AttLogCount")
            tableMapping.ColumnMappings.Add("AdminCount", "AdminCount")
            tableMapping.ColumnMappings.Add("Status", "Status")
            tableMapping.ColumnMappings.Add("LastDownloaded", "LastDownloaded")
            tableMapping.ColumnMappings.Add("ID_NO", "ID_NO")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblMachine` WHERE ((`ID_NO` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ID_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ID_NO", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblMachine` (`A_R`, `IN_OUT`, `LOCATION`, `branch`, `commkey`, `MAC"& _ 
                "_ADDRESS`, `LastModifiedBy`, `LastModifiedDate`, `DeviceType`, `Purpose`, `UserC"& _ 
                "ount`, `FPCount`, `FaceCount`, `AttLogCount`, `AdminCount`, `Status`, `LastDownl"& _ 
                "oaded`, `ID_NO`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("A_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "A_R")
            Me._adapter.InsertCommand.Parameters.Add("IN_OUT", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN_OUT")
            Me._adapter.InsertCommand.Parameters.Add("LOCATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "LOCATION")
            Me._adapter.InsertCommand.Parameters.Add("branch", Global.System.Data.OleDb.OleDbType.WChar, 0, "branch")
            Me._adapter.InsertCommand.Parameters.Add("commkey", Global.System.Data.OleDb.OleDbType.Numeric, 0, "commkey")
            Me._adapter.InsertCommand.Parameters.Add("MAC_ADDRESS", Global.System.Data.OleDb.OleDbType.WChar, 0, "MAC_ADDRESS")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.InsertCommand.Parameters.Add("DeviceType", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeviceType")
            Me._adapter.InsertCommand.Parameters.Add("Purpose", Global.System.Data.OleDb.OleDbType.WChar, 0, "Purpose")
            Me._adapter.InsertCommand.Parameters.Add("UserCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "UserCount")
            Me._adapter.InsertCommand.Parameters.Add("FPCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "FPCount")
            Me._adapter.InsertCommand.Parameters.Add("FaceCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "FaceCount")
            Me._adapter.InsertCommand.Parameters.Add("AttLogCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "AttLogCount")
            Me._adapter.InsertCommand.Parameters.Add("AdminCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "AdminCount")
            Me._adapter.InsertCommand.Parameters.Add("Status", Global.System.Data.OleDb.OleDbType.WChar, 0, "Status")
            Me._adapter.InsertCommand.Parameters.Add("LastDownloaded", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastDownloaded")
            Me._adapter.InsertCommand.Parameters.Add("ID_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID_NO")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblMachine` SET `A_R` = ?, `IN_OUT` = ?, `LOCATION` = ?, `branch` = ?, `"& _ 
                "commkey` = ?, `MAC_ADDRESS` = ?, `LastModifiedBy` = ?, `LastModifiedDate` = ?, `"& _ 
                "DeviceType` = ?, `Purpose` = ?, `UserCount` = ?, `FPCount` = ?, `FaceCount` = ?,"& _ 
                " `AttLogCount` = ?, `AdminCount` = ?, `Status` = ?, `LastDownloaded` = ?, `ID_NO"& _ 
                "` = ? WHERE ((`ID_NO` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("A_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "A_R")
            Me._adapter.UpdateCommand.Parameters.Add("IN_OUT", Global.System.Data.OleDb.OleDbType.WChar, 0, "IN_OUT")
            Me._adapter.UpdateCommand.Parameters.Add("LOCATION", Global.System.Data.OleDb.OleDbType.WChar, 0, "LOCATION")
            Me._adapter.UpdateCommand.Parameters.Add("branch", Global.System.Data.OleDb.OleDbType.WChar, 0, "branch")
            Me._adapter.UpdateCommand.Parameters.Add("commkey", Global.System.Data.OleDb.OleDbType.Numeric, 0, "commkey")
            Me._adapter.UpdateCommand.Parameters.Add("MAC_ADDRESS", Global.System.Data.OleDb.OleDbType.WChar, 0, "MAC_ADDRESS")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add("DeviceType", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeviceType")
            Me._adapter.UpdateCommand.Parameters.Add("Purpose", Global.System.Data.OleDb.OleDbType.WChar, 0, "Purpose")
            Me._adapter.UpdateCommand.Parameters.Add("UserCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "UserCount")
            Me._adapter.UpdateCommand.Parameters.Add("FPCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "FPCount")
            Me._adapter.UpdateCommand.Parameters.Add("FaceCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "FaceCount")
            Me._adapter.UpdateCommand.Parameters.Add("AttLogCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "AttLogCount")
            Me._adapter.UpdateCommand.Parameters.Add("AdminCount", Global.System.Data.OleDb.OleDbType.WChar, 0, "AdminCount")
            Me._adapter.UpdateCommand.Parameters.Add("Status", Global.System.Data.OleDb.OleDbType.WChar, 0, "Status")
            Me._adapter.UpdateCommand.Parameters.Add("LastDownloaded", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastDownloaded")
            Me._adapter.UpdateCommand.Parameters.Add("ID_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ID_NO")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_ID_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ID_NO", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `A_R`, `IN_OUT`, `LOCATION`, `branch`, `commkey`, `MAC_ADDRESS`, `LastMod"& _ 
                "ifiedBy`, `LastModifiedDate`, `DeviceType`, `Purpose`, `UserCount`, `FPCount`, `"& _ 
                "FaceCount`, `AttLogCount`, `AdminCount`, `Status`, `LastDownloaded`, `ID_NO` FRO"& _ 
                "M `tblMachine`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblMachine1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblMachine1DataTable) As Integer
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
