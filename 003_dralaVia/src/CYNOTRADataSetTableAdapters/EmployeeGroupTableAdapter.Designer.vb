Option Strict Off
Option Explicit On

Namespace CYNOTRADataSetTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class EmployeeGroupTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.System.Data.SqlClient.SqlConnection)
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
                        CType(Me.CommandCollection(i), Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As Global.System.Data.SqlClient.SqlTransaction)
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EmployeeGroup"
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
            tableMapping.ColumnMappings.Add("TWO", "TWO")
            tableMapping.ColumnMappings.Add("LateVerification", "LateVerification")
            tableMapping.ColumnMappings.Add("EveryInterval", "EveryInterval")
            tableMapping.ColumnMappings.Add("DeductFrom", "DeductFrom")
            tableMapping.ColumnMappings.Add("FromLeave", "FromLeave")
            tableMapping.ColumnMappings.Add("FromLeave1", "FromLeave1")
            tableMapping.ColumnMappings.Add("LateDays", "LateDays")
            tableMapping.ColumnMappings.Add("DeductDay", "DeductDay")
            tableMapping.ColumnMappings.Add("MaxLateDur", "MaxLateDur")
            tableMapping.ColumnMappings.Add("LastModifiedBy", "LastModifiedBy")
            tableMapping.ColumnMappings.Add("LastModifiedDate", "LastModifiedDate")
            tableMapping.ColumnMappings.Add("ISOUTWORK", "ISOUTWORK")
            tableMapping.ColumnMappings.Add("PunchRequiredInDay", "PunchRequiredInDay")
            tableMapping.ColumnMappings.Add("SinglePunchOnly", "SinglePunchOnly")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [EmployeeGroup] WHERE (([GroupId] = @Original_GroupId) AND ([GroupName] = @Original_GroupName) AND ((@IsNull_Branch = 1 AND [Branch] IS NULL) OR ([Branch] = @Original_Branch)) AND ((@IsNull_SHIFT = 1 AND [SHIFT] IS NULL) OR ([SHIFT] = @Original_SHIFT)) AND ((@IsNull_SHIFTTYPE = 1 AND [SHIFTTYPE] IS NULL) OR ([SHIFTTYPE] = @Original_SHIFTTYPE)) AND ((@IsNull_SHIFTPATTERN = 1 AND [SHIFTPATTERN] IS NULL) OR ([SHIFTPATTERN] = @Original_SHIFTPATTERN)) AND ((@IsNull_SHIFTREMAINDAYS = 1 AND [SHIFTREMAINDAYS] IS NULL) OR ([SHIFTREMAINDAYS] = @Original_SHIFTREMAINDAYS)) AND ((@IsNull_LASTSHIFTPERFORMED = 1 AND [LASTSHIFTPERFORMED] IS NULL) OR ([LASTSHIFTPERFORMED] = @Original_LASTSHIFTPERFORMED)) AND ((@IsNull_ISAUTOSHIFT = 1 AND [ISAUTOSHIFT] IS NULL) OR ([ISAUTOSHIFT] = @Original_ISAUTOSHIFT)) AND ((@IsNull_AUTH_SHIFTS = 1 AND [AUTH_SHIFTS] IS NULL) OR ([AUTH_SHIFTS] = @Original_AUTH_SHIFTS)) AND ((@IsNull_FIRSTOFFDAY = 1 AND [FIRSTOFFDAY] IS NULL) OR ([FIRSTOFFDAY] = @Original_FIRSTOFFDAY)) AND ((@IsNull_SECONDOFFTYPE = 1 AND [SECONDOFFTYPE] IS NULL) OR ([SECONDOFFTYPE] = @Original_SECONDOFFTYPE)) AND ((@IsNull_HALFDAYSHIFT = 1 AND [HALFDAYSHIFT] IS NULL) OR ([HALFDAYSHIFT] = @Original_HALFDAYSHIFT)) AND ((@IsNull_SECONDOFFDAY = 1 AND [SECONDOFFDAY] IS NULL) OR ([SECONDOFFDAY] = @Original_SECONDOFFDAY)) AND ((@IsNull_ALTERNATE_OFF_DAYS = 1 AND [ALTERNATE_OFF_DAYS] IS NULL) OR ([ALTERNATE_OFF_DAYS] = @Original_ALTERNATE_OFF_DAYS)) AND ((@IsNull_INONLY = 1 AND [INONLY] IS NULL) OR ([INONLY] = @Original_INONLY)) AND ((@IsNull_ISPUNCHALL = 1 AND [ISPUNCHALL] IS NULL) OR ([ISPUNCHALL] = @Original_ISPUNCHALL)) AND ((@IsNull_ISOUTWORK = 1 AND [ISOUTWORK] IS NULL) OR ([ISOUTWORK] = @Original_ISOUTWORK)) AND ((@IsNull_TWO = 1 AND [TWO] IS NULL) OR ([TWO] = @Original_TWO)) AND ((@IsNull_ISTIMELOSSALLOWED = 1 AND [ISTIMELOSSALLOWED] IS NULL) OR ([ISTIMELOSSALLOWED] = @Original_ISTIMELOSSALLOWED)) AND ((@IsNull_CDAYS = 1 AND [CDAYS] IS NULL) OR ([CDAYS] = @Original_CDAYS)) AND ((@IsNull_ISROUNDTHECLOCKWORK = 1 AND [ISROUNDTHECLOCKWORK] IS NULL) OR ([ISROUNDTHECLOCKWORK] = @Original_ISROUNDTHECLOCKWORK)) AND ((@IsNull_ISOT = 1 AND [ISOT] IS NULL) OR ([ISOT] = @Original_ISOT)) AND ((@IsNull_OTRATE = 1 AND [OTRATE] IS NULL) OR ([OTRATE] = @Original_OTRATE)) AND ((@IsNull_PERMISLATEARRIVAL = 1 AND [PERMISLATEARRIVAL] IS NULL) OR ([PERMISLATEARRIVAL] = @Original_PERMISLATEARRIVAL)) AND ((@IsNull_PERMISEARLYDEPRT = 1 AND [PERMISEARLYDEPRT] IS NULL) OR ([PERMISEARLYDEPRT] = @Original_PERMISEARLYDEPRT)) AND ((@IsNull_MAXDAYMIN = 1 AND [MAXDAYMIN] IS NULL) OR ([MAXDAYMIN] = @Original_MAXDAYMIN)) AND ((@IsNull_ISOS = 1 AND [ISOS] IS NULL) OR ([ISOS] = @Original_ISOS)) AND ((@IsNull_TIME = 1 AND [TIME] IS NULL) OR ([TIME] = @Original_TIME)) AND ((@IsNull_SHORT = 1 AND [SHORT] IS NULL) OR ([SHORT] = @Original_SHORT)) AND ((@IsNull_HALF = 1 AND [HALF] IS NULL) OR ([HALF] = @Original_HALF)) AND ((@IsNull_ISHALFDAY = 1 AND [ISHALFDAY] IS NULL) OR ([ISHALFDAY] = @Original_ISHALFDAY)) AND ((@IsNull_ISSHORT = 1 AND [ISSHORT] IS NULL) OR ([ISSHORT] = @Original_ISSHORT)) AND ((@IsNull_LateVerification = 1 AND [LateVerification] IS NULL) OR ([LateVerification] = @Original_LateVerification)) AND ((@IsNull_EveryInterval = 1 AND [EveryInterval] IS NULL) OR ([EveryInterval] = @Original_EveryInterval)) AND ((@IsNull_DeductFrom = 1 AND [DeductFrom] IS NULL) OR ([DeductFrom] = @Original_DeductFrom)) AND ((@IsNull_FromLeave = 1 AND [FromLeave] IS NULL) OR ([FromLeave] = @Original_FromLeave)) AND ((@IsNull_LateDays = 1 AND [LateDays] IS NULL) OR ([LateDays] = @Original_LateDays)) AND ((@IsNull_DeductDay = 1 AND [DeductDay] IS NULL) OR ([DeductDay] = @Original_DeductDay)) AND ((@IsNull_MaxLateDur = 1 AND [MaxLateDur] IS NULL) OR ([MaxLateDur] = @Original_MaxLateDur)) AND ((@IsNull_PunchRequiredInDay = 1 AND [PunchRequiredInDay] IS NULL) OR ([PunchRequiredInDay] = @Original_PunchRequiredInDay)) AND ((@IsNull_SinglePunchOnly = 1 AND [SinglePunchOnly] IS NULL) OR ([SinglePunchOnly] = @Original_SinglePunchOnly)) AND ((@IsNull_LastModifiedDate = 1 AND [LastModifiedDate] IS NULL) OR ([LastModifiedDate] = @Original_LastModifiedDate)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GroupId", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GroupName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupName", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Branch", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Branch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTPATTERN", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTPATTERN", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISAUTOSHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISAUTOSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_AUTH_SHIFTS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AUTH_SHIFTS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FIRSTOFFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FIRSTOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SECONDOFFTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SECONDOFFTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_HALFDAYSHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_HALFDAYSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SECONDOFFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SECONDOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_INONLY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_INONLY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISPUNCHALL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISPUNCHALL", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOUTWORK", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOUTWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TWO", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TWO", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CDAYS", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_OTRATE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OTRATE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_MAXDAYMIN", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MAXDAYMIN", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISHALFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISHALFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISSHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISSHORT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LateVerification", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LateVerification", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_EveryInterval", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EveryInterval", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DeductFrom", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DeductFrom", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FromLeave", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FromLeave", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LateDays", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LateDays", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DeductDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DeductDay", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_MaxLateDur", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MaxLateDur", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LastModifiedDate", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [EmployeeGroup] ([GroupId], [GroupName], [Branch], [SHIFT], [SHIFTTYPE], [SHIFTPATTERN], [SHIFTREMAINDAYS], [LASTSHIFTPERFORMED], [ISAUTOSHIFT], [AUTH_SHIFTS], [FIRSTOFFDAY], [SECONDOFFTYPE], [HALFDAYSHIFT], [SECONDOFFDAY], [ALTERNATE_OFF_DAYS], [INONLY], [ISPUNCHALL], [ISOUTWORK], [TWO], [ISTIMELOSSALLOWED], [CDAYS], [ISROUNDTHECLOCKWORK], [ISOT], [OTRATE], [PERMISLATEARRIVAL], [PERMISEARLYDEPRT], [MAXDAYMIN], [ISOS], [TIME], [SHORT], [HALF], [ISHALFDAY], [ISSHORT], [LateVerification], [EveryInterval], [DeductFrom], [FromLeave], [LateDays], [DeductDay], [MaxLateDur], [PunchRequiredInDay], [SinglePunchOnly], [LastModifiedBy], [LastModifiedDate]) VALUES (@GroupId, @GroupName, @Branch, @SHIFT, @SHIFTTYPE, @SHIFTPATTERN, @SHIFTREMAINDAYS, @LASTSHIFTPERFORMED, @ISAUTOSHIFT, @AUTH_SHIFTS, @FIRSTOFFDAY, @SECONDOFFTYPE, @HALFDAYSHIFT, @SECONDOFFDAY, @ALTERNATE_OFF_DAYS, @INONLY, @ISPUNCHALL, @ISOUTWORK, @TWO, @ISTIMELOSSALLOWED, @CDAYS, @ISROUNDTHECLOCKWORK, @ISOT, @OTRATE, @PERMISLATEARRIVAL, @PERMISEARLYDEPRT, @MAXDAYMIN, @ISOS, @TIME, @SHORT, @HALF, @ISHALFDAY, @ISSHORT, @LateVerification, @EveryInterval, @DeductFrom, @FromLeave, @LateDays, @DeductDay, @MaxLateDur, @PunchRequiredInDay, @SinglePunchOnly, @LastModifiedBy, @LastModifiedDate);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT GroupId, GroupName, Branch, SHIFT, SHIFTTYPE, SHIFTPATTERN, SHIFTREMAINDAYS, LASTSHIFTPERFORMED, ISAUTOSHIFT, AUTH_SHIFTS, FIRSTOFFDAY, SECONDOFFTYPE, HALFDAYSHIFT, SECONDOFFDAY, ALTERNATE_OFF_DAYS, INONLY, ISPUNCHALL, ISOUTWORK, TWO, ISTIMELOSSALLOWED, CDAYS, ISROUNDTHECLOCKWORK, ISOT, OTRATE, PERMISLATEARRIVAL, PERMISEARLYDEPRT, MAXDAYMIN, ISOS, TIME, SHORT, HALF, ISHALFDAY, ISSHORT, LateVerification, EveryInterval, DeductFrom, FromLeave, LateDays, DeductDay, MaxLateDur, PunchRequiredInDay, SinglePunchOnly, LastModifiedBy, LastModifiedDate FROM EmployeeGroup WHERE (GroupId = @GroupId)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GroupId", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GroupName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupName", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Branch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTPATTERN", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISAUTOSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AUTH_SHIFTS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FIRSTOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SECONDOFFTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HALFDAYSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SECONDOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@INONLY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISPUNCHALL", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOUTWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TWO", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CDAYS", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OTRATE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MAXDAYMIN", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISHALFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISSHORT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LateVerification", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EveryInterval", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DeductFrom", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FromLeave", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LateDays", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DeductDay", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxLateDur", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastModifiedBy", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedBy", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [EmployeeGroup] SET [GroupId] = @GroupId, [GroupName] = @GroupName, [Branch] = @Branch, [SHIFT] = @SHIFT, [SHIFTTYPE] = @SHIFTTYPE, [SHIFTPATTERN] = @SHIFTPATTERN, [SHIFTREMAINDAYS] = @SHIFTREMAINDAYS, [LASTSHIFTPERFORMED] = @LASTSHIFTPERFORMED, [ISAUTOSHIFT] = @ISAUTOSHIFT, [AUTH_SHIFTS] = @AUTH_SHIFTS, [FIRSTOFFDAY] = @FIRSTOFFDAY, [SECONDOFFTYPE] = @SECONDOFFTYPE, [HALFDAYSHIFT] = @HALFDAYSHIFT, [SECONDOFFDAY] = @SECONDOFFDAY, [ALTERNATE_OFF_DAYS] = @ALTERNATE_OFF_DAYS, [INONLY] = @INONLY, [ISPUNCHALL] = @ISPUNCHALL, [ISOUTWORK] = @ISOUTWORK, [TWO] = @TWO, [ISTIMELOSSALLOWED] = @ISTIMELOSSALLOWED, [CDAYS] = @CDAYS, [ISROUNDTHECLOCKWORK] = @ISROUNDTHECLOCKWORK, [ISOT] = @ISOT, [OTRATE] = @OTRATE, [PERMISLATEARRIVAL] = @PERMISLATEARRIVAL, [PERMISEARLYDEPRT] = @PERMISEARLYDEPRT, [MAXDAYMIN] = @MAXDAYMIN, [ISOS] = @ISOS, [TIME] = @TIME, [SHORT] = @SHORT, [HALF] = @HALF, [ISHALFDAY] = @ISHALFDAY, [ISSHORT] = @ISSHORT, [LateVerification] = @LateVerification, [EveryInterval] = @EveryInterval, [DeductFrom] = @DeductFrom, [FromLeave] = @FromLeave, [LateDays] = @LateDays, [DeductDay] = @DeductDay, [MaxLateDur] = @MaxLateDur, [PunchRequiredInDay] = @PunchRequiredInDay, [SinglePunchOnly] = @SinglePunchOnly, [LastModifiedBy] = @LastModifiedBy, [LastModifiedDate] = @LastModifiedDate WHERE (([GroupId] = @Original_GroupId) AND ([GroupName] = @Original_GroupName) AND ((@IsNull_Branch = 1 AND [Branch] IS NULL) OR ([Branch] = @Original_Branch)) AND ((@IsNull_SHIFT = 1 AND [SHIFT] IS NULL) OR ([SHIFT] = @Original_SHIFT)) AND ((@IsNull_SHIFTTYPE = 1 AND [SHIFTTYPE] IS NULL) OR ([SHIFTTYPE] = @Original_SHIFTTYPE)) AND ((@IsNull_SHIFTPATTERN = 1 AND [SHIFTPATTERN] IS NULL) OR ([SHIFTPATTERN] = @Original_SHIFTPATTERN)) AND ((@IsNull_SHIFTREMAINDAYS = 1 AND [SHIFTREMAINDAYS] IS NULL) OR ([SHIFTREMAINDAYS] = @Original_SHIFTREMAINDAYS)) AND ((@IsNull_LASTSHIFTPERFORMED = 1 AND [LASTSHIFTPERFORMED] IS NULL) OR ([LASTSHIFTPERFORMED] = @Original_LASTSHIFTPERFORMED)) AND ((@IsNull_ISAUTOSHIFT = 1 AND [ISAUTOSHIFT] IS NULL) OR ([ISAUTOSHIFT] = @Original_ISAUTOSHIFT)) AND ((@IsNull_AUTH_SHIFTS = 1 AND [AUTH_SHIFTS] IS NULL) OR ([AUTH_SHIFTS] = @Original_AUTH_SHIFTS)) AND ((@IsNull_FIRSTOFFDAY = 1 AND [FIRSTOFFDAY] IS NULL) OR ([FIRSTOFFDAY] = @Original_FIRSTOFFDAY)) AND ((@IsNull_SECONDOFFTYPE = 1 AND [SECONDOFFTYPE] IS NULL) OR ([SECONDOFFTYPE] = @Original_SECONDOFFTYPE)) AND ((@IsNull_HALFDAYSHIFT = 1 AND [HALFDAYSHIFT] IS NULL) OR ([HALFDAYSHIFT] = @Original_HALFDAYSHIFT)) AND ((@IsNull_SECONDOFFDAY = 1 AND [SECONDOFFDAY] IS NULL) OR ([SECONDOFFDAY] = @Original_SECONDOFFDAY)) AND ((@IsNull_ALTERNATE_OFF_DAYS = 1 AND [ALTERNATE_OFF_DAYS] IS NULL) OR ([ALTERNATE_OFF_DAYS] = @Original_ALTERNATE_OFF_DAYS)) AND ((@IsNull_INONLY = 1 AND [INONLY] IS NULL) OR ([INONLY] = @Original_INONLY)) AND ((@IsNull_ISPUNCHALL = 1 AND [ISPUNCHALL] IS NULL) OR ([ISPUNCHALL] = @Original_ISPUNCHALL)) AND ((@IsNull_ISOUTWORK = 1 AND [ISOUTWORK] IS NULL) OR ([ISOUTWORK] = @Original_ISOUTWORK)) AND ((@IsNull_TWO = 1 AND [TWO] IS NULL) OR ([TWO] = @Original_TWO)) AND ((@IsNull_ISTIMELOSSALLOWED = 1 AND [ISTIMELOSSALLOWED] IS NULL) OR ([ISTIMELOSSALLOWED] = @Original_ISTIMELOSSALLOWED)) AND ((@IsNull_CDAYS = 1 AND [CDAYS] IS NULL) OR ([CDAYS] = @Original_CDAYS)) AND ((@IsNull_ISROUNDTHECLOCKWORK = 1 AND [ISROUNDTHECLOCKWORK] IS NULL) OR ([ISROUNDTHECLOCKWORK] = @Original_ISROUNDTHECLOCKWORK)) AND ((@IsNull_ISOT = 1 AND [ISOT] IS NULL) OR ([ISOT] = @Original_ISOT)) AND ((@IsNull_OTRATE = 1 AND [OTRATE] IS NULL) OR ([OTRATE] = @Original_OTRATE)) AND ((@IsNull_PERMISLATEARRIVAL = 1 AND [PERMISLATEARRIVAL] IS NULL) OR ([PERMISLATEARRIVAL] = @Original_PERMISLATEARRIVAL)) AND ((@IsNull_PERMISEARLYDEPRT = 1 AND [PERMISEARLYDEPRT] IS NULL) OR ([PERMISEARLYDEPRT] = @Original_PERMISEARLYDEPRT)) AND ((@IsNull_MAXDAYMIN = 1 AND [MAXDAYMIN] IS NULL) OR ([MAXDAYMIN] = @Original_MAXDAYMIN)) AND ((@IsNull_ISOS = 1 AND [ISOS] IS NULL) OR ([ISOS] = @Original_ISOS)) AND ((@IsNull_TIME = 1 AND [TIME] IS NULL) OR ([TIME] = @Original_TIME)) AND ((@IsNull_SHORT = 1 AND [SHORT] IS NULL) OR ([SHORT] = @Original_SHORT)) AND ((@IsNull_HALF = 1 AND [HALF] IS NULL) OR ([HALF] = @Original_HALF)) AND ((@IsNull_ISHALFDAY = 1 AND [ISHALFDAY] IS NULL) OR ([ISHALFDAY] = @Original_ISHALFDAY)) AND ((@IsNull_ISSHORT = 1 AND [ISSHORT] IS NULL) OR ([ISSHORT] = @Original_ISSHORT)) AND ((@IsNull_LateVerification = 1 AND [LateVerification] IS NULL) OR ([LateVerification] = @Original_LateVerification)) AND ((@IsNull_EveryInterval = 1 AND [EveryInterval] IS NULL) OR ([EveryInterval] = @Original_EveryInterval)) AND ((@IsNull_DeductFrom = 1 AND [DeductFrom] IS NULL) OR ([DeductFrom] = @Original_DeductFrom)) AND ((@IsNull_FromLeave = 1 AND [FromLeave] IS NULL) OR ([FromLeave] = @Original_FromLeave)) AND ((@IsNull_LateDays = 1 AND [LateDays] IS NULL) OR ([LateDays] = @Original_LateDays)) AND ((@IsNull_DeductDay = 1 AND [DeductDay] IS NULL) OR ([DeductDay] = @Original_DeductDay)) AND ((@IsNull_MaxLateDur = 1 AND [MaxLateDur] IS NULL) OR ([MaxLateDur] = @Original_MaxLateDur)) AND ((@IsNull_PunchRequiredInDay = 1 AND [PunchRequiredInDay] IS NULL) OR ([PunchRequiredInDay] = @Original_PunchRequiredInDay)) AND ((@IsNull_SinglePunchOnly = 1 AND [SinglePunchOnly] IS NULL) OR ([SinglePunchOnly] = @Original_SinglePunchOnly)) AND ((@IsNull_LastModifiedDate = 1 AND [LastModifiedDate] IS NULL) OR ([LastModifiedDate] = @Original_LastModifiedDate)));" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECT GroupId, GroupName, Branch, SHIFT, SHIFTTYPE, SHIFTPATTERN, SHIFTREMAINDAYS, LASTSHIFTPERFORMED, ISAUTOSHIFT, AUTH_SHIFTS, FIRSTOFFDAY, SECONDOFFTYPE, HALFDAYSHIFT, SECONDOFFDAY, ALTERNATE_OFF_DAYS, INONLY, ISPUNCHALL, ISOUTWORK, TWO, ISTIMELOSSALLOWED, CDAYS, ISROUNDTHECLOCKWORK, ISOT, OTRATE, PERMISLATEARRIVAL, PERMISEARLYDEPRT, MAXDAYMIN, ISOS, TIME, SHORT, HALF, ISHALFDAY, ISSHORT, LateVerification, EveryInterval, DeductFrom, FromLeave, LateDays, DeductDay, MaxLateDur, PunchRequiredInDay, SinglePunchOnly, LastModifiedBy, LastModifiedDate FROM EmployeeGroup WHERE (GroupId = @GroupId)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GroupId", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupId", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GroupName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupName", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Branch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTPATTERN", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISAUTOSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AUTH_SHIFTS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FIRSTOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SECONDOFFTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HALFDAYSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SECONDOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@INONLY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISPUNCHALL", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOUTWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TWO", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CDAYS", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OTRATE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MAXDAYMIN", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISOS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISHALFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ISSHORT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LateVerification", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EveryInterval", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DeductFrom", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@FromLeave", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LateDays", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DeductDay", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxLateDur", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastModifiedBy", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedBy", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GroupId", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupId", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_GroupName", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GroupName", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Branch", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Branch", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Branch", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTTYPE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTPATTERN", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTPATTERN", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTPATTERN", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHIFTREMAINDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHIFTREMAINDAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LASTSHIFTPERFORMED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LASTSHIFTPERFORMED", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISAUTOSHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISAUTOSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISAUTOSHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_AUTH_SHIFTS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AUTH_SHIFTS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AUTH_SHIFTS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FIRSTOFFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FIRSTOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FIRSTOFFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SECONDOFFTYPE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SECONDOFFTYPE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFTYPE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_HALFDAYSHIFT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_HALFDAYSHIFT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALFDAYSHIFT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SECONDOFFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SECONDOFFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SECONDOFFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ALTERNATE_OFF_DAYS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ALTERNATE_OFF_DAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_INONLY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_INONLY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "INONLY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISPUNCHALL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISPUNCHALL", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISPUNCHALL", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOUTWORK", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOUTWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOUTWORK", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TWO", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TWO", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TWO", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISTIMELOSSALLOWED", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISTIMELOSSALLOWED", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CDAYS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CDAYS", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CDAYS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISROUNDTHECLOCKWORK", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISROUNDTHECLOCKWORK", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_OTRATE", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OTRATE", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OTRATE", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PERMISLATEARRIVAL", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISLATEARRIVAL", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PERMISEARLYDEPRT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PERMISEARLYDEPRT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_MAXDAYMIN", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MAXDAYMIN", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MAXDAYMIN", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISOS", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISOS", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISOS", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TIME", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TIME", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SHORT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_HALF", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HALF", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISHALFDAY", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISHALFDAY", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISHALFDAY", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_ISSHORT", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ISSHORT", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ISSHORT", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LateVerification", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LateVerification", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateVerification", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_EveryInterval", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EveryInterval", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EveryInterval", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DeductFrom", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DeductFrom", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductFrom", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_FromLeave", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_FromLeave", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FromLeave", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LateDays", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LateDays", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LateDays", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DeductDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DeductDay", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DeductDay", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_MaxLateDur", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_MaxLateDur", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "MaxLateDur", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PunchRequiredInDay", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PunchRequiredInDay", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SinglePunchOnly", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SinglePunchOnly", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_LastModifiedDate", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Original, True, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LastModifiedDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LastModifiedDate", Global.System.Data.DataRowVersion.Original, False, Nothing, "", "", ""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.CYNOTRAConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        EmployeeGroup.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            EmployeeGroup"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As CYNOTRADataSet.EmployeeGroupDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As CYNOTRADataSet.EmployeeGroupDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As CYNOTRADataSet.EmployeeGroupDataTable = New CYNOTRADataSet.EmployeeGroupDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As CYNOTRADataSet.EmployeeGroupDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As CYNOTRADataSet) As Integer
            Return Me.Adapter.Update(dataSet, "EmployeeGroup")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overloads Overridable Function Delete( _
                    ByVal Original_GroupId As String, _
                    ByVal Original_GroupName As String, _
                    ByVal Original_Branch As String, _
                    ByVal Original_SHIFT As String, _
                    ByVal Original_SHIFTTYPE As String, _
                    ByVal Original_SHIFTPATTERN As String, _
                    ByVal Original_SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal Original_LASTSHIFTPERFORMED As String, _
                    ByVal Original_ISAUTOSHIFT As String, _
                    ByVal Original_AUTH_SHIFTS As String, _
                    ByVal Original_FIRSTOFFDAY As String, _
                    ByVal Original_SECONDOFFTYPE As String, _
                    ByVal Original_HALFDAYSHIFT As String, _
                    ByVal Original_SECONDOFFDAY As String, _
                    ByVal Original_ALTERNATE_OFF_DAYS As String, _
                    ByVal Original_INONLY As String, _
                    ByVal Original_ISPUNCHALL As String, _
                    ByVal Original_ISOUTWORK As String, _
                    ByVal Original_TWO As String, _
                    ByVal Original_ISTIMELOSSALLOWED As String, _
                    ByVal Original_CDAYS As Global.System.Nullable(Of Double), _
                    ByVal Original_ISROUNDTHECLOCKWORK As String, _
                    ByVal Original_ISOT As String, _
                    ByVal Original_OTRATE As String, _
                    ByVal Original_PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal Original_MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal Original_ISOS As String, _
                    ByVal Original_TIME As Global.System.Nullable(Of Integer), _
                    ByVal Original_SHORT As Global.System.Nullable(Of Integer), _
                    ByVal Original_HALF As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISHALFDAY As String, _
                    ByVal Original_ISSHORT As String, _
                    ByVal Original_LateVerification As String, _
                    ByVal Original_EveryInterval As String, _
                    ByVal Original_DeductFrom As String, _
                    ByVal Original_FromLeave As String, _
                    ByVal Original_LateDays As Global.System.Nullable(Of Double), _
                    ByVal Original_DeductDay As Global.System.Nullable(Of Double), _
                    ByVal Original_MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal Original_PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal Original_SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal Original_LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            If (Original_GroupId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GroupId")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_GroupId, String)
            End If
            If (Original_GroupName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GroupName")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_GroupName, String)
            End If
            If (Original_Branch Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_Branch, String)
            End If
            If (Original_SHIFT Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_SHIFT, String)
            End If
            If (Original_SHIFTTYPE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_SHIFTTYPE, String)
            End If
            If (Original_SHIFTPATTERN Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_SHIFTPATTERN, String)
            End If
            If (Original_SHIFTREMAINDAYS.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_SHIFTREMAINDAYS.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTSHIFTPERFORMED Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_LASTSHIFTPERFORMED, String)
            End If
            If (Original_ISAUTOSHIFT Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_ISAUTOSHIFT, String)
            End If
            If (Original_AUTH_SHIFTS Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_AUTH_SHIFTS, String)
            End If
            If (Original_FIRSTOFFDAY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_FIRSTOFFDAY, String)
            End If
            If (Original_SECONDOFFTYPE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_SECONDOFFTYPE, String)
            End If
            If (Original_HALFDAYSHIFT Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_HALFDAYSHIFT, String)
            End If
            If (Original_SECONDOFFDAY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_SECONDOFFDAY, String)
            End If
            If (Original_ALTERNATE_OFF_DAYS Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_ALTERNATE_OFF_DAYS, String)
            End If
            If (Original_INONLY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_INONLY, String)
            End If
            If (Original_ISPUNCHALL Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_ISPUNCHALL, String)
            End If
            If (Original_ISOUTWORK Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_ISOUTWORK, String)
            End If
            If (Original_TWO Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_TWO, String)
            End If
            If (Original_ISTIMELOSSALLOWED Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(36).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(37).Value = CType(Original_ISTIMELOSSALLOWED, String)
            End If
            If (Original_CDAYS.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = CType(Original_CDAYS.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(38).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Original_ISROUNDTHECLOCKWORK Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(40).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(Original_ISROUNDTHECLOCKWORK, String)
            End If
            If (Original_ISOT Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(Original_ISOT, String)
            End If
            If (Original_OTRATE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(Original_OTRATE, String)
            End If
            If (Original_PERMISLATEARRIVAL.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(Original_PERMISLATEARRIVAL.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Original_PERMISEARLYDEPRT.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(Original_PERMISEARLYDEPRT.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Original_MAXDAYMIN.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = CType(Original_MAXDAYMIN.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(50).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Original_ISOS Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(52).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(53).Value = CType(Original_ISOS, String)
            End If
            If (Original_TIME.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = CType(Original_TIME.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(54).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_SHORT.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(Original_SHORT.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Original_HALF.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = CType(Original_HALF.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(58).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Original_ISHALFDAY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(60).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(61).Value = CType(Original_ISHALFDAY, String)
            End If
            If (Original_ISSHORT Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(62).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(63).Value = CType(Original_ISSHORT, String)
            End If
            If (Original_LateVerification Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(64).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(65).Value = CType(Original_LateVerification, String)
            End If
            If (Original_EveryInterval Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(66).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(67).Value = CType(Original_EveryInterval, String)
            End If
            If (Original_DeductFrom Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(68).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(69).Value = CType(Original_DeductFrom, String)
            End If
            If (Original_FromLeave Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(70).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(71).Value = CType(Original_FromLeave, String)
            End If
            If (Original_LateDays.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = CType(Original_LateDays.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(72).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Original_DeductDay.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = CType(Original_DeductDay.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(74).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Original_MaxLateDur.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = CType(Original_MaxLateDur.Value, Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(76).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Original_PunchRequiredInDay.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = CType(Original_PunchRequiredInDay.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(78).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Original_SinglePunchOnly.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = CType(Original_SinglePunchOnly.Value, Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(80).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Original_LastModifiedDate.HasValue = True) Then
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(0, Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = CType(Original_LastModifiedDate.Value, Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(82).Value = CType(1, Object)
                Me.Adapter.DeleteCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert( _
                    ByVal GroupId As String, _
                    ByVal GroupName As String, _
                    ByVal Branch As String, _
                    ByVal SHIFT As String, _
                    ByVal SHIFTTYPE As String, _
                    ByVal SHIFTPATTERN As String, _
                    ByVal SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal LASTSHIFTPERFORMED As String, _
                    ByVal ISAUTOSHIFT As String, _
                    ByVal AUTH_SHIFTS As String, _
                    ByVal FIRSTOFFDAY As String, _
                    ByVal SECONDOFFTYPE As String, _
                    ByVal HALFDAYSHIFT As String, _
                    ByVal SECONDOFFDAY As String, _
                    ByVal ALTERNATE_OFF_DAYS As String, _
                    ByVal INONLY As String, _
                    ByVal ISPUNCHALL As String, _
                    ByVal ISOUTWORK As String, _
                    ByVal TWO As String, _
                    ByVal ISTIMELOSSALLOWED As String, _
                    ByVal CDAYS As Global.System.Nullable(Of Double), _
                    ByVal ISROUNDTHECLOCKWORK As String, _
                    ByVal ISOT As String, _
                    ByVal OTRATE As String, _
                    ByVal PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal ISOS As String, _
                    ByVal TIME As Global.System.Nullable(Of Integer), _
                    ByVal _SHORT As Global.System.Nullable(Of Integer), _
                    ByVal HALF As Global.System.Nullable(Of Integer), _
                    ByVal ISHALFDAY As String, _
                    ByVal ISSHORT As String, _
                    ByVal LateVerification As String, _
                    ByVal EveryInterval As String, _
                    ByVal DeductFrom As String, _
                    ByVal FromLeave As String, _
                    ByVal LateDays As Global.System.Nullable(Of Double), _
                    ByVal DeductDay As Global.System.Nullable(Of Double), _
                    ByVal MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal LastModifiedBy As String, _
                    ByVal LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            If (GroupId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GroupId")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(GroupId, String)
            End If
            If (GroupName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GroupName")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(GroupName, String)
            End If
            If (Branch Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Branch, String)
            End If
            If (SHIFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(SHIFT, String)
            End If
            If (SHIFTTYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(SHIFTTYPE, String)
            End If
            If (SHIFTPATTERN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(SHIFTPATTERN, String)
            End If
            If (SHIFTREMAINDAYS.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(SHIFTREMAINDAYS.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (LASTSHIFTPERFORMED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(LASTSHIFTPERFORMED, String)
            End If
            If (ISAUTOSHIFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(ISAUTOSHIFT, String)
            End If
            If (AUTH_SHIFTS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(AUTH_SHIFTS, String)
            End If
            If (FIRSTOFFDAY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(FIRSTOFFDAY, String)
            End If
            If (SECONDOFFTYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(SECONDOFFTYPE, String)
            End If
            If (HALFDAYSHIFT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(HALFDAYSHIFT, String)
            End If
            If (SECONDOFFDAY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SECONDOFFDAY, String)
            End If
            If (ALTERNATE_OFF_DAYS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(ALTERNATE_OFF_DAYS, String)
            End If
            If (INONLY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(INONLY, String)
            End If
            If (ISPUNCHALL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ISPUNCHALL, String)
            End If
            If (ISOUTWORK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(ISOUTWORK, String)
            End If
            If (TWO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(TWO, String)
            End If
            If (ISTIMELOSSALLOWED Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(ISTIMELOSSALLOWED, String)
            End If
            If (CDAYS.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(CDAYS.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ISROUNDTHECLOCKWORK Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(ISROUNDTHECLOCKWORK, String)
            End If
            If (ISOT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(ISOT, String)
            End If
            If (OTRATE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(OTRATE, String)
            End If
            If (PERMISLATEARRIVAL.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(PERMISLATEARRIVAL.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (PERMISEARLYDEPRT.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(PERMISEARLYDEPRT.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (MAXDAYMIN.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(MAXDAYMIN.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ISOS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(ISOS, String)
            End If
            If (TIME.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(TIME.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (_SHORT.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(_SHORT.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (HALF.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(HALF.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ISHALFDAY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(ISHALFDAY, String)
            End If
            If (ISSHORT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(ISSHORT, String)
            End If
            If (LateVerification Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(LateVerification, String)
            End If
            If (EveryInterval Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(EveryInterval, String)
            End If
            If (DeductFrom Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(DeductFrom, String)
            End If
            If (FromLeave Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(FromLeave, String)
            End If
            If (LateDays.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(LateDays.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (DeductDay.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(DeductDay.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MaxLateDur.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(MaxLateDur.Value, Double)
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (PunchRequiredInDay.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(PunchRequiredInDay.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (SinglePunchOnly.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(SinglePunchOnly.Value, Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (LastModifiedBy Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(LastModifiedBy, String)
            End If
            If (LastModifiedDate.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(LastModifiedDate.Value, Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update( _
                    ByVal GroupId As String, _
                    ByVal GroupName As String, _
                    ByVal Branch As String, _
                    ByVal SHIFT As String, _
                    ByVal SHIFTTYPE As String, _
                    ByVal SHIFTPATTERN As String, _
                    ByVal SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal LASTSHIFTPERFORMED As String, _
                    ByVal ISAUTOSHIFT As String, _
                    ByVal AUTH_SHIFTS As String, _
                    ByVal FIRSTOFFDAY As String, _
                    ByVal SECONDOFFTYPE As String, _
                    ByVal HALFDAYSHIFT As String, _
                    ByVal SECONDOFFDAY As String, _
                    ByVal ALTERNATE_OFF_DAYS As String, _
                    ByVal INONLY As String, _
                    ByVal ISPUNCHALL As String, _
                    ByVal ISOUTWORK As String, _
                    ByVal TWO As String, _
                    ByVal ISTIMELOSSALLOWED As String, _
                    ByVal CDAYS As Global.System.Nullable(Of Double), _
                    ByVal ISROUNDTHECLOCKWORK As String, _
                    ByVal ISOT As String, _
                    ByVal OTRATE As String, _
                    ByVal PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal ISOS As String, _
                    ByVal TIME As Global.System.Nullable(Of Integer), _
                    ByVal _SHORT As Global.System.Nullable(Of Integer), _
                    ByVal HALF As Global.System.Nullable(Of Integer), _
                    ByVal ISHALFDAY As String, _
                    ByVal ISSHORT As String, _
                    ByVal LateVerification As String, _
                    ByVal EveryInterval As String, _
                    ByVal DeductFrom As String, _
                    ByVal FromLeave As String, _
                    ByVal LateDays As Global.System.Nullable(Of Double), _
                    ByVal DeductDay As Global.System.Nullable(Of Double), _
                    ByVal MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal LastModifiedBy As String, _
                    ByVal LastModifiedDate As Global.System.Nullable(Of Date), _
                    ByVal Original_GroupId As String, _
                    ByVal Original_GroupName As String, _
                    ByVal Original_Branch As String, _
                    ByVal Original_SHIFT As String, _
                    ByVal Original_SHIFTTYPE As String, _
                    ByVal Original_SHIFTPATTERN As String, _
                    ByVal Original_SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal Original_LASTSHIFTPERFORMED As String, _
                    ByVal Original_ISAUTOSHIFT As String, _
                    ByVal Original_AUTH_SHIFTS As String, _
                    ByVal Original_FIRSTOFFDAY As String, _
                    ByVal Original_SECONDOFFTYPE As String, _
                    ByVal Original_HALFDAYSHIFT As String, _
                    ByVal Original_SECONDOFFDAY As String, _
                    ByVal Original_ALTERNATE_OFF_DAYS As String, _
                    ByVal Original_INONLY As String, _
                    ByVal Original_ISPUNCHALL As String, _
                    ByVal Original_ISOUTWORK As String, _
                    ByVal Original_TWO As String, _
                    ByVal Original_ISTIMELOSSALLOWED As String, _
                    ByVal Original_CDAYS As Global.System.Nullable(Of Double), _
                    ByVal Original_ISROUNDTHECLOCKWORK As String, _
                    ByVal Original_ISOT As String, _
                    ByVal Original_OTRATE As String, _
                    ByVal Original_PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal Original_MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal Original_ISOS As String, _
                    ByVal Original_TIME As Global.System.Nullable(Of Integer), _
                    ByVal Original_SHORT As Global.System.Nullable(Of Integer), _
                    ByVal Original_HALF As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISHALFDAY As String, _
                    ByVal Original_ISSHORT As String, _
                    ByVal Original_LateVerification As String, _
                    ByVal Original_EveryInterval As String, _
                    ByVal Original_DeductFrom As String, _
                    ByVal Original_FromLeave As String, _
                    ByVal Original_LateDays As Global.System.Nullable(Of Double), _
                    ByVal Original_DeductDay As Global.System.Nullable(Of Double), _
                    ByVal Original_MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal Original_PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal Original_SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal Original_LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            If (GroupId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GroupId")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(GroupId, String)
            End If
            If (GroupName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GroupName")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(GroupName, String)
            End If
            If (Branch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Branch, String)
            End If
            If (SHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(SHIFT, String)
            End If
            If (SHIFTTYPE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(SHIFTTYPE, String)
            End If
            If (SHIFTPATTERN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(SHIFTPATTERN, String)
            End If
            If (SHIFTREMAINDAYS.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(SHIFTREMAINDAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (LASTSHIFTPERFORMED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(LASTSHIFTPERFORMED, String)
            End If
            If (ISAUTOSHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ISAUTOSHIFT, String)
            End If
            If (AUTH_SHIFTS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(AUTH_SHIFTS, String)
            End If
            If (FIRSTOFFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(FIRSTOFFDAY, String)
            End If
            If (SECONDOFFTYPE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(SECONDOFFTYPE, String)
            End If
            If (HALFDAYSHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(HALFDAYSHIFT, String)
            End If
            If (SECONDOFFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(SECONDOFFDAY, String)
            End If
            If (ALTERNATE_OFF_DAYS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(ALTERNATE_OFF_DAYS, String)
            End If
            If (INONLY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(INONLY, String)
            End If
            If (ISPUNCHALL Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(ISPUNCHALL, String)
            End If
            If (ISOUTWORK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(ISOUTWORK, String)
            End If
            If (TWO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(TWO, String)
            End If
            If (ISTIMELOSSALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ISTIMELOSSALLOWED, String)
            End If
            If (CDAYS.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(CDAYS.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (ISROUNDTHECLOCKWORK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(ISROUNDTHECLOCKWORK, String)
            End If
            If (ISOT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(ISOT, String)
            End If
            If (OTRATE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(OTRATE, String)
            End If
            If (PERMISLATEARRIVAL.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(PERMISLATEARRIVAL.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (PERMISEARLYDEPRT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(PERMISEARLYDEPRT.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (MAXDAYMIN.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(MAXDAYMIN.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (ISOS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(ISOS, String)
            End If
            If (TIME.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(TIME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (_SHORT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(_SHORT.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (HALF.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(HALF.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (ISHALFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(ISHALFDAY, String)
            End If
            If (ISSHORT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(ISSHORT, String)
            End If
            If (LateVerification Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(LateVerification, String)
            End If
            If (EveryInterval Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(EveryInterval, String)
            End If
            If (DeductFrom Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(DeductFrom, String)
            End If
            If (FromLeave Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(FromLeave, String)
            End If
            If (LateDays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(LateDays.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (DeductDay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(DeductDay.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (MaxLateDur.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(MaxLateDur.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (PunchRequiredInDay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(PunchRequiredInDay.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (SinglePunchOnly.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(SinglePunchOnly.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (LastModifiedBy Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(LastModifiedBy, String)
            End If
            If (LastModifiedDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(LastModifiedDate.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Original_GroupId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GroupId")
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_GroupId, String)
            End If
            If (Original_GroupName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GroupName")
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_GroupName, String)
            End If
            If (Original_Branch Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_Branch, String)
            End If
            If (Original_SHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Original_SHIFT, String)
            End If
            If (Original_SHIFTTYPE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(Original_SHIFTTYPE, String)
            End If
            If (Original_SHIFTPATTERN Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Original_SHIFTPATTERN, String)
            End If
            If (Original_SHIFTREMAINDAYS.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Original_SHIFTREMAINDAYS.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Original_LASTSHIFTPERFORMED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Original_LASTSHIFTPERFORMED, String)
            End If
            If (Original_ISAUTOSHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Original_ISAUTOSHIFT, String)
            End If
            If (Original_AUTH_SHIFTS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Original_AUTH_SHIFTS, String)
            End If
            If (Original_FIRSTOFFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Original_FIRSTOFFDAY, String)
            End If
            If (Original_SECONDOFFTYPE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Original_SECONDOFFTYPE, String)
            End If
            If (Original_HALFDAYSHIFT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Original_HALFDAYSHIFT, String)
            End If
            If (Original_SECONDOFFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Original_SECONDOFFDAY, String)
            End If
            If (Original_ALTERNATE_OFF_DAYS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(Original_ALTERNATE_OFF_DAYS, String)
            End If
            If (Original_INONLY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(Original_INONLY, String)
            End If
            If (Original_ISPUNCHALL Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(Original_ISPUNCHALL, String)
            End If
            If (Original_ISOUTWORK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(Original_ISOUTWORK, String)
            End If
            If (Original_TWO Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(Original_TWO, String)
            End If
            If (Original_ISTIMELOSSALLOWED Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(Original_ISTIMELOSSALLOWED, String)
            End If
            If (Original_CDAYS.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_CDAYS.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Original_ISROUNDTHECLOCKWORK Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_ISROUNDTHECLOCKWORK, String)
            End If
            If (Original_ISOT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_ISOT, String)
            End If
            If (Original_OTRATE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_OTRATE, String)
            End If
            If (Original_PERMISLATEARRIVAL.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_PERMISLATEARRIVAL.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Original_PERMISEARLYDEPRT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_PERMISEARLYDEPRT.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Original_MAXDAYMIN.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_MAXDAYMIN.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Original_ISOS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_ISOS, String)
            End If
            If (Original_TIME.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_TIME.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Original_SHORT.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_SHORT.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Original_HALF.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_HALF.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Original_ISHALFDAY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_ISHALFDAY, String)
            End If
            If (Original_ISSHORT Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_ISSHORT, String)
            End If
            If (Original_LateVerification Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_LateVerification, String)
            End If
            If (Original_EveryInterval Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_EveryInterval, String)
            End If
            If (Original_DeductFrom Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_DeductFrom, String)
            End If
            If (Original_FromLeave Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_FromLeave, String)
            End If
            If (Original_LateDays.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_LateDays.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Original_DeductDay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_DeductDay.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (Original_MaxLateDur.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_MaxLateDur.Value, Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Original_PunchRequiredInDay.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_PunchRequiredInDay.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (Original_SinglePunchOnly.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_SinglePunchOnly.Value, Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Original_LastModifiedDate.HasValue = True) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0, Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_LastModifiedDate.Value, Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(1, Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overloads Overridable Function Update( _
                    ByVal GroupName As String, _
                    ByVal Branch As String, _
                    ByVal SHIFT As String, _
                    ByVal SHIFTTYPE As String, _
                    ByVal SHIFTPATTERN As String, _
                    ByVal SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal LASTSHIFTPERFORMED As String, _
                    ByVal ISAUTOSHIFT As String, _
                    ByVal AUTH_SHIFTS As String, _
                    ByVal FIRSTOFFDAY As String, _
                    ByVal SECONDOFFTYPE As String, _
                    ByVal HALFDAYSHIFT As String, _
                    ByVal SECONDOFFDAY As String, _
                    ByVal ALTERNATE_OFF_DAYS As String, _
                    ByVal INONLY As String, _
                    ByVal ISPUNCHALL As String, _
                    ByVal ISOUTWORK As String, _
                    ByVal TWO As String, _
                    ByVal ISTIMELOSSALLOWED As String, _
                    ByVal CDAYS As Global.System.Nullable(Of Double), _
                    ByVal ISROUNDTHECLOCKWORK As String, _
                    ByVal ISOT As String, _
                    ByVal OTRATE As String, _
                    ByVal PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal ISOS As String, _
                    ByVal TIME As Global.System.Nullable(Of Integer), _
                    ByVal _SHORT As Global.System.Nullable(Of Integer), _
                    ByVal HALF As Global.System.Nullable(Of Integer), _
                    ByVal ISHALFDAY As String, _
                    ByVal ISSHORT As String, _
                    ByVal LateVerification As String, _
                    ByVal EveryInterval As String, _
                    ByVal DeductFrom As String, _
                    ByVal FromLeave As String, _
                    ByVal LateDays As Global.System.Nullable(Of Double), _
                    ByVal DeductDay As Global.System.Nullable(Of Double), _
                    ByVal MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal LastModifiedBy As String, _
                    ByVal LastModifiedDate As Global.System.Nullable(Of Date), _
                    ByVal Original_GroupId As String, _
                    ByVal Original_GroupName As String, _
                    ByVal Original_Branch As String, _
                    ByVal Original_SHIFT As String, _
                    ByVal Original_SHIFTTYPE As String, _
                    ByVal Original_SHIFTPATTERN As String, _
                    ByVal Original_SHIFTREMAINDAYS As Global.System.Nullable(Of Integer), _
                    ByVal Original_LASTSHIFTPERFORMED As String, _
                    ByVal Original_ISAUTOSHIFT As String, _
                    ByVal Original_AUTH_SHIFTS As String, _
                    ByVal Original_FIRSTOFFDAY As String, _
                    ByVal Original_SECONDOFFTYPE As String, _
                    ByVal Original_HALFDAYSHIFT As String, _
                    ByVal Original_SECONDOFFDAY As String, _
                    ByVal Original_ALTERNATE_OFF_DAYS As String, _
                    ByVal Original_INONLY As String, _
                    ByVal Original_ISPUNCHALL As String, _
                    ByVal Original_ISOUTWORK As String, _
                    ByVal Original_TWO As String, _
                    ByVal Original_ISTIMELOSSALLOWED As String, _
                    ByVal Original_CDAYS As Global.System.Nullable(Of Double), _
                    ByVal Original_ISROUNDTHECLOCKWORK As String, _
                    ByVal Original_ISOT As String, _
                    ByVal Original_OTRATE As String, _
                    ByVal Original_PERMISLATEARRIVAL As Global.System.Nullable(Of Integer), _
                    ByVal Original_PERMISEARLYDEPRT As Global.System.Nullable(Of Integer), _
                    ByVal Original_MAXDAYMIN As Global.System.Nullable(Of Double), _
                    ByVal Original_ISOS As String, _
                    ByVal Original_TIME As Global.System.Nullable(Of Integer), _
                    ByVal Original_SHORT As Global.System.Nullable(Of Integer), _
                    ByVal Original_HALF As Global.System.Nullable(Of Integer), _
                    ByVal Original_ISHALFDAY As String, _
                    ByVal Original_ISSHORT As String, _
                    ByVal Original_LateVerification As String, _
                    ByVal Original_EveryInterval As String, _
                    ByVal Original_DeductFrom As String, _
                    ByVal Original_FromLeave As String, _
                    ByVal Original_LateDays As Global.System.Nullable(Of Double), _
                    ByVal Original_DeductDay As Global.System.Nullable(Of Double), _
                    ByVal Original_MaxLateDur As Global.System.Nullable(Of Double), _
                    ByVal Original_PunchRequiredInDay As Global.System.Nullable(Of Integer), _
                    ByVal Original_SinglePunchOnly As Global.System.Nullable(Of Integer), _
                    ByVal Original_LastModifiedDate As Global.System.Nullable(Of Date)) As Integer
            Return Me.Update(Original_GroupId, GroupName, Branch, SHIFT, SHIFTTYPE, SHIFTPATTERN, SHIFTREMAINDAYS, LASTSHIFTPERFORMED, ISAUTOSHIFT, AUTH_SHIFTS, FIRSTOFFDAY, SECONDOFFTYPE, HALFDAYSHIFT, SECONDOFFDAY, ALTERNATE_OFF_DAYS, INONLY, ISPUNCHALL, ISOUTWORK, TWO, ISTIMELOSSALLOWED, CDAYS, ISROUNDTHECLOCKWORK, ISOT, OTRATE, PERMISLATEARRIVAL, PERMISEARLYDEPRT, MAXDAYMIN, ISOS, TIME, _SHORT, HALF, ISHALFDAY, ISSHORT, LateVerification, EveryInterval, DeductFrom, FromLeave, LateDays, DeductDay, MaxLateDur, PunchRequiredInDay, SinglePunchOnly, LastModifiedBy, LastModifiedDate, Original_GroupId, Original_GroupName, Original_Branch, Original_SHIFT, Original_SHIFTTYPE, Original_SHIFTPATTERN, Original_SHIFTREMAINDAYS, Original_LASTSHIFTPERFORMED, Original_ISAUTOSHIFT, Original_AUTH_SHIFTS, Original_FIRSTOFFDAY, Original_SECONDOFFTYPE, Original_HALFDAYSHIFT, Original_SECONDOFFDAY, Original_ALTERNATE_OFF_DAYS, Original_INONLY, Original_ISPUNCHALL, Original_ISOUTWORK, Original_TWO, Original_ISTIMELOSSALLOWED, Original_CDAYS, Original_ISROUNDTHECLOCKWORK, Original_ISOT, Original_OTRATE, Original_PERMISLATEARRIVAL, Original_PERMISEARLYDEPRT, Original_MAXDAYMIN, Original_ISOS, Original_TIME, Original_SHORT, Original_HALF, Original_ISHALFDAY, Original_ISSHORT, Original_LateVerification, Original_EveryInterval, Original_DeductFrom, Original_FromLeave, Original_LateDays, Original_DeductDay, Original_MaxLateDur, Original_PunchRequiredInDay, Original_SinglePunchOnly, Original_LastModifiedDate)
        End Function
    End Class

End Namespace
