Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class MachineRawPunch1TableAdapter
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
            tableMapping.DataSetTable = "MachineRawPunch1"
            tableMapping.ColumnMappings.Add("CARDNO", "CARDNO")
            tableMapping.ColumnMappings.Add("OFFICEPUNCH", "OFFICEPUNCH")
            tableMapping.ColumnMappings.Add("P_DAY", "P_DAY")
            tableMapping.ColumnMappings.Add("ISMANUAL", "ISMANUAL")
            tableMapping.ColumnMappings.Add("ReasonCode", "ReasonCode")
            tableMapping.ColumnMappings.Add("MC_NO", "MC_NO")
            tableMapping.ColumnMappings.Add("INOUT", "INOUT")
            tableMapping.ColumnMappings.Add("PAYCODE", "PAYCODE")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `MachineRawPunch` WHERE ((`CARDNO` = ?) AND (`OFFICEPUNCH` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CARDNO", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OFFICEPUNCH", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OFFICEPUNCH", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `MachineRawPunch` (`CARDNO`, `OFFICEPUNCH`, `P_DAY`, `ISMANUAL`, `Re"& _ 
                "asonCode`, `MC_NO`, `INOUT`, `PAYCODE`) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("CARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "CARDNO")
            Me._adapter.InsertCommand.Parameters.Add("OFFICEPUNCH", Global.System.Data.OleDb.OleDbType.[Date], 0, "OFFICEPUNCH")
            Me._adapter.InsertCommand.Parameters.Add("P_DAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "P_DAY")
            Me._adapter.InsertCommand.Parameters.Add("ISMANUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISMANUAL")
            Me._adapter.InsertCommand.Parameters.Add("ReasonCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReasonCode")
            Me._adapter.InsertCommand.Parameters.Add("MC_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "MC_NO")
            Me._adapter.InsertCommand.Parameters.Add("INOUT", Global.System.Data.OleDb.OleDbType.WChar, 0, "INOUT")
            Me._adapter.InsertCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `MachineRawPunch` SET `CARDNO` = ?, `OFFICEPUNCH` = ?, `P_DAY` = ?, `ISMA"& _ 
                "NUAL` = ?, `ReasonCode` = ?, `MC_NO` = ?, `INOUT` = ?, `PAYCODE` = ? WHERE ((`CA"& _ 
                "RDNO` = ?) AND (`OFFICEPUNCH` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("CARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "CARDNO")
            Me._adapter.UpdateCommand.Parameters.Add("OFFICEPUNCH", Global.System.Data.OleDb.OleDbType.[Date], 0, "OFFICEPUNCH")
            Me._adapter.UpdateCommand.Parameters.Add("P_DAY", Global.System.Data.OleDb.OleDbType.WChar, 0, "P_DAY")
            Me._adapter.UpdateCommand.Parameters.Add("ISMANUAL", Global.System.Data.OleDb.OleDbType.WChar, 0, "ISMANUAL")
            Me._adapter.UpdateCommand.Parameters.Add("ReasonCode", Global.System.Data.OleDb.OleDbType.WChar, 0, "ReasonCode")
            Me._adapter.UpdateCommand.Parameters.Add("MC_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "MC_NO")
            Me._adapter.UpdateCommand.Parameters.Add("INOUT", Global.System.Data.OleDb.OleDbType.WChar, 0, "INOUT")
            Me._adapter.UpdateCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_CARDNO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "CARDNO", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_OFFICEPUNCH", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "OFFICEPUNCH", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `CARDNO`, `OFFICEPUNCH`, `P_DAY`, `ISMANUAL`, `ReasonCode`, `MC_NO`, `INO"& _ 
                "UT`, `PAYCODE` FROM `MachineRawPunch`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.MachineRawPunch1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.MachineRawPunch1DataTable) As Integer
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
