Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblShiftMaster1TableAdapter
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
            tableMapping.DataSetTable = "tblShiftMaster1"
            tableMapping.ColumnMappings.Add("SHIFT", "SHIFT")
            tableMapping.ColumnMappings.Add("STARTTIME", "STARTTIME")
            tableMapping.ColumnMappings.Add("ENDTIME", "ENDTIME")
            tableMapping.ColumnMappings.Add("LUNCHTIME", "LUNCHTIME")
            tableMapping.ColumnMappings.Add("LUNCHDURATION", "LUNCHDURATION")
            tableMapping.ColumnMappings.Add("LUNCHENDTIME", "LUNCHENDTIME")
            tableMapping.ColumnMappings.Add("ORDERINF12", "ORDERINF12")
            tableMapping.ColumnMappings.Add("OTSTARTAFTER", "OTSTARTAFTER")
            tableMapping.ColumnMappings.Add("OTDEDUCTHRS", "OTDEDUCTHRS")
            tableMapping.ColumnMappings.Add("LUNCHDEDUCTION", "LUNCHDEDUCTION")
            tableMapping.ColumnMappings.Add("SHIFTPOSITION", "SHIFTPOSITION")
            tableMapping.ColumnMappings.Add("SHIFTDURATION", "SHIFTDURATION")
            tableMapping.ColumnMappings.Add("OTDEDUCTAFTER", "OTDEDUCTAFTER")
            tableMapping.ColumnMappings.Add("ShiftEarly", "ShiftEarly")
            tableMapping.ColumnMappings.Add("ShiftLate", "ShiftLate")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblShiftMaster` WHERE ((`SHIFT` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFT", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblShiftMaster` (`SHIFT`, `STARTTIME`, `ENDTIME`, `LUNCHTIME`, `LUN"& _ 
                "CHDURATION`, `LUNCHENDTIME`, `ORDERINF12`, `OTSTARTAFTER`, `OTDEDUCTHRS`, `LUNCH"& _ 
                "DEDUCTION`, `SHIFTPOSITION`, `SHIFTDURATION`, `OTDEDUCTAFTER`, `ShiftEarly`, `Sh"& _ 
                "iftLate`, `LastModifiedBy`, `LastModifiedDate`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.InsertCommand.Parameters.Add("STARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "STARTTIME")
            Me._adapter.InsertCommand.Parameters.Add("ENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "ENDTIME")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHTIME")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHDURATION")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHENDTIME")
            Me._adapter.InsertCommand.Parameters.Add("ORDERINF12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ORDERINF12")
            Me._adapter.InsertCommand.Parameters.Add("OTSTARTAFTER", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTSTARTAFTER")
            Me._adapter.InsertCommand.Parameters.Add("OTDEDUCTHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTDEDUCTHRS")
            Me._adapter.InsertCommand.Parameters.Add("LUNCHDEDUCTION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHDEDUCTION")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTPOSITION", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTPOSITION")
            Me._adapter.InsertCommand.Parameters.Add("SHIFTDURATION", Global.System.Data.OleDb.OleDbType.[Double], 0, "SHIFTDURATION")
            Me._adapter.InsertCommand.Parameters.Add("OTDEDUCTAFTER", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTDEDUCTAFTER")
            Me._adapter.InsertCommand.Parameters.Add("ShiftEarly", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ShiftEarly")
            Me._adapter.InsertCommand.Parameters.Add("ShiftLate", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ShiftLate")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.InsertCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblShiftMaster` SET `SHIFT` = ?, `STARTTIME` = ?, `ENDTIME` = ?, `LUNCHT"& _ 
                "IME` = ?, `LUNCHDURATION` = ?, `LUNCHENDTIME` = ?, `ORDERINF12` = ?, `OTSTARTAFT"& _ 
                "ER` = ?, `OTDEDUCTHRS` = ?, `LUNCHDEDUCTION` = ?, `SHIFTPOSITION` = ?, `SHIFTDUR"& _ 
                "ATION` = ?, `OTDEDUCTAFTER` = ?, `ShiftEarly` = ?, `ShiftLate` = ?, `LastModifie"& _ 
                "dBy` = ?, `LastModifiedDate` = ? WHERE ((`SHIFT` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFT")
            Me._adapter.UpdateCommand.Parameters.Add("STARTTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "STARTTIME")
            Me._adapter.UpdateCommand.Parameters.Add("ENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "ENDTIME")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHTIME")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHDURATION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHDURATION")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHENDTIME", Global.System.Data.OleDb.OleDbType.[Date], 0, "LUNCHENDTIME")
            Me._adapter.UpdateCommand.Parameters.Add("ORDERINF12", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ORDERINF12")
            Me._adapter.UpdateCommand.Parameters.Add("OTSTARTAFTER", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTSTARTAFTER")
            Me._adapter.UpdateCommand.Parameters.Add("OTDEDUCTHRS", Global.System.Data.OleDb.OleDbType.[Integer], 0, "OTDEDUCTHRS")
            Me._adapter.UpdateCommand.Parameters.Add("LUNCHDEDUCTION", Global.System.Data.OleDb.OleDbType.[Integer], 0, "LUNCHDEDUCTION")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTPOSITION", Global.System.Data.OleDb.OleDbType.WChar, 0, "SHIFTPOSITION")
            Me._adapter.UpdateCommand.Parameters.Add("SHIFTDURATION", Global.System.Data.OleDb.OleDbType.[Double], 0, "SHIFTDURATION")
            Me._adapter.UpdateCommand.Parameters.Add("OTDEDUCTAFTER", Global.System.Data.OleDb.OleDbType.[Double], 0, "OTDEDUCTAFTER")
            Me._adapter.UpdateCommand.Parameters.Add("ShiftEarly", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ShiftEarly")
            Me._adapter.UpdateCommand.Parameters.Add("ShiftLate", Global.System.Data.OleDb.OleDbType.[Integer], 0, "ShiftLate")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedBy", Global.System.Data.OleDb.OleDbType.WChar, 0, "LastModifiedBy")
            Me._adapter.UpdateCommand.Parameters.Add("LastModifiedDate", Global.System.Data.OleDb.OleDbType.[Date], 0, "LastModifiedDate")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SHIFT", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SHIFT", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `SHIFT`, `STARTTIME`, `ENDTIME`, `LUNCHTIME`, `LUNCHDURATION`, `LUNCHENDT"& _ 
                "IME`, `ORDERINF12`, `OTSTARTAFTER`, `OTDEDUCTHRS`, `LUNCHDEDUCTION`, `SHIFTPOSIT"& _ 
                "ION`, `SHIFTDURATION`, `OTDEDUCTAFTER`, `ShiftEarly`, `ShiftLate`, `LastModified"& _ 
                "By`, `LastModifiedDate` FROM `tblShiftMaster`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblShiftMaster1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblShiftMaster1DataTable) As Integer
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
