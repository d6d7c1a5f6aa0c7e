Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    Partial Public Class PAY_TEMP1TableAdapter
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
            tableMapping.DataSetTable = "PAY_TEMP1"
            tableMapping.ColumnMappings.Add("PAYCODE", "PAYCODE")
            tableMapping.ColumnMappings.Add("VBASIC", "VBASIC")
            tableMapping.ColumnMappings.Add("VSALARY", "VSALARY")
            tableMapping.ColumnMappings.Add("VDA_RATE", "VDA_RATE")
            tableMapping.ColumnMappings.Add("VDA_F", "VDA_F")
            tableMapping.ColumnMappings.Add("VDA_AMT", "VDA_AMT")
            tableMapping.ColumnMappings.Add("VMED_RATE", "VMED_RATE")
            tableMapping.ColumnMappings.Add("VMED_F", "VMED_F")
            tableMapping.ColumnMappings.Add("VMED_AMT", "VMED_AMT")
            tableMapping.ColumnMappings.Add("VCONV_RATE", "VCONV_RATE")
            tableMapping.ColumnMappings.Add("VCONV_F", "VCONV_F")
            tableMapping.ColumnMappings.Add("VCONV_AMT", "VCONV_AMT")
            tableMapping.ColumnMappings.Add("VHRA_RATE", "VHRA_RATE")
            tableMapping.ColumnMappings.Add("VHRA_F", "VHRA_F")
            tableMapping.ColumnMappings.Add("VHRA_AMT", "VHRA_AMT")
            tableMapping.ColumnMappings.Add("VOT", "VOT")
            tableMapping.ColumnMappings.Add("VOT_RATE", "VOT_RATE")
            tableMapping.ColumnMappings.Add("VOT_FLAG", "VOT_FLAG")
            tableMapping.ColumnMappings.Add("VOT_AMT", "VOT_AMT")
            tableMapping.ColumnMappings.Add("VI_1", "VI_1")
            tableMapping.ColumnMappings.Add("VIT_1", "VIT_1")
            tableMapping.ColumnMappings.Add("VI_1_AMT", "VI_1_AMT")
            tableMapping.ColumnMappings.Add("VI_2", "VI_2")
            tableMapping.ColumnMappings.Add("VIT_2", "VIT_2")
            tableMapping.ColumnMappings.Add("VI_2_AMT", "VI_2_AMT")
            tableMapping.ColumnMappings.Add("VI_3", "VI_3")
            tableMapping.ColumnMappings.Add("VIT_3", "VIT_3")
            tableMapping.ColumnMappings.Add("VI_3_AMT", "VI_3_AMT")
            tableMapping.ColumnMappings.Add("VI_4", "VI_4")
            tableMapping.ColumnMappings.Add("VIT_4", "VIT_4")
            tableMapping.ColumnMappings.Add("VI_4_AMT", "VI_4_AMT")
            tableMapping.ColumnMappings.Add("VI_5", "VI_5")
            tableMapping.ColumnMappings.Add("VIT_5", "VIT_5")
            tableMapping.ColumnMappings.Add("VI_5_AMT", "VI_5_AMT")
            tableMapping.ColumnMappings.Add("VI_6", "VI_6")
            tableMapping.ColumnMappings.Add("VIT_6", "VIT_6")
            tableMapping.ColumnMappings.Add("VI_6_AMT", "VI_6_AMT")
            tableMapping.ColumnMappings.Add("VI_7", "VI_7")
            tableMapping.ColumnMappings.Add("VIT_7", "VIT_7")
            tableMapping.ColumnMappings.Add("VI_7_AMT", "VI_7_AMT")
            tableMapping.ColumnMappings.Add("VI_8", "VI_8")
            tableMapping.ColumnMappings.Add("VIT_8", "VIT_8")
            tableMapping.ColumnMappings.Add("VI_8_AMT", "VI_8_AMT")
            tableMapping.ColumnMappings.Add("VI_9", "VI_9")
            tableMapping.ColumnMappings.Add("VIT_9", "VIT_9")
            tableMapping.ColumnMappings.Add("VI_9_AMT", "VI_9_AMT")
            tableMapping.ColumnMappings.Add("VI_10", "VI_10")
            tableMapping.ColumnMappings.Add("VIT_10", "VIT_10")
            tableMapping.ColumnMappings.Add("VI_10_AMT", "VI_10_AMT")
            tableMapping.ColumnMappings.Add("PF_ALLOWED", "PF_ALLOWED")
            tableMapping.ColumnMappings.Add("ESI_ALLOWED", "ESI_ALLOWED")
            tableMapping.ColumnMappings.Add("VPF_ALLOWED", "VPF_ALLOWED")
            tableMapping.ColumnMappings.Add("PROF_TAX_ALLOWED", "PROF_TAX_ALLOWED")
            tableMapping.ColumnMappings.Add("PROF_TAX_AMT", "PROF_TAX_AMT")
            tableMapping.ColumnMappings.Add("VPF_AMT", "VPF_AMT")
            tableMapping.ColumnMappings.Add("VVPF_AMT", "VVPF_AMT")
            tableMapping.ColumnMappings.Add("VEPF_AMT", "VEPF_AMT")
            tableMapping.ColumnMappings.Add("VFPF_AMT", "VFPF_AMT")
            tableMapping.ColumnMappings.Add("VESI_AMT", "VESI_AMT")
            tableMapping.ColumnMappings.Add("VTDS_RATE", "VTDS_RATE")
            tableMapping.ColumnMappings.Add("VTDS_F", "VTDS_F")
            tableMapping.ColumnMappings.Add("VTDS_AMT", "VTDS_AMT")
            tableMapping.ColumnMappings.Add("VDT_1", "VDT_1")
            tableMapping.ColumnMappings.Add("VD_1", "VD_1")
            tableMapping.ColumnMappings.Add("VD_1_AMT", "VD_1_AMT")
            tableMapping.ColumnMappings.Add("VDT_2", "VDT_2")
            tableMapping.ColumnMappings.Add("VD_2", "VD_2")
            tableMapping.ColumnMappings.Add("VD_2_AMT", "VD_2_AMT")
            tableMapping.ColumnMappings.Add("VDT_3", "VDT_3")
            tableMapping.ColumnMappings.Add("VD_3", "VD_3")
            tableMapping.ColumnMappings.Add("VD_3_AMT", "VD_3_AMT")
            tableMapping.ColumnMappings.Add("VDT_4", "VDT_4")
            tableMapping.ColumnMappings.Add("VD_4", "VD_4")
            tableMapping.ColumnMappings.Add("VD_4_AMT", "VD_4_AMT")
            tableMapping.ColumnMappings.Add("VDT_5", "VDT_5")
            tableMapping.ColumnMappings.Add("VD_5", "VD_5")
            tableMapping.ColumnMappings.Add("VD_5_AMT", "VD_5_AMT")
            tableMapping.ColumnMappings.Add("VDT_6", "VDT_6")
            tableMapping.ColumnMappings.Add("VD_6", "VD_6")
            tableMapping.ColumnMappings.Add("VD_6_AMT", "VD_6_AMT")
            tableMapping.ColumnMappings.Add("VDT_7", "VDT_7")
            tableMapping.ColumnMappings.Add("VD_7", "VD_7")
            tableMapping.ColumnMappings.Add("VD_7_AMT", "VD_7_AMT")
            tableMapping.ColumnMappings.Add("VDT_8", "VDT_8")
            tableMapping.ColumnMappings.Add("VD_8", "VD_8")
            tableMapping.ColumnMappings.Add("VD_8_AMT", "VD_8_AMT")
            tableMapping.ColumnMappings.Add("VDT_9", "VDT_9")
            tableMapping.ColumnMappings.Add("VD_9", "VD_9")
            tableMapping.ColumnMappings.Add("VD_9_AMT", "VD_9_AMT")
            tableMapping.ColumnMappings.Add("VDT_10", "VDT_10")
            tableMapping.ColumnMappings.Add("VD_10", "VD_10")
            tableMapping.ColumnMappings.Add("VD_10_AMT", "VD_10_AMT")
            tableMapping.ColumnMappings.Add("VFINE", "VFINE")
            tableMapping.ColumnMappings.Add("VADVANCE", "VADVANCE")
            tableMapping.ColumnMappings.Add("VPRE", "VPRE")
            tableMapping.ColumnMappings.Add("VABS", "VABS")
            tableMapping.ColumnMappings.Add("VHLD", "VHLD")
            tableMapping.ColumnMappings.Add("VWO", "VWO")
            tableMapping.ColumnMappings.Add("VCL", "VCL")
            tableMapping.ColumnMappings.Add("VSL", "VSL")
            tableMapping.ColumnMappings.Add("VPL_EL", "VPL_EL")
            tableMapping.ColumnMappings.Add("VOTHER_LV", "VOTHER_LV")
            tableMapping.ColumnMappings.Add("VLEAVE", "VLEAVE")
            tableMapping.ColumnMappings.Add("VTDAYS", "VTDAYS")
            tableMapping.ColumnMappings.Add("VTOTAL_DAY", "VTOTAL_DAY")
            tableMapping.ColumnMappings.Add("VLATE", "VLATE")
            tableMapping.ColumnMappings.Add("VT_LATE", "VT_LATE")
            tableMapping.ColumnMappings.Add("VEARLY", "VEARLY")
            tableMapping.ColumnMappings.Add("VT_EARLY", "VT_EARLY")
            tableMapping.ColumnMappings.Add("MON_YEAR", "MON_YEAR")
            tableMapping.ColumnMappings.Add("AMTONPF", "AMTONPF")
            tableMapping.ColumnMappings.Add("AMTONVPF", "AMTONVPF")
            tableMapping.ColumnMappings.Add("AMTONESI", "AMTONESI")
            tableMapping.ColumnMappings.Add("ESIONOT", "ESIONOT")
            tableMapping.ColumnMappings.Add("VDES_1", "VDES_1")
            tableMapping.ColumnMappings.Add("VDES_2", "VDES_2")
            tableMapping.ColumnMappings.Add("VDES_3", "VDES_3")
            tableMapping.ColumnMappings.Add("VDES_4", "VDES_4")
            tableMapping.ColumnMappings.Add("VDES_5", "VDES_5")
            tableMapping.ColumnMappings.Add("VDES_6", "VDES_6")
            tableMapping.ColumnMappings.Add("VDES_7", "VDES_7")
            tableMapping.ColumnMappings.Add("VDES_8", "VDES_8")
            tableMapping.ColumnMappings.Add("VDES_9", "VDES_9")
            tableMapping.ColumnMappings.Add("VDES_10", "VDES_10")
            tableMapping.ColumnMappings.Add("VIES_1", "VIES_1")
            tableMapping.ColumnMappings.Add("VIES_2", "VIES_2")
            tableMapping.ColumnMappings.Add("VIES_3", "VIES_3")
            tableMapping.ColumnMappings.Add("VIES_4", "VIES_4")
            tableMapping.ColumnMappings.Add("VIES_5", "VIES_5")
            tableMapping.ColumnMappings.Add("VIES_6", "VIES_6")
            tableMapping.ColumnMappings.Add("VIES_7", "VIES_7")
            tableMapping.ColumnMappings.Add("VIES_8", "VIES_8")
            tableMapping.ColumnMappings.Add("VIES_9", "VIES_9")
            tableMapping.ColumnMappings.Add("VIES_10", "VIES_10")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `PAY_TEMP1` WHERE ((`PAYCODE` = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `PAY_TEMP1` (`PAYCODE`, `VBASIC`, `VSALARY`, `VDA_RATE`, `VDA_F`, `V"& _ 
                "DA_AMT`, `VMED_RATE`, `VMED_F`, `VMED_AMT`, `VCONV_RATE`, `VCONV_F`, `VCONV_AMT`"& _ 
                ", `VHRA_RATE`, `VHRA_F`, `VHRA_AMT`, `VOT`, `VOT_RATE`, `VOT_FLAG`, `VOT_AMT`, `"& _ 
                "VI_1`, `VIT_1`, `VI_1_AMT`, `VI_2`, `VIT_2`, `VI_2_AMT`, `VI_3`, `VIT_3`, `VI_3_"& _ 
                "AMT`, `VI_4`, `VIT_4`, `VI_4_AMT`, `VI_5`, `VIT_5`, `VI_5_AMT`, `VI_6`, `VIT_6`,"& _ 
                " `VI_6_AMT`, `VI_7`, `VIT_7`, `VI_7_AMT`, `VI_8`, `VIT_8`, `VI_8_AMT`, `VI_9`, `"& _ 
                "VIT_9`, `VI_9_AMT`, `VI_10`, `VIT_10`, `VI_10_AMT`, `PF_ALLOWED`, `ESI_ALLOWED`,"& _ 
                " `VPF_ALLOWED`, `PROF_TAX_ALLOWED`, `PROF_TAX_AMT`, `VPF_AMT`, `VVPF_AMT`, `VEPF"& _ 
                "_AMT`, `VFPF_AMT`, `VESI_AMT`, `VTDS_RATE`, `VTDS_F`, `VTDS_AMT`, `VDT_1`, `VD_1"& _ 
                "`, `VD_1_AMT`, `VDT_2`, `VD_2`, `VD_2_AMT`, `VDT_3`, `VD_3`, `VD_3_AMT`, `VDT_4`"& _ 
                ", `VD_4`, `VD_4_AMT`, `VDT_5`, `VD_5`, `VD_5_AMT`, `VDT_6`, `VD_6`, `VD_6_AMT`, "& _ 
                "`VDT_7`, `VD_7`, `VD_7_AMT`, `VDT_8`, `VD_8`, `VD_8_AMT`, `VDT_9`, `VD_9`, `VD_9"& _ 
                "_AMT`, `VDT_10`, `VD_10`, `VD_10_AMT`, `VFINE`, `VADVANCE`, `VPRE`, `VABS`, `VHL"& _ 
                "D`, `VWO`, `VCL`, `VSL`, `VPL_EL`, `VOTHER_LV`, `VLEAVE`, `VTDAYS`, `VTOTAL_DAY`"& _ 
                ", `VLATE`, `VT_LATE`, `VEARLY`, `VT_EARLY`, `MON_YEAR`, `AMTONPF`, `AMTONVPF`, `"& _ 
                "AMTONESI`, `ESIONOT`, `VDES_1`, `VDES_2`, `VDES_3`, `VDES_4`, `VDES_5`, `VDES_6`"& _ 
                ", `VDES_7`, `VDES_8`, `VDES_9`, `VDES_10`, `VIES_1`, `VIES_2`, `VIES_3`, `VIES_4"& _ 
                "`, `VIES_5`, `VIES_6`, `VIES_7`, `VIES_8`, `VIES_9`, `VIES_10`) VALUES (?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, "& _ 
                "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,"& _ 
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.InsertCommand.Parameters.Add("VBASIC", Global.System.Data.OleDb.OleDbType.[Double], 0, "VBASIC")
            Me._adapter.InsertCommand.Parameters.Add("VSALARY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VSALARY")
            Me._adapter.InsertCommand.Parameters.Add("VDA_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VDA_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VDA_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDA_F")
            Me._adapter.InsertCommand.Parameters.Add("VDA_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VDA_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VMED_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VMED_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VMED_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VMED_F")
            Me._adapter.InsertCommand.Parameters.Add("VMED_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VMED_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VCONV_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCONV_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VCONV_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCONV_F")
            Me._adapter.InsertCommand.Parameters.Add("VCONV_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCONV_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VHRA_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHRA_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VHRA_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VHRA_F")
            Me._adapter.InsertCommand.Parameters.Add("VHRA_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHRA_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VOT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT")
            Me._adapter.InsertCommand.Parameters.Add("VOT_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VOT_FLAG", Global.System.Data.OleDb.OleDbType.WChar, 0, "VOT_FLAG")
            Me._adapter.InsertCommand.Parameters.Add("VOT_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_1", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_1")
            Me._adapter.InsertCommand.Parameters.Add("VIT_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_1")
            Me._adapter.InsertCommand.Parameters.Add("VI_1_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_1_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_2", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_2")
            Me._adapter.InsertCommand.Parameters.Add("VIT_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_2")
            Me._adapter.InsertCommand.Parameters.Add("VI_2_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_2_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_3", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_3")
            Me._adapter.InsertCommand.Parameters.Add("VIT_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_3")
            Me._adapter.InsertCommand.Parameters.Add("VI_3_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_3_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_4", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_4")
            Me._adapter.InsertCommand.Parameters.Add("VIT_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_4")
            Me._adapter.InsertCommand.Parameters.Add("VI_4_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_4_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_5", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_5")
            Me._adapter.InsertCommand.Parameters.Add("VIT_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_5")
            Me._adapter.InsertCommand.Parameters.Add("VI_5_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_5_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_6", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_6")
            Me._adapter.InsertCommand.Parameters.Add("VIT_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_6")
            Me._adapter.InsertCommand.Parameters.Add("VI_6_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_6_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_7", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_7")
            Me._adapter.InsertCommand.Parameters.Add("VIT_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_7")
            Me._adapter.InsertCommand.Parameters.Add("VI_7_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_7_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_8", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_8")
            Me._adapter.InsertCommand.Parameters.Add("VIT_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_8")
            Me._adapter.InsertCommand.Parameters.Add("VI_8_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_8_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_9", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_9")
            Me._adapter.InsertCommand.Parameters.Add("VIT_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_9")
            Me._adapter.InsertCommand.Parameters.Add("VI_9_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_9_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VI_10", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_10")
            Me._adapter.InsertCommand.Parameters.Add("VIT_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_10")
            Me._adapter.InsertCommand.Parameters.Add("VI_10_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_10_AMT")
            Me._adapter.InsertCommand.Parameters.Add("PF_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "PF_ALLOWED")
            Me._adapter.InsertCommand.Parameters.Add("ESI_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ESI_ALLOWED")
            Me._adapter.InsertCommand.Parameters.Add("VPF_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "VPF_ALLOWED")
            Me._adapter.InsertCommand.Parameters.Add("PROF_TAX_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "PROF_TAX_ALLOWED")
            Me._adapter.InsertCommand.Parameters.Add("PROF_TAX_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "PROF_TAX_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPF_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VVPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VVPF_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VEPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VEPF_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VFPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VFPF_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VESI_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VESI_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VTDS_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDS_RATE")
            Me._adapter.InsertCommand.Parameters.Add("VTDS_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VTDS_F")
            Me._adapter.InsertCommand.Parameters.Add("VTDS_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDS_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_1")
            Me._adapter.InsertCommand.Parameters.Add("VD_1", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_1")
            Me._adapter.InsertCommand.Parameters.Add("VD_1_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_1_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_2")
            Me._adapter.InsertCommand.Parameters.Add("VD_2", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_2")
            Me._adapter.InsertCommand.Parameters.Add("VD_2_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_2_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_3")
            Me._adapter.InsertCommand.Parameters.Add("VD_3", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_3")
            Me._adapter.InsertCommand.Parameters.Add("VD_3_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_3_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_4")
            Me._adapter.InsertCommand.Parameters.Add("VD_4", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_4")
            Me._adapter.InsertCommand.Parameters.Add("VD_4_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_4_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_5")
            Me._adapter.InsertCommand.Parameters.Add("VD_5", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_5")
            Me._adapter.InsertCommand.Parameters.Add("VD_5_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_5_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_6")
            Me._adapter.InsertCommand.Parameters.Add("VD_6", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_6")
            Me._adapter.InsertCommand.Parameters.Add("VD_6_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_6_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_7")
            Me._adapter.InsertCommand.Parameters.Add("VD_7", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_7")
            Me._adapter.InsertCommand.Parameters.Add("VD_7_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_7_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_8")
            Me._adapter.InsertCommand.Parameters.Add("VD_8", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_8")
            Me._adapter.InsertCommand.Parameters.Add("VD_8_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_8_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_9")
            Me._adapter.InsertCommand.Parameters.Add("VD_9", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_9")
            Me._adapter.InsertCommand.Parameters.Add("VD_9_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_9_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VDT_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_10")
            Me._adapter.InsertCommand.Parameters.Add("VD_10", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_10")
            Me._adapter.InsertCommand.Parameters.Add("VD_10_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_10_AMT")
            Me._adapter.InsertCommand.Parameters.Add("VFINE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VFINE")
            Me._adapter.InsertCommand.Parameters.Add("VADVANCE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VADVANCE")
            Me._adapter.InsertCommand.Parameters.Add("VPRE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPRE")
            Me._adapter.InsertCommand.Parameters.Add("VABS", Global.System.Data.OleDb.OleDbType.[Double], 0, "VABS")
            Me._adapter.InsertCommand.Parameters.Add("VHLD", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHLD")
            Me._adapter.InsertCommand.Parameters.Add("VWO", Global.System.Data.OleDb.OleDbType.[Double], 0, "VWO")
            Me._adapter.InsertCommand.Parameters.Add("VCL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCL")
            Me._adapter.InsertCommand.Parameters.Add("VSL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VSL")
            Me._adapter.InsertCommand.Parameters.Add("VPL_EL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPL_EL")
            Me._adapter.InsertCommand.Parameters.Add("VOTHER_LV", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOTHER_LV")
            Me._adapter.InsertCommand.Parameters.Add("VLEAVE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VLEAVE")
            Me._adapter.InsertCommand.Parameters.Add("VTDAYS", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDAYS")
            Me._adapter.InsertCommand.Parameters.Add("VTOTAL_DAY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTOTAL_DAY")
            Me._adapter.InsertCommand.Parameters.Add("VLATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VLATE")
            Me._adapter.InsertCommand.Parameters.Add("VT_LATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VT_LATE")
            Me._adapter.InsertCommand.Parameters.Add("VEARLY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VEARLY")
            Me._adapter.InsertCommand.Parameters.Add("VT_EARLY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VT_EARLY")
            Me._adapter.InsertCommand.Parameters.Add("MON_YEAR", Global.System.Data.OleDb.OleDbType.[Date], 0, "MON_YEAR")
            Me._adapter.InsertCommand.Parameters.Add("AMTONPF", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONPF")
            Me._adapter.InsertCommand.Parameters.Add("AMTONVPF", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONVPF")
            Me._adapter.InsertCommand.Parameters.Add("AMTONESI", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONESI")
            Me._adapter.InsertCommand.Parameters.Add("ESIONOT", Global.System.Data.OleDb.OleDbType.[Double], 0, "ESIONOT")
            Me._adapter.InsertCommand.Parameters.Add("VDES_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_1")
            Me._adapter.InsertCommand.Parameters.Add("VDES_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_2")
            Me._adapter.InsertCommand.Parameters.Add("VDES_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_3")
            Me._adapter.InsertCommand.Parameters.Add("VDES_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_4")
            Me._adapter.InsertCommand.Parameters.Add("VDES_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_5")
            Me._adapter.InsertCommand.Parameters.Add("VDES_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_6")
            Me._adapter.InsertCommand.Parameters.Add("VDES_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_7")
            Me._adapter.InsertCommand.Parameters.Add("VDES_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_8")
            Me._adapter.InsertCommand.Parameters.Add("VDES_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_9")
            Me._adapter.InsertCommand.Parameters.Add("VDES_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_10")
            Me._adapter.InsertCommand.Parameters.Add("VIES_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_1")
            Me._adapter.InsertCommand.Parameters.Add("VIES_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_2")
            Me._adapter.InsertCommand.Parameters.Add("VIES_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_3")
            Me._adapter.InsertCommand.Parameters.Add("VIES_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_4")
            Me._adapter.InsertCommand.Parameters.Add("VIES_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_5")
            Me._adapter.InsertCommand.Parameters.Add("VIES_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_6")
            Me._adapter.InsertCommand.Parameters.Add("VIES_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_7")
            Me._adapter.InsertCommand.Parameters.Add("VIES_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_8")
            Me._adapter.InsertCommand.Parameters.Add("VIES_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_9")
            Me._adapter.InsertCommand.Parameters.Add("VIES_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_10")
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `PAY_TEMP1` SET `PAYCODE` = ?, `VBASIC` = ?, `VSALARY` = ?, `VDA_RATE` = "& _ 
                "?, `VDA_F` = ?, `VDA_AMT` = ?, `VMED_RATE` = ?, `VMED_F` = ?, `VMED_AMT` = ?, `V"& _ 
                "CONV_RATE` = ?, `VCONV_F` = ?, `VCONV_AMT` = ?, `VHRA_RATE` = ?, `VHRA_F` = ?, `"& _ 
                "VHRA_AMT` = ?, `VOT` = ?, `VOT_RATE` = ?, `VOT_FLAG` = ?, `VOT_AMT` = ?, `VI_1` "& _ 
                "= ?, `VIT_1` = ?, `VI_1_AMT` = ?, `VI_2` = ?, `VIT_2` = ?, `VI_2_AMT` = ?, `VI_3"& _ 
                "` = ?, `VIT_3` = ?, `VI_3_AMT` = ?, `VI_4` = ?, `VIT_4` = ?, `VI_4_AMT` = ?, `VI"& _ 
                "_5` = ?, `VIT_5` = ?, `VI_5_AMT` = ?, `VI_6` = ?, `VIT_6` = ?, `VI_6_AMT` = ?, `"& _ 
                "VI_7` = ?, `VIT_7` = ?, `VI_7_AMT` = ?, `VI_8` = ?, `VIT_8` = ?, `VI_8_AMT` = ?,"& _ 
                " `VI_9` = ?, `VIT_9` = ?, `VI_9_AMT` = ?, `VI_10` = ?, `VIT_10` = ?, `VI_10_AMT`"& _ 
                " = ?, `PF_ALLOWED` = ?, `ESI_ALLOWED` = ?, `VPF_ALLOWED` = ?, `PROF_TAX_ALLOWED`"& _ 
                " = ?, `PROF_TAX_AMT` = ?, `VPF_AMT` = ?, `VVPF_AMT` = ?, `VEPF_AMT` = ?, `VFPF_A"& _ 
                "MT` = ?, `VESI_AMT` = ?, `VTDS_RATE` = ?, `VTDS_F` = ?, `VTDS_AMT` = ?, `VDT_1` "& _ 
                "= ?, `VD_1` = ?, `VD_1_AMT` = ?, `VDT_2` = ?, `VD_2` = ?, `VD_2_AMT` = ?, `VDT_3"& _ 
                "` = ?, `VD_3` = ?, `VD_3_AMT` = ?, `VDT_4` = ?, `VD_4` = ?, `VD_4_AMT` = ?, `VDT"& _ 
                "_5` = ?, `VD_5` = ?, `VD_5_AMT` = ?, `VDT_6` = ?, `VD_6` = ?, `VD_6_AMT` = ?, `V"& _ 
                "DT_7` = ?, `VD_7` = ?, `VD_7_AMT` = ?, `VDT_8` = ?, `VD_8` = ?, `VD_8_AMT` = ?, "& _ 
                "`VDT_9` = ?, `VD_9` = ?, `VD_9_AMT` = ?, `VDT_10` = ?, `VD_10` = ?, `VD_10_AMT` "& _ 
                "= ?, `VFINE` = ?, `VADVANCE` = ?, `VPRE` = ?, `VABS` = ?, `VHLD` = ?, `VWO` = ?,"& _ 
                " `VCL` = ?, `VSL` = ?, `VPL_EL` = ?, `VOTHER_LV` = ?, `VLEAVE` = ?, `VTDAYS` = ?"& _ 
                ", `VTOTAL_DAY` = ?, `VLATE` = ?, `VT_LATE` = ?, `VEARLY` = ?, `VT_EARLY` = ?, `M"& _ 
                "ON_YEAR` = ?, `AMTONPF` = ?, `AMTONVPF` = ?, `AMTONESI` = ?, `ESIONOT` = ?, `VDE"& _ 
                "S_1` = ?, `VDES_2` = ?, `VDES_3` = ?, `VDES_4` = ?, `VDES_5` = ?, `VDES_6` = ?, "& _ 
                "`VDES_7` = ?, `VDES_8` = ?, `VDES_9` = ?, `VDES_10` = ?, `VIES_1` = ?, `VIES_2` "& _ 
                "= ?, `VIES_3` = ?, `VIES_4` = ?, `VIES_5` = ?, `VIES_6` = ?, `VIES_7` = ?, `VIES"& _ 
                "_8` = ?, `VIES_9` = ?, `VIES_10` = ? WHERE ((`PAYCODE` = ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add("PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, "PAYCODE")
            Me._adapter.UpdateCommand.Parameters.Add("VBASIC", Global.System.Data.OleDb.OleDbType.[Double], 0, "VBASIC")
            Me._adapter.UpdateCommand.Parameters.Add("VSALARY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VSALARY")
            Me._adapter.UpdateCommand.Parameters.Add("VDA_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VDA_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VDA_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDA_F")
            Me._adapter.UpdateCommand.Parameters.Add("VDA_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VDA_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VMED_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VMED_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VMED_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VMED_F")
            Me._adapter.UpdateCommand.Parameters.Add("VMED_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VMED_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VCONV_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCONV_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VCONV_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VCONV_F")
            Me._adapter.UpdateCommand.Parameters.Add("VCONV_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCONV_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VHRA_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHRA_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VHRA_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VHRA_F")
            Me._adapter.UpdateCommand.Parameters.Add("VHRA_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHRA_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VOT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT")
            Me._adapter.UpdateCommand.Parameters.Add("VOT_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VOT_FLAG", Global.System.Data.OleDb.OleDbType.WChar, 0, "VOT_FLAG")
            Me._adapter.UpdateCommand.Parameters.Add("VOT_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOT_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_1", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_1")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_1")
            Me._adapter.UpdateCommand.Parameters.Add("VI_1_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_1_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_2", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_2")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_2")
            Me._adapter.UpdateCommand.Parameters.Add("VI_2_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_2_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_3", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_3")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_3")
            Me._adapter.UpdateCommand.Parameters.Add("VI_3_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_3_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_4", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_4")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_4")
            Me._adapter.UpdateCommand.Parameters.Add("VI_4_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_4_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_5", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_5")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_5")
            Me._adapter.UpdateCommand.Parameters.Add("VI_5_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_5_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_6", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_6")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_6")
            Me._adapter.UpdateCommand.Parameters.Add("VI_6_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_6_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_7", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_7")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_7")
            Me._adapter.UpdateCommand.Parameters.Add("VI_7_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_7_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_8", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_8")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_8")
            Me._adapter.UpdateCommand.Parameters.Add("VI_8_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_8_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_9", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_9")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_9")
            Me._adapter.UpdateCommand.Parameters.Add("VI_9_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_9_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VI_10", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_10")
            Me._adapter.UpdateCommand.Parameters.Add("VIT_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIT_10")
            Me._adapter.UpdateCommand.Parameters.Add("VI_10_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VI_10_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("PF_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "PF_ALLOWED")
            Me._adapter.UpdateCommand.Parameters.Add("ESI_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "ESI_ALLOWED")
            Me._adapter.UpdateCommand.Parameters.Add("VPF_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "VPF_ALLOWED")
            Me._adapter.UpdateCommand.Parameters.Add("PROF_TAX_ALLOWED", Global.System.Data.OleDb.OleDbType.WChar, 0, "PROF_TAX_ALLOWED")
            Me._adapter.UpdateCommand.Parameters.Add("PROF_TAX_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "PROF_TAX_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPF_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VVPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VVPF_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VEPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VEPF_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VFPF_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VFPF_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VESI_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VESI_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VTDS_RATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDS_RATE")
            Me._adapter.UpdateCommand.Parameters.Add("VTDS_F", Global.System.Data.OleDb.OleDbType.WChar, 0, "VTDS_F")
            Me._adapter.UpdateCommand.Parameters.Add("VTDS_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDS_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_1")
            Me._adapter.UpdateCommand.Parameters.Add("VD_1", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_1")
            Me._adapter.UpdateCommand.Parameters.Add("VD_1_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_1_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_2")
            Me._adapter.UpdateCommand.Parameters.Add("VD_2", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_2")
            Me._adapter.UpdateCommand.Parameters.Add("VD_2_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_2_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_3")
            Me._adapter.UpdateCommand.Parameters.Add("VD_3", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_3")
            Me._adapter.UpdateCommand.Parameters.Add("VD_3_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_3_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_4")
            Me._adapter.UpdateCommand.Parameters.Add("VD_4", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_4")
            Me._adapter.UpdateCommand.Parameters.Add("VD_4_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_4_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_5")
            Me._adapter.UpdateCommand.Parameters.Add("VD_5", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_5")
            Me._adapter.UpdateCommand.Parameters.Add("VD_5_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_5_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_6")
            Me._adapter.UpdateCommand.Parameters.Add("VD_6", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_6")
            Me._adapter.UpdateCommand.Parameters.Add("VD_6_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_6_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_7")
            Me._adapter.UpdateCommand.Parameters.Add("VD_7", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_7")
            Me._adapter.UpdateCommand.Parameters.Add("VD_7_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_7_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_8")
            Me._adapter.UpdateCommand.Parameters.Add("VD_8", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_8")
            Me._adapter.UpdateCommand.Parameters.Add("VD_8_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_8_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_9")
            Me._adapter.UpdateCommand.Parameters.Add("VD_9", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_9")
            Me._adapter.UpdateCommand.Parameters.Add("VD_9_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_9_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VDT_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDT_10")
            Me._adapter.UpdateCommand.Parameters.Add("VD_10", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_10")
            Me._adapter.UpdateCommand.Parameters.Add("VD_10_AMT", Global.System.Data.OleDb.OleDbType.[Double], 0, "VD_10_AMT")
            Me._adapter.UpdateCommand.Parameters.Add("VFINE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VFINE")
            Me._adapter.UpdateCommand.Parameters.Add("VADVANCE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VADVANCE")
            Me._adapter.UpdateCommand.Parameters.Add("VPRE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPRE")
            Me._adapter.UpdateCommand.Parameters.Add("VABS", Global.System.Data.OleDb.OleDbType.[Double], 0, "VABS")
            Me._adapter.UpdateCommand.Parameters.Add("VHLD", Global.System.Data.OleDb.OleDbType.[Double], 0, "VHLD")
            Me._adapter.UpdateCommand.Parameters.Add("VWO", Global.System.Data.OleDb.OleDbType.[Double], 0, "VWO")
            Me._adapter.UpdateCommand.Parameters.Add("VCL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VCL")
            Me._adapter.UpdateCommand.Parameters.Add("VSL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VSL")
            Me._adapter.UpdateCommand.Parameters.Add("VPL_EL", Global.System.Data.OleDb.OleDbType.[Double], 0, "VPL_EL")
            Me._adapter.UpdateCommand.Parameters.Add("VOTHER_LV", Global.System.Data.OleDb.OleDbType.[Double], 0, "VOTHER_LV")
            Me._adapter.UpdateCommand.Parameters.Add("VLEAVE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VLEAVE")
            Me._adapter.UpdateCommand.Parameters.Add("VTDAYS", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTDAYS")
            Me._adapter.UpdateCommand.Parameters.Add("VTOTAL_DAY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VTOTAL_DAY")
            Me._adapter.UpdateCommand.Parameters.Add("VLATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VLATE")
            Me._adapter.UpdateCommand.Parameters.Add("VT_LATE", Global.System.Data.OleDb.OleDbType.[Double], 0, "VT_LATE")
            Me._adapter.UpdateCommand.Parameters.Add("VEARLY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VEARLY")
            Me._adapter.UpdateCommand.Parameters.Add("VT_EARLY", Global.System.Data.OleDb.OleDbType.[Double], 0, "VT_EARLY")
            Me._adapter.UpdateCommand.Parameters.Add("MON_YEAR", Global.System.Data.OleDb.OleDbType.[Date], 0, "MON_YEAR")
            Me._adapter.UpdateCommand.Parameters.Add("AMTONPF", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONPF")
            Me._adapter.UpdateCommand.Parameters.Add("AMTONVPF", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONVPF")
            Me._adapter.UpdateCommand.Parameters.Add("AMTONESI", Global.System.Data.OleDb.OleDbType.[Double], 0, "AMTONESI")
            Me._adapter.UpdateCommand.Parameters.Add("ESIONOT", Global.System.Data.OleDb.OleDbType.[Double], 0, "ESIONOT")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_1")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_2")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_3")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_4")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_5")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_6")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_7")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_8")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_9")
            Me._adapter.UpdateCommand.Parameters.Add("VDES_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VDES_10")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_1", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_1")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_2", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_2")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_3", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_3")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_4", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_4")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_5", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_5")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_6", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_6")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_7", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_7")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_8", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_8")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_9", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_9")
            Me._adapter.UpdateCommand.Parameters.Add("VIES_10", Global.System.Data.OleDb.OleDbType.WChar, 0, "VIES_10")
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_PAYCODE", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "PAYCODE", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.dralaVia.My.MySettings.Default.TimeWatchConnectionStringAccess
        End Sub

        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `PAYCODE`, `VBASIC`, `VSALARY`, `VDA_RATE`, `VDA_F`, `VDA_AMT`, `VMED_RAT"& _ 
                "E`, `VMED_F`, `VMED_AMT`, `VCONV_RATE`, `VCONV_F`, `VCONV_AMT`, `VHRA_RATE`, `VH"& _ 
                "RA_F`, `VHRA_AMT`, `VOT`, `VOT_RATE`, `VOT_FLAG`, `VOT_AMT`, `VI_1`, `VIT_1`, `V"& _ 
                "I_1_AMT`, `VI_2`, `VIT_2`, `VI_2_AMT`, `VI_3`, `VIT_3`, `VI_3_AMT`, `VI_4`, `VIT"& _ 
                "_4`, `VI_4_AMT`, `VI_5`, `VIT_5`, `VI_5_AMT`, `VI_6`, `VIT_6`, `VI_6_AMT`, `VI_7"& _ 
                "`, `VIT_7`, `VI_7_AMT`, `VI_8`, `VIT_8`, `VI_8_AMT`, `VI_9`, `VIT_9`, `VI_9_AMT`"& _ 
                ", `VI_10`, `VIT_10`, `VI_10_AMT`, `PF_ALLOWED`, `ESI_ALLOWED`, `VPF_ALLOWED`, `P"& _ 
                "ROF_TAX_ALLOWED`, `PROF_TAX_AMT`, `VPF_AMT`, `VVPF_AMT`, `VEPF_AMT`, `VFPF_AMT`,"& _ 
                " `VESI_AMT`, `VTDS_RATE`, `VTDS_F`, `VTDS_AMT`, `VDT_1`, `VD_1`, `VD_1_AMT`, `VD"& _ 
                "T_2`, `VD_2`, `VD_2_AMT`, `VDT_3`, `VD_3`, `VD_3_AMT`, `VDT_4`, `VD_4`, `VD_4_AM"& _ 
                "T`, `VDT_5`, `VD_5`, `VD_5_AMT`, `VDT_6`, `VD_6`, `VD_6_AMT`, `VDT_7`, `VD_7`, `"& _ 
                "VD_7_AMT`, `VDT_8`, `VD_8`, `VD_8_AMT`, `VDT_9`, `VD_9`, `VD_9_AMT`, `VDT_10`, `"& _ 
                "VD_10`, `VD_10_AMT`, `VFINE`, `VADVANCE`, `VPRE`, `VABS`, `VHLD`, `VWO`, `VCL`, "& _ 
                "`VSL`, `VPL_EL`, `VOTHER_LV`, `VLEAVE`, `VTDAYS`, `VTOTAL_DAY`, `VLATE`, `VT_LAT"& _ 
                "E`, `VEARLY`, `VT_EARLY`, `MON_YEAR`, `AMTONPF`, `AMTONVPF`, `AMTONESI`, `ESIONO"& _ 
                "T`, `VDES_1`, `VDES_2`, `VDES_3`, `VDES_4`, `VDES_5`, `VDES_6`, `VDES_7`, `VDES_"& _ 
                "8`, `VDES_9`, `VDES_10`, `VIES_1`, `VIES_2`, `VIES_3`, `VIES_4`, `VIES_5`, `VIES"& _ 
                "_6`, `VIES_7`, `VIES_8`, `VIES_9`, `VIES_10` FROM `PAY_TEMP1`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.PAY_TEMP1DataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.PAY_TEMP1DataTable) As Integer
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
