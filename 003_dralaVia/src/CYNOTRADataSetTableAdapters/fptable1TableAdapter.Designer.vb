Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class fptable1TableAdapter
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
            tableMapping.DataSetTable = "fptable1"
            tableMapping.ColumnMappings.Add("EMachineNumber", "EMachineNumber")
            tableMapping.ColumnMappings.Add("EnrollNumber", "EnrollNumber")
            tableMapping.ColumnMappings.Add("UserName", "UserName")
            tableMapping.ColumnMappings.Add("FingerNumber", "FingerNumber")
            tableMapping.ColumnMappings.Add("Privilege", "Privilege")
            tableMapping.ColumnMappings.Add("Password", "Password")
            tableMapping.ColumnMappings.Add("Template", "Template")
            tableMapping.ColumnMappings.Add("Cardnumber", "Cardnumber")
            tableMapping.ColumnMappings.Add("calid", "calid")
            tableMapping.ColumnMappings.Add("authority", "authority")
            tableMapping.ColumnMappings.Add("check_type", "check_type")
            tableMapping.ColumnMappings.Add("opendoor_type", "opendoor_type")
            tableMapping.ColumnMappings.Add("face_Data1", "face_Data1")
            tableMapping.ColumnMappings.Add("face_data2", "face_data2")
            tableMapping.ColumnMappings.Add("face_data3", "face_data3")
            tableMapping.ColumnMappings.Add("face_data4", "face_data4")
            tableMapping.ColumnMappings.Add("face_data5", "face_data5")
            tableMapping.ColumnMappings.Add("face_data6", "face_data6")
            tableMapping.ColumnMappings.Add("face_data7", "face_data7")
            tableMapping.ColumnMappings.Add("face_data8", "face_data8")
            tableMapping.ColumnMappings.Add("face_data9", "face_data9")
            tableMapping.ColumnMappings.Add("face_data10", "face_data10")
            tableMapping.ColumnMappings.Add("face_data11", "face_data11")
            tableMapping.ColumnMappings.Add("face_data12", "face_data12")
            tableMapping.ColumnMappings.Add("face_data13", "face_data13")
            tableMapping.ColumnMappings.Add("face_data14", "face_data14")
            tableMapping.ColumnMappings.Add("face_data15", "face_data15")
            tableMapping.ColumnMappings.Add("face_data16", "face_data16")
            tableMapping.ColumnMappings.Add("face_data17", "face_data17")
            tableMapping.ColumnMappings.Add("face_data18", "face_data18")
            tableMapping.ColumnMappings.Add("Template_Tw", "Template_Tw")
            tableMapping.ColumnMappings.Add("VerifyMode", "VerifyMode")
            tableMapping.ColumnMappings.Add("Template_Face", "Template_Face")
            tableMapping.ColumnMappings.Add("Ultra800FId", "Ultra800FId")
            tableMapping.ColumnMappings.Add("DeviceType", "DeviceType")
            tableMapping.ColumnMappings.Add("LeftEye", "LeftEye")
            tableMapping.ColumnMappings.Add("RightEye", "RightEye")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `fptable` (`EMachineNumber`, `EnrollNumber`, `UserName`, `FingerNumb"& _ 
                "er`, `Privilege`, `Password`, `Template`, `Cardnumber`, `calid`, `authority`, `c"& _ 
                "heck_type`, `opendoor_type`, `face_Data1`, `face_data2`, `face_data3`, `face_dat"& _ 
                "a4`, `face_data5`, `face_data6`, `face_data7`, `face_data8`, `face_data9`, `face"& _ 
                "_data10`, `face_data11`, `face_data12`, `face_data13`, `face_data14`, `face_data"& _ 
                "15`, `face_data16`, `face_data17`, `face_data18`, `Template_Tw`, `VerifyMode`, `"& _ 
                "Template_Face`, `Ultra800FId`, `DeviceType`, `LeftEye`, `RightEye`) VALUES (?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("EMachineNumber", Global.System.Data.OleDb.OleDbType.[Integer], 0, "EMachineNumber")
            Me._adapter.InsertCommand.Parameters.Add("EnrollNumber", Global.System.Data.OleDb.OleDbType.WChar, 0, "EnrollNumber")
            Me._adapter.InsertCommand.Parameters.Add("UserName", Global.System.Data.OleDb.OleDbType.WChar, 0, "UserName")
            Me._adapter.InsertCommand.Parameters.Add("FingerNumber", Global.System.Data.OleDb.OleDbType.[Integer], 0, "FingerNumber")
            Me._adapter.InsertCommand.Parameters.Add("Privilege", Global.System.Data.OleDb.OleDbType.[Integer], 0, "Privilege")
            Me._adapter.InsertCommand.Parameters.Add("Password", Global.System.Data.OleDb.OleDbType.WChar, 0, "Password")
            Me._adapter.InsertCommand.Parameters.Add("Template", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "Template")
            Me._adapter.InsertCommand.Parameters.Add("Cardnumber", Global.System.Data.OleDb.OleDbType.WChar, 0, "Cardnumber")
            Me._adapter.InsertCommand.Parameters.Add("calid", Global.System.Data.OleDb.OleDbType.WChar, 0, "calid")
            Me._adapter.InsertCommand.Parameters.Add("authority", Global.System.Data.OleDb.OleDbType.WChar, 0, "authority")
            Me._adapter.InsertCommand.Parameters.Add("check_type", Global.System.Data.OleDb.OleDbType.WChar, 0, "check_type")
            Me._adapter.InsertCommand.Parameters.Add("opendoor_type", Global.System.Data.OleDb.OleDbType.WChar, 0, "opendoor_type")
            Me._adapter.InsertCommand.Parameters.Add("face_Data1", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_Data1")
            Me._adapter.InsertCommand.Parameters.Add("face_data2", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data2")
            Me._adapter.InsertCommand.Parameters.Add("face_data3", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data3")
            Me._adapter.InsertCommand.Parameters.Add("face_data4", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data4")
            Me._adapter.InsertCommand.Parameters.Add("face_data5", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data5")
            Me._adapter.InsertCommand.Parameters.Add("face_data6", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data6")
            Me._adapter.InsertCommand.Parameters.Add("face_data7", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data7")
            Me._adapter.InsertCommand.Parameters.Add("face_data8", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data8")
            Me._adapter.InsertCommand.Parameters.Add("face_data9", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data9")
            Me._adapter.InsertCommand.Parameters.Add("face_data10", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data10")
            Me._adapter.InsertCommand.Parameters.Add("face_data11", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data11")
            Me._adapter.InsertCommand.Parameters.Add("face_data12", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data12")
            Me._adapter.InsertCommand.Parameters.Add("face_data13", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data13")
            Me._adapter.InsertCommand.Parameters.Add("face_data14", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data14")
            Me._adapter.InsertCommand.Parameters.Add("face_data15", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data15")
            Me._adapter.InsertCommand.Parameters.Add("face_data16", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data16")
            Me._adapter.InsertCommand.Parameters.Add("face_data17", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data17")
            Me._adapter.InsertCommand.Parameters.Add("face_data18", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, "face_data18")
            Me._adapter.InsertCommand.Parameters.Add("Template_Tw", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "Template_Tw")
            Me._adapter.InsertCommand.Parameters.Add("VerifyMode", Global.System.Data.OleDb.OleDbType.WChar, 0, "VerifyMode")
            Me._adapter.InsertCommand.Parameters.Add("Template_Face", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "Template_Face")
            Me._adapter.InsertCommand.Parameters.Add("Ultra800FId", Global.System.Data.OleDb.OleDbType.WChar, 0, "Ultra800FId")
            Me._adapter.InsertCommand.Parameters.Add("DeviceType", Global.System.Data.OleDb.OleDbType.WChar, 0, "DeviceType")
            Me._adapter.InsertCommand.Parameters.Add("LeftEye", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "LeftEye")
            Me._adapter.InsertCommand.Parameters.Add("RightEye", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, "RightEye")
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `EMachineNumber`, `EnrollNumber`, `UserName`, `FingerNumber`, `Privilege`"& _ 
                ", `Password`, `Template`, `Cardnumber`, `calid`, `authority`, `check_type`, `ope"& _ 
                "ndoor_type`, `face_Data1`, `face_data2`, `face_data3`, `face_data4`, `face_data5"& _ 
                "`, `face_data6`, `face_data7`, `face_data8`, `face_data9`, `face_data10`, `face_"& _ 
                "data11`, `face_data12`, `face_data13`, `face_data14`, `face_data15`, `face_data1"& _ 
                "6`, `face_data17`, `face_data18`, `Template_Tw`, `VerifyMode`, `Template_Face`, "& _ 
                "`Ultra800FId`, `DeviceType`, `LeftEye`, `RightEye` FROM `fptable`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.fptable1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.fptable1DataTable) As Integer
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
