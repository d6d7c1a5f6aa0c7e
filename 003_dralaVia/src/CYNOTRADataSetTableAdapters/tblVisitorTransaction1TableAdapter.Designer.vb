Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class tblVisitorTransaction1TableAdapter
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
            tableMapping.DataSetTable = "tblVisitorTransaction1"
            tableMapping.ColumnMappings.Add("VISIT_NO", "VISIT_NO")
            tableMapping.ColumnMappings.Add("Visit_Date", "Visit_Date")
            tableMapping.ColumnMappings.Add("Visitor_Name", "Visitor_Name")
            tableMapping.ColumnMappings.Add("VCompanyName", "VCompanyName")
            tableMapping.ColumnMappings.Add("VCompanyaDDRESS", "VCompanyaDDRESS")
            tableMapping.ColumnMappings.Add("VEHICLENO", "VEHICLENO")
            tableMapping.ColumnMappings.Add("ContactNO", "ContactNO")
            tableMapping.ColumnMappings.Add("FV_No", "FV_No")
            tableMapping.ColumnMappings.Add("DEPARTMENTcode", "DEPARTMENTcode")
            tableMapping.ColumnMappings.Add("EMPLOYEECODE", "EMPLOYEECODE")
            tableMapping.ColumnMappings.Add("CO_VISITOR1", "CO_VISITOR1")
            tableMapping.ColumnMappings.Add("CO_VISITOR2", "CO_VISITOR2")
            tableMapping.ColumnMappings.Add("USER_R", "USER_R")
            tableMapping.ColumnMappings.Add("INTIME", "INTIME")
            tableMapping.ColumnMappings.Add("OUTTIME", "OUTTIME")
            tableMapping.ColumnMappings.Add("purpose", "purpose")
            tableMapping.ColumnMappings.Add("APPOINTMENT", "APPOINTMENT")
            tableMapping.ColumnMappings.Add("VERIFIED", "VERIFIED")
            tableMapping.ColumnMappings.Add("APPTIME", "APPTIME")
            tableMapping.ColumnMappings.Add("ENTRYTIME", "ENTRYTIME")
            tableMapping.ColumnMappings.Add("visitor_image", "visitor_image")
            tableMapping.ColumnMappings.Add("TOOLS", "TOOLS")
            tableMapping.ColumnMappings.Add("TIMESPEND", "TIMESPEND")
            tableMapping.ColumnMappings.Add("BlackListed", "BlackListed")
            tableMapping.ColumnMappings.Add("vFinger", "vFinger")
            tableMapping.ColumnMappings.Add("vFingerImage", "vFingerImage")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `tblVisitorTransaction` WHERE ((`VISIT_NO` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_VISIT_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VISIT_NO", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `tblVisitorTransaction` (`VISIT_NO`, `Visit_Date`, `Visitor_Name`, `"& _ 
                "VCompanyName`, `VCompanyaDDRESS`, `VEHICLENO`, `ContactNO`, `FV_No`, `DEPARTMENT"& _ 
                "code`, `EMPLOYEECODE`, `CO_VISITOR1`, `CO_VISITOR2`, `USER_R`, `INTIME`, `OUTTIM"& _ 
                "E`, `purpose`, `APPOINTMENT`, `VERIFIED`, `APPTIME`, `ENTRYTIME`, `visitor_image"& _ 
                "`, `TOOLS`, `TIMESPEND`, `BlackListed`, `vFinger`, `vFingerImage`) VALUES (?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("VISIT_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VISIT_NO")
            Me._adapter.InsertCommand.Parameters.Add("Visit_Date", Global.System.Data.OleDb.OleDbType.[Date], 0, "Visit_Date")
            Me._adapter.InsertCommand.Parameters.Add("Visitor_Name", Global.System.Data.OleDb.OleDbType.WChar, 0, "Visitor_Name")
            Me._adapter.InsertCommand.Parameters.Add("VCompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCompanyName")
            Me._adapter.InsertCommand.Parameters.Add("VCompanyaDDRESS", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCompanyaDDRESS")
            Me._adapter.InsertCommand.Parameters.Add("VEHICLENO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VEHICLENO")
            Me._adapter.InsertCommand.Parameters.Add("ContactNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ContactNO")
            Me._adapter.InsertCommand.Parameters.Add("FV_No", Global.System.Data.OleDb.OleDbType.WChar, 0, "FV_No")
            Me._adapter.InsertCommand.Parameters.Add("DEPARTMENTcode", Global.System.Data.OleDb.OleDbType.WChar, 0, "DEPARTMENTcode")
            Me._adapter.InsertCommand.Parameters.Add("EMPLOYEECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPLOYEECODE")
            Me._adapter.InsertCommand.Parameters.Add("CO_VISITOR1", Global.System.Data.OleDb.OleDbType.WChar, 0, "CO_VISITOR1")
            Me._adapter.InsertCommand.Parameters.Add("CO_VISITOR2", Global.System.Data.OleDb.OleDbType.WChar, 0, "CO_VISITOR2")
            Me._adapter.InsertCommand.Parameters.Add("USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "USER_R")
            Me._adapter.InsertCommand.Parameters.Add("INTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "INTIME")
            Me._adapter.InsertCommand.Parameters.Add("OUTTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUTTIME")
            Me._adapter.InsertCommand.Parameters.Add("purpose", Global.System.Data.OleDb.OleDbType.WChar, 0, "purpose")
            Me._adapter.InsertCommand.Parameters.Add("APPOINTMENT", Global.System.Data.OleDb.OleDbType.WChar, 0, "APPOINTMENT")
            Me._adapter.InsertCommand.Parameters.Add("VERIFIED", Global.System.Data.OleDb.OleDbType.WChar, 0, "VERIFIED")
            Me._adapter.InsertCommand.Parameters.Add("APPTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "APPTIME")
            Me._adapter.InsertCommand.Parameters.Add("ENTRYTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "ENTRYTIME")
            Me._adapter.InsertCommand.Parameters.Add("visitor_image", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "visitor_image")
            Me._adapter.InsertCommand.Parameters.Add("TOOLS", Global.System.Data.OleDb.OleDbType.WChar, 0, "TOOLS")
            Me._adapter.InsertCommand.Parameters.Add("TIMESPEND", Global.System.Data.OleDb.OleDbType.WChar, 0, "TIMESPEND")
            Me._adapter.InsertCommand.Parameters.Add("BlackListed", Global.System.Data.OleDb.OleDbType.WChar, 0, "BlackListed")
            Me._adapter.InsertCommand.Parameters.Add("vFinger", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "vFinger")
            Me._adapter.InsertCommand.Parameters.Add("vFingerImage", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "vFingerImage")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `tblVisitorTransaction` SET `VISIT_NO` = ?, `Visit_Date` = ?, `Visitor_Na"& _ 
                "me` = ?, `VCompanyName` = ?, `VCompanyaDDRESS` = ?, `VEHICLENO` = ?, `ContactNO`"& _ 
                " = ?, `FV_No` = ?, `DEPARTMENTcode` = ?, `EMPLOYEECODE` = ?, `CO_VISITOR1` = ?, "& _ 
                "`CO_VISITOR2` = ?, `USER_R` = ?, `INTIME` = ?, `OUTTIME` = ?, `purpose` = ?, `AP"& _ 
                "POINTMENT` = ?, `VERIFIED` = ?, `APPTIME` = ?, `ENTRYTIME` = ?, `visitor_image` "& _ 
                "= ?, `TOOLS` = ?, `TIMESPEND` = ?, `BlackListed` = ?, `vFinger` = ?, `vFingerIma"& _ 
                "ge` = ? WHERE ((`VISIT_NO` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("VISIT_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VISIT_NO")
            Me._adapter.UpdateCommand.Parameters.Add("Visit_Date", Global.System.Data.OleDb.OleDbType.[Date], 0, "Visit_Date")
            Me._adapter.UpdateCommand.Parameters.Add("Visitor_Name", Global.System.Data.OleDb.OleDbType.WChar, 0, "Visitor_Name")
            Me._adapter.UpdateCommand.Parameters.Add("VCompanyName", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCompanyName")
            Me._adapter.UpdateCommand.Parameters.Add("VCompanyaDDRESS", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCompanyaDDRESS")
            Me._adapter.UpdateCommand.Parameters.Add("VEHICLENO", Global.System.Data.OleDb.OleDbType.WChar, 0, "VEHICLENO")
            Me._adapter.UpdateCommand.Parameters.Add("ContactNO", Global.System.Data.OleDb.OleDbType.WChar, 0, "ContactNO")
            Me._adapter.UpdateCommand.Parameters.Add("FV_No", Global.System.Data.OleDb.OleDbType.WChar, 0, "FV_No")
            Me._adapter.UpdateCommand.Parameters.Add("DEPARTMENTcode", Global.System.Data.OleDb.OleDbType.WChar, 0, "DEPARTMENTcode")
            Me._adapter.UpdateCommand.Parameters.Add("EMPLOYEECODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "EMPLOYEECODE")
            Me._adapter.UpdateCommand.Parameters.Add("CO_VISITOR1", Global.System.Data.OleDb.OleDbType.WChar, 0, "CO_VISITOR1")
            Me._adapter.UpdateCommand.Parameters.Add("CO_VISITOR2", Global.System.Data.OleDb.OleDbType.WChar, 0, "CO_VISITOR2")
            Me._adapter.UpdateCommand.Parameters.Add("USER_R", Global.System.Data.OleDb.OleDbType.WChar, 0, "USER_R")
            Me._adapter.UpdateCommand.Parameters.Add("INTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "INTIME")
            Me._adapter.UpdateCommand.Parameters.Add("OUTTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "OUTTIME")
            Me._adapter.UpdateCommand.Parameters.Add("purpose", Global.System.Data.OleDb.OleDbType.WChar, 0, "purpose")
            Me._adapter.UpdateCommand.Parameters.Add("APPOINTMENT", Global.System.Data.OleDb.OleDbType.WChar, 0, "APPOINTMENT")
            Me._adapter.UpdateCommand.Parameters.Add("VERIFIED", Global.System.Data.OleDb.OleDbType.WChar, 0, "VERIFIED")
            Me._adapter.UpdateCommand.Parameters.Add("APPTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "APPTIME")
            Me._adapter.UpdateCommand.Parameters.Add("ENTRYTIME", Global.System.Data.OleDb.OleDbType.WChar, 0, "ENTRYTIME")
            Me._adapter.UpdateCommand.Parameters.Add("visitor_image", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "visitor_image")
            Me._adapter.UpdateCommand.Parameters.Add("TOOLS", Global.System.Data.OleDb.OleDbType.WChar, 0, "TOOLS")
            Me._adapter.UpdateCommand.Parameters.Add("TIMESPEND", Global.System.Data.OleDb.OleDbType.WChar, 0, "TIMESPEND")
            Me._adapter.UpdateCommand.Parameters.Add("BlackListed", Global.System.Data.OleDb.OleDbType.WChar, 0, "BlackListed")
            Me._adapter.UpdateCommand.Parameters.Add("vFinger", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "vFinger")
            Me._adapter.UpdateCommand.Parameters.Add("vFingerImage", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "vFingerImage")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_VISIT_NO", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "VISIT_NO", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `VISIT_NO`, `Visit_Date`, `Visitor_Name`, `VCompanyName`, `VCompanyaDDRES"& _ 
                "S`, `VEHICLENO`, `ContactNO`, `FV_No`, `DEPARTMENTcode`, `EMPLOYEECODE`, `CO_VIS"& _ 
                "ITOR1`, `CO_VISITOR2`, `USER_R`, `INTIME`, `OUTTIME`, `purpose`, `APPOINTMENT`, "& _ 
                "`VERIFIED`, `APPTIME`, `ENTRYTIME`, `visitor_image`, `TOOLS`, `TIMESPEND`, `Blac"& _ 
                "kListed`, `vFinger`, `vFingerImage` FROM `tblVisitorTransaction`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.tblVisitorTransaction1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.tblVisitorTransaction1DataTable) As Integer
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
